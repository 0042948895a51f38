namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("7F1320EF-193B-48C7-8B46-590FEACCC999"), ClassInterface(ClassInterfaceType.None)]
    public class VPageBreaksClass : _VPageBreaks, VPageBreaks
    {
        /// <summary>
        /// Add takes a column index, where _HPageBreaks.Add takes a row.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        public virtual extern void Add([In] int Col);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        public virtual extern void Remove([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        public virtual extern int Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern PageBreak Item([In] int Index);
    }
}
