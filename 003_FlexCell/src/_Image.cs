namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Declaration order in a ComImport interface decides the vtable slot each call uses, so
    /// reordering, inserting or removing members in this or any other interface sends calls to the
    /// wrong native method.
    /// </summary>
    public partial interface _Image
    {
        /// <summary>
        /// The file name goes over as a BSTR. Any file format or overwrite behaviour is up to the
        /// control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string Filename);
    }
}
