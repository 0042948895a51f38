/*
 * Declares a dual COM interface over a page-break collection. Breaks are added by column number
 * and read or removed by int index.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComImport, Guid("2F0F5490-6EFD-4546-8879-6FB6CCDD57F0"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _VPageBreaks {
        
        [DispId(1610809346)]
        void Add([In] int Col);
        
        [DispId(1610809347)]
        void Remove([In] int Index);
        
        [DispId(1610809348)]
        void Clear();
        
        [DispId(1610809349)]
        int Count();

        /// <summary>
        /// The DispId skips from 1610809349 to 1610809351, and both numbers must stay exactly as
        /// they are.
        /// </summary>
        [DispId(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FlexCell.PageBreak Item([In] int Index);
    }
}
