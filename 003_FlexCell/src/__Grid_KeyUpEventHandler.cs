/*
 * Delegate matching __Grid.KeyUp, with both KeyCode and Shift passed by reference.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);
}
