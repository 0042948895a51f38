namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("3C72A40B-F05A-4DA0-A3F5-57D009C467F3")]
    public enum SortConstants
    {
        cellAscending,
        cellDescending
    }
}
