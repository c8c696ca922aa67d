/*
 * Defines the integer constants used for the chart component's settings and error codes, one enum
 * per setting, each tagged with its type library Guid. Every member has an explicit value, so the
 * numbers, not the declaration order or names, are what crosses the COM boundary; renumbering a
 * member would send a different setting. Most enums are small contiguous runs starting at 0. The
 * two font enums use bit values, and ErrorConstants uses grouped numeric blocks.
 */
namespace MivaVio {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Values run 0 to 2. A cast such as (AngleUnitsConstants)3 still compiles and names no member,
    /// since C# does not range-check enum casts.
    /// </summary>
    [Guid("A899E1BE-1032-11CF-8411-00AA0042CB33")]
    public enum AngleUnitsConstants {
        
        VtAngleUnitsDegrees = 0,
        
        VtAngleUnitsRadians = 1,
        
        VtAngleUnitsGrads = 2,
    }
    
    /// <summary>
    /// VtChAxisIdY2 sits at 2 between Y and Z, so Z is 3, not 2; code that picks an axis by number
    /// must use these values.
    /// </summary>
    [Guid("A899E1B6-1032-11CF-8411-00AA0042CB33")]
    public enum AxisIdConstants {
        
        VtChAxisIdX = 0,
        
        VtChAxisIdY = 1,
        
        VtChAxisIdY2 = 2,
        
        VtChAxisIdZ = 3,
    }
    
    [Guid("A899E1B7-1032-11CF-8411-00AA0042CB33")]
    public enum AxisTickStyleConstants {
        
        VtChAxisTickStyleNone = 0,
        
        VtChAxisTickStyleCenter = 1,
        
        VtChAxisTickStyleInside = 2,
        
        VtChAxisTickStyleOutside = 3,
    }
    
    [Guid("A899E1A9-1032-11CF-8411-00AA0042CB33")]
    public enum BrushHatchConstants {
        
        VtBrushHatchHorizontal = 0,
        
        VtBrushHatchVertical = 1,
        
        VtBrushHatchDownDiagonal = 2,
        
        VtBrushHatchUpDiagonal = 3,
        
        VtBrushHatchCross = 4,
        
        VtBrushHatchDiagonalCross = 5,
    }
    
    /// <summary>
    /// Eighteen contiguous values from 0 to 17. The percentage in the first five names falls as the
    /// value rises: 0 is 94Percent and 4 is 25Percent.
    /// </summary>
    [Guid("A899E1A8-1032-11CF-8411-00AA0042CB33")]
    public enum BrushPatternConstants {
        
        VtBrushPattern94Percent = 0,
        
        VtBrushPattern88Percent = 1,
        
        VtBrushPattern75Percent = 2,
        
        VtBrushPattern50Percent = 3,
        
        VtBrushPattern25Percent = 4,
        
        VtBrushPatternBoldHorizontal = 5,
        
        VtBrushPatternBoldVertical = 6,
        
        VtBrushPatternBoldDownDiagonal = 7,
        
        VtBrushPatternBoldUpDiagonal = 8,
        
        VtBrushPatternChecks = 9,
        
        VtBrushPatternWeave = 10,
        
        VtBrushPatternHorizontal = 11,
        
        VtBrushPatternVertical = 12,
        
        VtBrushPatternDownDiagonal = 13,
        
        VtBrushPatternUpDiagonal = 14,
        
        VtBrushPatternGrid = 15,
        
        VtBrushPatternTrellis = 16,
        
        VtBrushPatternInvertedTrellis = 17,
    }
    
    /// <summary>
    /// Null is 0, so a zero-initialized field of this type holds VtBrushStyleNull.
    /// </summary>
    [Guid("A899E1A6-1032-11CF-8411-00AA0042CB33")]
    public enum BrushStyleConstants {
        
        VtBrushStyleNull = 0,
        
        VtBrushStyleSolid = 1,
        
        VtBrushStylePattern = 2,
        
        VtBrushStyleHatched = 3,
    }
    
