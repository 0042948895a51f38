/*
 * Delegate matching __Grid.CellChange, taking a row and a column.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_CellChangeEventHandler([In] int Row, [In] int Col);
}
