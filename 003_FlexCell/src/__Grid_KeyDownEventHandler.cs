/*
 * Delegate matching __Grid.KeyDown. KeyCode is passed by reference and Shift is passed in only.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_KeyDownEventHandler([In, Out] ref short KeyCode, [In] short Shift);
}
