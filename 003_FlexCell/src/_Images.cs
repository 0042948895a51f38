/*
 * Declares a dual COM interface over an image collection. Entries are added from a path string or
 * a picture object, each under a BSTR key, and are counted, looked up or removed.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;

    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public partial interface _Images {
        
        [DispId(1610809346)]
        void Add([In, MarshalAs(UnmanagedType.BStr)] string FilePath, [In, MarshalAs(UnmanagedType.BStr)] string Key);
        
        [DispId(1610809347)]
        void AddPicture([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [In, MarshalAs(UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// Key crosses as a VARIANT, so a string or a number can be marshaled into it.
        /// </summary>
        [DispId(1610809348)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Key);
        
        [DispId(1610809349)]
        int Count();
        
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        FlexCell.Image Item([In, MarshalAs(UnmanagedType.Struct)] object Key);
    }
}
