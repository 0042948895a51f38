/*
 * Delegate matching __Grid.GetCellText. Text and Changed pass by reference, so a handler may
 * rewrite both.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_GetCellTextEventHandler([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref bool Changed);
}
