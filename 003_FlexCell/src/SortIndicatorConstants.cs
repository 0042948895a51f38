namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("4755A5D2-B677-4B66-9730-03270CAF0920")]
    public enum SortIndicatorConstants
    {
        cellSortIndicatorNone,
        cellSortIndicatorAscending,
        cellSortIndicatorDescending,
        cellSortIndicatorDisabled
    }
}
