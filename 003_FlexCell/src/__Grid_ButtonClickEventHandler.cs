/*
 * Delegate matching __Grid.ButtonClick, taking a row and a column.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_ButtonClickEventHandler([In] int Row, [In] int Col);
}
