/*
 * Declares a dual COM interface of selection actions. Clearing, merging, deleting and inserting
 * take no arguments, while copy, cut and paste each return a VARIANT.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Methods bind both by vtable slot in declaration order and by DispId, so reordering or
    /// renumbering them breaks callers.
    /// </summary>
    [ComImport, Guid("54632C8A-EBB0-42F5-9FE0-85866720507C"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _Selection {
        
        [DispId(1610809365)]
        void ClearAll();
        
        [DispId(1610809366)]
        void ClearText();
        
        [DispId(1610809367)]
        void ClearFormat();
        
        [DispId(1610809368)]
        void DeleteByRow();

        [DispId(1610809369)]
        void DeleteByCol();
        
        [DispId(1610809370)]
        void Merge();
        
        /// <summary>
        /// The VARIANT result arrives as a boxed object, and its runtime type depends on what came
        /// back.
        /// </summary>
        [DispId(1610809371)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object CopyData();
        
        [DispId(1610809372)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object CutData();
        
        [DispId(1610809373)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object PasteData();
        
        [DispId(1610809374)]
        void InsertRows();

        [DispId(1610809375)]
        void InsertCols();
    }
}
