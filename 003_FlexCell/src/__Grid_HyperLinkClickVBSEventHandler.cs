/*
 * Delegate matching __Grid.HyperLinkClickVBS. URL and Changed are in-out VARIANTs that arrive as
 * objects of any runtime type.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_HyperLinkClickVBSEventHandler([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object URL, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Changed);
}
