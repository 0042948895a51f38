/*
 * Delegate matching __Grid.ComboClick, taking a 16-bit index passed in only.
 */
namespace FlexCell {
    using System;
    using System.Runtime.InteropServices;
    
    [ComVisible(false)]
    public delegate void __Grid_ComboClickEventHandler([In] short Index);
}
