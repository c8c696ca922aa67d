/*
 * Explicit codes: Top is 0, Bottom 1, Center 2, so numeric order is not top-to-bottom.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1CE-1032-11CF-8411-00AA0042CB33")]
    public enum VerticalAlignmentConstants
    {
        VtVerticalAlignmentBottom = 1,
        VtVerticalAlignmentCenter = 2,
        VtVerticalAlignmentTop = 0
    }
}
