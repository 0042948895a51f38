namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("1EBF2BE1-DCBA-433E-96F1-8543350C2FB3"), ClassInterface(ClassInterfaceType.None)]
    public class SelectionClass : _Selection, Selection
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030015)]
        public virtual extern void ClearAll();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030016)]
        public virtual extern void ClearText();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030017)]
        public virtual extern void ClearFormat();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030018)]
        public virtual extern void DeleteByRow();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void DeleteByCol();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        public virtual extern void Merge();
        /// <summary>
        /// The Copy, Cut and Paste members return a VARIANT as object, so the caller has to check
        /// its runtime type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object CopyData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object CutData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object PasteData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        public virtual extern void InsertRows();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001f)]
        public virtual extern void InsertCols();
    }
}
