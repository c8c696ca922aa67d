/*
 * Each value is its own power of two, so an OR such as Minimum | Mean gives 5, distinct from every
 * member.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1D2-1032-11CF-8411-00AA0042CB33")]
    public enum StatTypeConstants
    {
        VtChStatsMaximum = 2,
        VtChStatsMean = 4,
        VtChStatsMinimum = 1,
        VtChStatsRegression = 16,
        VtChStatsStddev = 8
    }
}
