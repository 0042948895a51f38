/*
 * Delegate matching __Grid.LeaveCell. NewRow, NewCol and Cancel can all be written back.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_LeaveCellEventHandler([In] int Row, [In] int Col, [In, Out] ref int NewRow, [In, Out] ref int NewCol, [In, Out] ref bool Cancel);
}
