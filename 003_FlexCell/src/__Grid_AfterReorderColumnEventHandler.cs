/*
 * Delegate matching __Grid.AfterReorderColumn, with the original and new positions as ints.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_AfterReorderColumnEventHandler([In] int OriginalPosition, [In] int NewPosition);
}
