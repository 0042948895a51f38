/*
 * Delegate matching __Grid.ComboDropDown, taking a row and a column.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_ComboDropDownEventHandler([In] int Row, [In] int Col);
}
