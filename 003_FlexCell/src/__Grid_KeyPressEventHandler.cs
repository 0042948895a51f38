/*
 * Delegate matching __Grid.KeyPress, whose single 16-bit argument is passed by reference.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_KeyPressEventHandler([In, Out] ref short KeyAscii);
}
