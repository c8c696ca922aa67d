/*
 * Explicit codes 0 to 2, listed out of numeric order; None is 0 and is the default value.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1CC-1032-11CF-8411-00AA0042CB33")]
    public enum SmoothingTypeConstants
    {
        VtSmoothingTypeCubicBSpline = 2,
        VtSmoothingTypeNone = 0,
        VtSmoothingTypeQuadraticBSpline = 1
    }
}
