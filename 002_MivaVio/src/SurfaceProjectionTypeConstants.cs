/*
 * Explicit codes 0 to 2; None is 0, and CBands and CLines use the same 1 and 2 as in
 * SurfaceDisplayTypeConstants.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1C7-1032-11CF-8411-00AA0042CB33")]
    public enum SurfaceProjectionTypeConstants
    {
        VtChSurfaceProjectionTypeCBands = 1,
        VtChSurfaceProjectionTypeCLines = 2,
        VtChSurfaceProjectionTypeNone = 0
    }
}
