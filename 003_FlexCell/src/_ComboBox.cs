namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public partial interface _ComboBox
    {
        [DispId(0x6003000b), MethodImpl(MethodImplOptions.InternalCall)]
        void AddItem([In, MarshalAs(UnmanagedType.BStr)] string Item);
        /// <summary>
        /// The index is a 16-bit short, unlike the int row and column arguments on _Grid, so lists
        /// longer than short.MaxValue cannot be addressed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000c)]
        void RemoveItem([In] short ListIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        void Clear();
        /// <summary>
        /// The defaults make this callable with just the item text. Length 0 and a case-insensitive
        /// match are what the control receives when they are left out.
        /// </summary>
        [DispId(0x6003000e), MethodImpl(MethodImplOptions.InternalCall)]
        int FindItem([In, MarshalAs(UnmanagedType.BStr)] string Item, [In] int Length = 0, [In] bool MatchCase = false);
        /// <summary>
        /// This is the getter of an indexed ListItem property exposed as a plain method. The
        /// SpecialName and the 0x68 DispId prefix mark it as a property accessor, so it must keep
        /// that name and DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x68030004)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ListItem([In] short ListIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        void DropDown();
    }
}
