/*
 * Delegate matching __Grid.RowHeightChange, taking the first and last row numbers.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_RowHeightChangeEventHandler([In] int FirstRow, [In] int LastRow);
}
