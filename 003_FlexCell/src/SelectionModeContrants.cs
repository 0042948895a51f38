namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("F349E766-0494-4B95-B1E5-1520C1DECE93")]
    public enum SelectionModeContrants
    {
        cellSelectionFree,
        cellSelectionByRow,
        cellSelectionByColumn,
        cellSelectionNone
    }
}
