/*
 * Delegate matching __Grid.MaskError, taking a row and a column.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_MaskErrorEventHandler([In] int Row, [In] int Col);
}
