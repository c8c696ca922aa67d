/*
 * Explicit codes 0 to 3 for None, Above, Below and Center; listing order differs from numeric
 * order but doesn't affect the values.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1BF-1032-11CF-8411-00AA0042CB33")]
    public enum SubPlotLabelLocationTypeConstants
    {
        VtChSubPlotLabelLocationTypeAbove = 1,
        VtChSubPlotLabelLocationTypeBelow = 2,
        VtChSubPlotLabelLocationTypeCenter = 3,
        VtChSubPlotLabelLocationTypeNone = 0
    }
}
