/*
 * Gives .NET the COM interface id of IObjectSafety, which GridClass lists among its interfaces.
 */
#pragma warning disable CS1591

namespace IObjectSafetyTLB
{
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("CB5BDC81-93C1-11CF-8F20-00805F2CD064")]
    public interface IObjectSafety
    {
    }
}

#pragma warning restore CS1591
