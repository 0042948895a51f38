namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public partial interface _HPageBreaks
    {
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)]
        void Add([In] int Row);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        void Remove([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        void Clear();
        /// <summary>
        /// Count is declared as a method, not a property, so it must be called with parentheses.
        /// Its DispId also sits between Clear and Item, and the slot at 0x60030006 is not declared.
        /// </summary>
        [DispId(0x60030005), MethodImpl(MethodImplOptions.InternalCall)]
        int Count();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        PageBreak Item([In] int Index);
    }
}
