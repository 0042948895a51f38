/*
 * Delegate matching __Grid.RowColChange, taking a row and a column.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_RowColChangeEventHandler([In] int Row, [In] int Col);
}
