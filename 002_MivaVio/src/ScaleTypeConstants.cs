/*
 * Implicitly numbered: Linear is 0, Logarithmic 1, Percent 2, so reordering members changes the
 * values.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1B9-1032-11CF-8411-00AA0042CB33")]
    public enum ScaleTypeConstants
    {
        VtChScaleTypeLinear,
        VtChScaleTypeLogarithmic,
        VtChScaleTypePercent
    }
}
