/*
 * Delegate matching __Grid.HyperLinkClick. URL travels as an in-out BSTR beside an in-out bool.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_HyperLinkClickEventHandler([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string URL, [In, Out] ref bool Changed);
}
