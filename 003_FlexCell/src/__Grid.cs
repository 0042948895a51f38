/*
 * Declares the dispatch-only COM interface of grid notifications. Row and column positions, key
 * codes and mouse coordinates come in as arguments, and each by-reference argument lets the
 * implementer hand a changed value back to the caller. Every member has a delegate with the same
 * name and signature in the matching __Grid_ file, so a call can be relayed to that delegate.
 * Calls arrive through IDispatch, so members are matched by DispId alone and not by order.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComImport, Guid("D98AC7B9-F776-4992-9A79-ED1E36DDA27E"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface __Grid {
        
        /// <summary>
        /// PreserveSig keeps each signature exactly as declared instead of wrapping it in an
        /// HRESULT.
        /// </summary>
        [PreserveSig, DispId(1)]
        void AfterReorderColumn([In] int OriginalPosition, [In] int NewPosition);
        
        [PreserveSig, DispId(2)]
        void AfterUserSort([In] int Col);
        
        [PreserveSig, DispId(3)]
        void BeforeUserSort([In] int Col);
        
        [PreserveSig, DispId(4)]
        void ButtonClick([In] int Row, [In] int Col);
        
        [PreserveSig, DispId(5)]
        void CellChange([In] int Row, [In] int Col);
        
        [PreserveSig, DispId(6)]
        void Click();
        
        [PreserveSig, DispId(7)]
        void ComboClick([In] short Index);
        
        [PreserveSig, DispId(8)]
        void ComboDropDown([In] int Row, [In] int Col);
        
        [PreserveSig, DispId(9)]
        void DblClick();
        
        [PreserveSig, DispId(10)]
        void EditRow([In] int Row);
        
        [PreserveSig, DispId(11)]
        void EnterRow([In] int Row);
        
        /// <summary>
        /// Text and Changed are both in-out, so a handler can supply new text and set the flag.
        /// </summary>
        [PreserveSig, DispId(12)]
        void GetCellText([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string Text, [In, Out] ref bool Changed);
        
        /// <summary>
        /// Text is passed in only, and Cancel is the one value that can come back.
        /// </summary>
        [PreserveSig, DispId(13)]
        void SetCellText([In] int Row, [In] int Col, [In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Out] ref bool Cancel);
        
        /// <summary>
        /// KeyDown passes Shift in only, whereas KeyUp below also passes it by reference.
        /// </summary>
        [PreserveSig, DispId(14)]
        void KeyDown([In, Out] ref short KeyCode, [In] short Shift);
        
        [PreserveSig, DispId(15)]
        void KeyPress([In, Out] ref short KeyAscii);
        
        [PreserveSig, DispId(16)]
        void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        
        /// <summary>
        /// NewRow, NewCol and Cancel all arrive by reference, so the callee can rewrite any of the
        /// three.
        /// </summary>
        [PreserveSig, DispId(17)]
        void LeaveCell([In] int Row, [In] int Col, [In, Out] ref int NewRow, [In, Out] ref int NewCol, [In, Out] ref bool Cancel);
        
        [PreserveSig, DispId(18)]
        void LeaveRow([In] int Row, [In, Out] ref bool Cancel);
        
        [PreserveSig, DispId(19)]
        void MaskError([In] int Row, [In] int Col);
        
        [PreserveSig, DispId(20)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [PreserveSig, DispId(21)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [PreserveSig, DispId(22)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        
        [PreserveSig, DispId(23)]
        void RowColChange([In] int Row, [In] int Col);
        
        [PreserveSig, DispId(24)]
        void Scroll();
        
        [PreserveSig, DispId(25)]
        void ColWidthChange([In] int FirstCol, [In] int LastCol);
        
        [PreserveSig, DispId(26)]
        void RowHeightChange([In] int FirstRow, [In] int LastRow);

        [PreserveSig, DispId(27)]
        void HyperLinkClick([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string URL, [In, Out] ref bool Changed);

        /// <summary>
        /// Takes the same four arguments as HyperLinkClick, but URL and Changed are VARIANTs rather
        /// than a BSTR and a bool.
        /// </summary>
        [PreserveSig, DispId(28)]
        void HyperLinkClickVBS([In] int Row, [In] int Col, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object URL, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Changed);
    }
}
