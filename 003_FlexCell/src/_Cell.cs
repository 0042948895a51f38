namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// DispIds here repeat values used on other interfaces. They only have to be unique within one
    /// interface, so copying an id between interfaces proves nothing.
    /// </summary>
    public partial interface _Cell
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        void SetFocus();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void EnsureVisible();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        void SetImage([In, MarshalAs(UnmanagedType.BStr)] string ImageKey);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        void Refresh();
    }
}
