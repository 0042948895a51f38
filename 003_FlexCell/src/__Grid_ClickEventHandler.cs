/*
 * Delegate matching __Grid.Click, with no arguments and no return value.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_ClickEventHandler();
}
