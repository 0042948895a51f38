/*
 * Declares a dual COM interface over an indexed collection of report titles, with add, remove,
 * clear, count and item access.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Guid is the interface identity used when a COM object is cast to this type.
    /// </summary>
    [ComImport, Guid("B9F08ACA-ABBF-49F6-A4CE-C0FB680FEE19"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ReportTitles {
        
        [DispId(1610809346)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] FlexCell.ReportTitle ReportTitle);
        
        [DispId(1610809347)]
        void Remove([In] short Index);
        
        [DispId(1610809348)]
        void Clear();
        
        /// <summary>
        /// Count and indexes are 16-bit, so positions stop at 32767.
        /// </summary>
        [DispId(1610809349)]
        short Count();
        
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FlexCell.ReportTitle Item([In] short Index);
    }
}
