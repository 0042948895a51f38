namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public partial interface _Column
    {
        /// <summary>
        /// The SortConstants value goes across as its integer, so that enum's member order matters
        /// here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000d)]
        void Sort([In] SortConstants Order);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        void AutoFit();
    }
}
