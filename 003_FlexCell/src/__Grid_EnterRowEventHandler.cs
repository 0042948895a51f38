/*
 * Delegate matching __Grid.EnterRow, taking a single row number.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_EnterRowEventHandler([In] int Row);
}
