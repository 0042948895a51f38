namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("A3AAE8F2-26AD-4F68-BAB0-0C2EF2D09D02")]
    public enum SearchConstants
    {
        /// <summary>
        /// cellBinarySearch is listed after cellLinearSearch, so their integer values are 0 then 1.
        /// </summary>
        cellLinearSearch,
        cellBinarySearch
    }
}
