/*
 * Delegate matching __Grid.AfterUserSort, taking the column as an int.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_AfterUserSortEventHandler([In] int Col);
}
