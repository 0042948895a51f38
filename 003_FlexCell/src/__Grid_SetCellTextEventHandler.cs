/*
 * Delegate matching __Grid.SetCellText. Text arrives read-only, and only Cancel can be handed
 * back.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_SetCellTextEventHandler([In] int Row, [In] int Col, [In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Out] ref bool Cancel);
}
