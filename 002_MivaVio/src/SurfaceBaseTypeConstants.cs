/*
 * Explicit codes 0 to 3, listed in numeric order; Pedestal is 0 and so is the default value of the
 * type.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1C4-1032-11CF-8411-00AA0042CB33")]
    public enum SurfaceBaseTypeConstants
    {
        VtChSurfaceBaseTypePedestal = 0,
        VtChSurfaceBaseTypeStandard = 1,
        VtChSurfaceBaseTypeStandardWithCBands = 2,
        VtChSurfaceBaseTypeStandardWithCLines = 3
    }
}
