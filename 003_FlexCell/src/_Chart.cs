namespace FlexCell
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public partial interface _Chart
    {
        /// <summary>
        /// The four ints bound the cell rectangle the chart reads its data from, in the same
        /// FirstRow, FirstCol, LastRow, LastCol order as _Grid.Range.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001b)]
        void SetDataSource([In] int FirstRow, [In] int FirstCol, [In] int LastRow, [In] int LastCol);
        /// <summary>
        /// The ComAliasName marks this as an OLE_COLOR. Passing it as a uint keeps the high byte
        /// that OLE_COLOR uses alongside the RGB bytes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003001c)]
        void SetSeriesColor([In] int Series, [In, ComAliasName("stdole.OLE_COLOR")] uint Color);
    }
}
