/*
 * Numbers series types with explicit values: 0 through 34 each appear exactly once, plus -1 for
 * the default, so member order carries no meaning. Whether a type is 2d or 3d can't be read from
 * the number: 3dBar is 0 and 2dBar is 1, 3dLine is 5 and 2dLine is 6, yet 2dGantt is 21 and
 * 3dGantt is 22.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("E0E187A1-69EF-11CE-86B3-444553540000")]
    public enum SeriesTypeConstants
    {
        VtChSeriesType2dArea = 8,
        VtChSeriesType2dBar = 1,
        VtChSeriesType2dBarHiLo = 28,
        VtChSeriesType2dBubble = 15,
        VtChSeriesType2dContour = 33,
        VtChSeriesType2dDates = 26,
        VtChSeriesType2dGantt = 21,
        VtChSeriesType2dHLC = 17,
        VtChSeriesType2dHLCRight = 18,
        VtChSeriesType2dHiLo = 16,
        VtChSeriesType2dHorizontalBar = 3,
        VtChSeriesType2dHorizontalBarHiLo = 30,
        VtChSeriesType2dLine = 6,
        VtChSeriesType2dOHLC = 19,
        VtChSeriesType2dOHLCBar = 20,
        VtChSeriesType2dPie = 24,
        VtChSeriesType2dPolar = 12,
        VtChSeriesType2dRadarArea = 14,
        VtChSeriesType2dRadarLine = 13,
        VtChSeriesType2dStep = 10,
        VtChSeriesType2dXY = 11,
        VtChSeriesType3dArea = 7,
        VtChSeriesType3dBar = 0,
        VtChSeriesType3dBarHiLo = 27,
        VtChSeriesType3dClusteredBar = 4,
        VtChSeriesType3dClusteredBarHiLo = 31,
        VtChSeriesType3dDoughnut = 25,
        VtChSeriesType3dGantt = 22,
        VtChSeriesType3dHorizontalBar = 2,
        VtChSeriesType3dHorizontalBarHiLo = 29,
        VtChSeriesType3dLine = 5,
        VtChSeriesType3dPie = 23,
        VtChSeriesType3dStep = 9,
        VtChSeriesType3dSurface = 32,
        VtChSeriesType3dXYZ = 34,
        /// <summary>
        /// The only negative value; default(SeriesTypeConstants) is 0, which is 3dBar, not this
        /// member.
        /// </summary>
        VtChSeriesTypeDefault = -1
    }
}