    /// <summary>
    /// Values 0 to 11 pair a 3d and a 2d form, even for 3d and odd for 2d (0 3dBar, 1 2dBar, up to
    /// 10 3dHorizontalBar and 11 2dHorizontalBar). From 12 on the pattern breaks: 12 is
    /// 3dClusteredBar with no 2d partner, and 13/14 are 3dPie/2dPie.
    /// </summary>
    [Guid("30B9EDB0-691A-11CE-B525-0020AF2337F2")]
    public enum ChartTypeConstants {
        
        VtChChartType3dBar = 0,
        
        VtChChartType2dBar = 1,
        
        VtChChartType3dLine = 2,
        
        VtChChartType2dLine = 3,
        
        VtChChartType3dArea = 4,
        
        VtChChartType2dArea = 5,
        
        VtChChartType3dStep = 6,
        
        VtChChartType2dStep = 7,
        
        VtChChartType3dCombination = 8,
        
        VtChChartType2dCombination = 9,
        
        VtChChartType3dHorizontalBar = 10,
        
        VtChChartType2dHorizontalBar = 11,
        
        VtChChartType3dClusteredBar = 12,
        
        VtChChartType3dPie = 13,
        
        VtChChartType2dPie = 14,
        
        VtChChartType3dDoughnut = 15,
        
        VtChChartType2dXY = 16,
        
        VtChChartType2dPolar = 17,
        
        VtChChartType2dRadar = 18,
        
        VtChChartType2dBubble = 19,
        
        VtChChartType2dHiLo = 20,
        
        VtChChartType2dGantt = 21,
        
        VtChChartType3dGantt = 22,
        
        VtChChartType3dSurface = 23,
        
        VtChChartType2dContour = 24,
        
        VtChChartType3dScatter = 25,
        
        VtChChartType3dXYZ = 26,
    }
    
    [Guid("A899E1C2-1032-11CF-8411-00AA0042CB33")]
    public enum ContourColorTypeConstants {
        
        VtChContourColorTypeAutomatic = 0,
        
        VtChContourColorTypeGradient = 1,
        
        VtChContourColorTypeManual = 2,
    }
    
    [Guid("A899E1C3-1032-11CF-8411-00AA0042CB33")]
    public enum ContourDisplayTypeConstants {
        
        VtChContourDisplayTypeCBands = 0,
        
        VtChContourDisplayTypeCLines = 1,
    }
    
    /// <summary>
    /// None is 0 and the rest follow the listed order. The numbers do not encode interval length:
    /// Weekly is 2 and Monthly is 4.
    /// </summary>
    [Guid("A899E1B8-1032-11CF-8411-00AA0042CB33")]
    public enum DateIntervalTypeConstants {
        
        VtChDateIntervalTypeNone = 0,
        
        VtChDateIntervalTypeDaily = 1,
        
        VtChDateIntervalTypeWeekly = 2,
        
        VtChDateIntervalTypeSemimonthly = 3,
        
        VtChDateIntervalTypeMonthly = 4,
        
        VtChDateIntervalTypeYearly = 5,
    }
    
    [Guid("A899E1D7-1032-11CF-8411-00AA0042CB33")]
    public enum DcTypeConstants {
        
        VtDcTypeNull = 0,
        
        VtDcTypeDisplay = 1,
        
        VtDcTypePrinter = 2,
        
        VtDcTypeMetafile = 3,
    }
    
    [Guid("BD2C42F1-6931-11CE-B525-0020AF2337F2")]
    public enum DrawModeConstants {
        
        VtChDrawModeDraw = 0,
        
        VtChDrawModeBlit = 1,
    }
    
    /// <summary>
    /// Codes fall into blocks: 0 for VtOk; 1000 to 1004 and 1100 to 1115; 1500 to 1504 for the
    /// Display names; and 2000 to 2005 for the VtCh-prefixed names. Each block opens with a base
    /// member (VtFail, VtErrorDisplay, VtChError), so a number can be placed by range, e.g. 2003
    /// lies in the 2000 block.
    /// </summary>
    [Guid("ECB6C9A0-309B-11CF-93D5-0020AF99504A")]
    public enum ErrorConstants {
        
        VtOk = 0,
        
        VtFail = 1000,
        
        VtErrorDeletingUsedObject = 1001,
        
        VtErrorDeletingDeletedObject = 1002,
        
        VtErrorCorruptData = 1003,
        
