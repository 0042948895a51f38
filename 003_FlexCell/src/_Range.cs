/*
 * Declares a dual COM interface of range actions that take no arguments and return nothing.
 */
namespace FlexCell {
    using System.Runtime.InteropServices;

    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public partial interface _Range {
        
        /// <summary>
        /// In a dual interface the vtable slots follow declaration order, so keep the order as it
        /// is.
        /// </summary>
        [DispId(1610809369)]
        void Selected();

        [DispId(1610809370)]
        void ClearAll();

        [DispId(1610809371)]
        void ClearText();
        
        [DispId(1610809372)]
        void ClearFormat();
        
        [DispId(1610809373)]
        void Merge();
        
        [DispId(1610809374)]
        void DeleteByRow();
        
        [DispId(1610809375)]
        void DeleteByCol();
    }
}
