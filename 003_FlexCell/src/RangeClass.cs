namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// A ComImport class with ClassInterfaceType.None has no managed body. Every extern member is
    /// dispatched through the interfaces it lists, and the CLSID in the Guid is what gets created.
    /// </summary>
    [ComImport, Guid("F46680EB-3F45-4A61-ABF2-2E0EB720B5F5"), ClassInterface(ClassInterfaceType.None)]
    public class RangeClass : _Range, Range
    {
        /// <summary>
        /// Selected, like the other void members, returns nothing. Any result from it is only
        /// visible on the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030019)]
        public virtual extern void Selected();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001a)]
        public virtual extern void ClearAll();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        public virtual extern void ClearText();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        public virtual extern void ClearFormat();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001d)]
        public virtual extern void Merge();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001e)]
        public virtual extern void DeleteByRow();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001f)]
        public virtual extern void DeleteByCol();
    }
}
