/*
 * Implicitly numbered, so Hardware is 0 and Polygon is 1 by position.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1D4-1032-11CF-8411-00AA0042CB33")]
    public enum TextOutputTypeConstants
    {
        VtTextOutputTypeHardware,
        VtTextOutputTypePolygon
    }
}
