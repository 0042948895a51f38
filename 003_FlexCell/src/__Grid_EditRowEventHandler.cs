/*
 * Delegate matching __Grid.EditRow, taking a single row number.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_EditRowEventHandler([In] int Row);
}
