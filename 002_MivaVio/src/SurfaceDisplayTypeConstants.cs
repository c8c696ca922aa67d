/*
 * Explicit codes 0 to 4; None is 0, the default, and SolidWithCLines is 4, the highest.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1C6-1032-11CF-8411-00AA0042CB33")]
    public enum SurfaceDisplayTypeConstants
    {
        VtChSurfaceDisplayTypeCBands = 1,
        VtChSurfaceDisplayTypeCLines = 2,
        VtChSurfaceDisplayTypeNone = 0,
        VtChSurfaceDisplayTypeSolid = 3,
        VtChSurfaceDisplayTypeSolidWithCLines = 4
    }
}
