/*
 * Delegate matching __Grid.ColWidthChange, taking the first and last column numbers.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_ColWidthChangeEventHandler([In] int FirstCol, [In] int LastCol);
}
