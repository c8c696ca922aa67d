/*
 * Explicit codes 0 to 2: None is 0, Major 1, MajorAndMinor 2, independent of listing order.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1C8-1032-11CF-8411-00AA0042CB33")]
    public enum SurfaceWireframeTypeConstants
    {
        VtChSurfaceWireframeTypeMajor = 1,
        VtChSurfaceWireframeTypeMajorAndMinor = 2,
        VtChSurfaceWireframeTypeNone = 0
    }
}
