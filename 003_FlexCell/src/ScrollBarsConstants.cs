namespace FlexCell
{
    using System.Runtime.InteropServices;

    [Guid("897F2518-C35D-4DFE-ADC1-23954B69452C")]
    public enum ScrollBarsConstants
    {
        cellScrollBarNone,
        cellScrollBarHorizontal,
        cellScrollBarVertical,
        cellScrollBarBoth
    }
}
