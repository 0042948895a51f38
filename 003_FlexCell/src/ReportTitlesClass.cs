namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("418CE2D9-3BB0-4861-AFC9-0AF4D3C4C7C8")]
    public class ReportTitlesClass : _ReportTitles, ReportTitles
    {
        /// <summary>
        /// The title object is passed as an interface pointer, so the collection holds a reference
        /// to the caller's object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] ReportTitle ReportTitle);
        /// <summary>
        /// Index and Count use short here while the page-break collections use int. The two kinds
        /// of collection are not interchangeable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        public virtual extern void Remove([In] short Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        public virtual extern short Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ReportTitle Item([In] short Index);
    }
}
