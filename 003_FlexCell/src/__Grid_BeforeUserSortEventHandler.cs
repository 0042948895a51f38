/*
 * Delegate matching __Grid.BeforeUserSort, taking the column as an int.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_BeforeUserSortEventHandler([In] int Col);
}
