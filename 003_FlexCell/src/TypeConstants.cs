namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("EFA5EB10-2488-43F5-A982-86794D8CC196")]
    public enum TypeConstants
    {
        cellTextBox,
        cellComboBox,
        cellCheckBox,
        cellCalendar,
        cellButton,
        cellHyperLink,
        /// <summary>
        /// cellDefault comes last at value 6, so adding a type before it would shift its value.
        /// </summary>
        cellDefault
    }
}
