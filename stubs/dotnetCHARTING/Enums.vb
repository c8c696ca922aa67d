' Stand-in for the chart library that cannot be had here: the enumerations the graph forms name.
' Only Combo charts drawn as lines exist in this stand-in; the other values are kept and not used.

Public Enum ChartType
    Combo
End Enum

Public Enum ChartAreaLayoutMode
    PercentMaximized
    OneColumnOffset
    OptimizeLabelPlacement
    TooltipAndLegend
    Legend
End Enum

Public Enum SeriesType
    Line
    Spline
    FastLine
    ComboLine
End Enum

Public Enum Orientation
    BottomRight
    Bottom
    Top
    Left
    BottomTop
    LeftBottom
    TopBottom
End Enum

Public Enum TimeScaleLabelRangeMode
    MaxOneUnit
    Auto
    Calculated
    SingleLabel
    CoverScaleBreaks
End Enum

Public Enum TimeScaleLabelMode
    Time
    FullWithIncrementals
    DayYear
    NoMinorTimeLabels
    NoGrouping
End Enum

Public Enum ElementMarkerType
    Point = 4
    Auto = 6
End Enum

Public Enum TimeInterval
    Automatic
    Minutes
    Seconds
    Years
End Enum

Public Enum BoxCorner
    Cut
    Square
End Enum

Public Enum LegendBoxPosition
    Top
End Enum