        VtErrorNotImplemented = 1004,
        
        VtErrorNoMemory = 1100,
        
        VtErrorInvalidArgument = 1101,
        
        VtErrorNotFound = 1102,
        
        VtErrorTooSmall = 1103,
        
        VtErrorInvalidRequest = 1104,
        
        VtErrorStreamIo = 1105,
        
        VtErrorUserIo = 1106,
        
        VtErrorCorruptArchive = 1107,
        
        VtErrorArchiveVersion = 1108,
        
        VtErrorArchiveTypeMismatch = 1109,
        
        VtErrorArchivePointerMismatch = 1110,
        
        VtErrorCannotOpenFile = 1111,
        
        VtErrorUnableToLoadString = 1112,
        
        VtErrorBufferTooSmall = 1113,
        
        VtErrorCopyingObject = 1114,
        
        VtErrorDuplicateObject = 1115,
        
        VtErrorDisplay = 1500,
        
        VtErrorInvalidFontName = 1501,
        
        VtErrorInvalidFont = 1502,
        
        VtErrorNoDisplayResources = 1503,
        
        VtErrorDefaultFontSubstituted = 1504,
        
        VtChError = 2000,
        
        VtChErrorInvalidHandle = 2001,
        
        VtChErrorNoData = 2002,
        
        VtChErrorInvalidSeriesNumber = 2003,
        
        VtChErrorInvalidAxis = 2004,
        
        VtChErrorRestrictedVersion = 2005,
    }
    
    /// <summary>
    /// Null is 0, so default(FillStyleConstants) is VtFillStyleNull.
    /// </summary>
    [Guid("A899E1B4-1032-11CF-8411-00AA0042CB33")]
    public enum FillStyleConstants {
        
        VtFillStyleNull = 0,
        
        VtFillStyleBrush = 1,
        
        VtFillStyleGradient = 2,
    }
    
    /// <summary>
    /// 256 and 512 are separate bits above the FontStyleConstants bits 1, 2 and 4, so OR-ing
    /// members of both as ints gives distinct sums, e.g. Bold | Underline is 1 | 512 = 513. Neither
    /// enum has Flags, so ToString on a combined value prints the number.
    /// </summary>
    [Guid("A899E1A3-1032-11CF-8411-00AA0042CB33")]
    public enum FontEffectsConstants {
        
        VtFontEffectStrikeThrough = 256,
        
        VtFontEffectUnderline = 512,
    }
    
    /// <summary>
    /// Each value is a single bit, so Bold | Italic is 3 and does not collide with Outline at 4. No
    /// member is zero.
    /// </summary>
    [Guid("A899E1A2-1032-11CF-8411-00AA0042CB33")]
    public enum FontStyleConstants {
        
        VtFontStyleBold = 1,
        
        VtFontStyleItalic = 2,
        
        VtFontStyleOutline = 4,
    }
    
    /// <summary>
    /// Null is 0, so an unset field of this type holds VtFrameStyleNull.
    /// </summary>
    [Guid("A899E1A5-1032-11CF-8411-00AA0042CB33")]
    public enum FrameStyleConstants {
        
        VtFrameStyleNull = 0,
        
        VtFrameStyleSingleLine = 1,
        
        VtFrameStyleDoubleLine = 2,
        
        VtFrameStyleThickInner = 3,
        
        VtFrameStyleThickOuter = 4,
    }
    
    [Guid("A899E1AF-1032-11CF-8411-00AA0042CB33")]
    public enum GradientStyleConstants {
        
        VtGradientStyleHorizontal = 0,
        
        VtGradientStyleVertical = 1,
        
        VtGradientStyleRectangle = 2,
        
        VtGradientStyleOval = 3,
    }
    
    /// <summary>
    /// Right is 1 and Center is 2, so numeric order does not follow position from left to right.
    /// Compare against the named members rather than with &lt; or &gt;.
    /// </summary>
    [Guid("A899E1CD-1032-11CF-8411-00AA0042CB33")]
    public enum HorizontalAlignmentConstants {
        
        VtHorizontalAlignmentLeft = 0,
        
        VtHorizontalAlignmentRight = 1,
        
        VtHorizontalAlignmentCenter = 2,
    }
}
