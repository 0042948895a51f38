/*
 * Delegate matching __Grid.LeaveRow. Cancel is passed by reference, so a handler can set it.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_LeaveRowEventHandler([In] int Row, [In, Out] ref bool Cancel);
}
