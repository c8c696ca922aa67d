/*
 * Defines the event surface for a chart: 43 handler delegates and 43 argument classes, one class
 * per delegate, matched by name once the Handler suffix is dropped. Every delegate has the (object
 * sender, argument) shape. Each argument class is a plain reference type whose public, mutable
 * fields are set by a constructor that copies each parameter into the field of the same name. The
 * classes fall into groups by layout: Activated and Selected events carry mouseFlags and cancel,
 * Updated events carry updateFlags and no cancel, and the key and mouse events carry key or button
 * data with a shift field. No argument class derives from EventArgs or holds logic, so the code
 * that raises an event builds one instance and passes it to the delegate, and any handler may read
 * or overwrite its fields.
 */
namespace AxMivaVio
{
    // Event delegates
    public delegate void _DVtChartEvents_AxisActivatedEventHandler(object sender, _DVtChartEvents_AxisActivatedEvent e);
    public delegate void _DVtChartEvents_AxisLabelActivatedEventHandler(object sender, _DVtChartEvents_AxisLabelActivatedEvent e);
    public delegate void _DVtChartEvents_AxisLabelSelectedEventHandler(object sender, _DVtChartEvents_AxisLabelSelectedEvent e);
    public delegate void _DVtChartEvents_AxisLabelUpdatedEventHandler(object sender, _DVtChartEvents_AxisLabelUpdatedEvent e);
    public delegate void _DVtChartEvents_AxisSelectedEventHandler(object sender, _DVtChartEvents_AxisSelectedEvent e);
    public delegate void _DVtChartEvents_AxisTitleActivatedEventHandler(object sender, _DVtChartEvents_AxisTitleActivatedEvent e);
    public delegate void _DVtChartEvents_AxisTitleSelectedEventHandler(object sender, _DVtChartEvents_AxisTitleSelectedEvent e);
    public delegate void _DVtChartEvents_AxisTitleUpdatedEventHandler(object sender, _DVtChartEvents_AxisTitleUpdatedEvent e);
    public delegate void _DVtChartEvents_AxisUpdatedEventHandler(object sender, _DVtChartEvents_AxisUpdatedEvent e);
    public delegate void _DVtChartEvents_ChartActivatedEventHandler(object sender, _DVtChartEvents_ChartActivatedEvent e);
    public delegate void _DVtChartEvents_ChartSelectedEventHandler(object sender, _DVtChartEvents_ChartSelectedEvent e);
    public delegate void _DVtChartEvents_ChartUpdatedEventHandler(object sender, _DVtChartEvents_ChartUpdatedEvent e);
    /// <summary>
    /// The DataUpdated delegate is the only one whose argument mixes row and column positions with
    /// label coordinates. Its class further down is the widest of the Updated group.
    /// </summary>
    public delegate void _DVtChartEvents_DataUpdatedEventHandler(object sender, _DVtChartEvents_DataUpdatedEvent e);
    public delegate void _DVtChartEvents_FootnoteActivatedEventHandler(object sender, _DVtChartEvents_FootnoteActivatedEvent e);
    public delegate void _DVtChartEvents_FootnoteSelectedEventHandler(object sender, _DVtChartEvents_FootnoteSelectedEvent e);
    public delegate void _DVtChartEvents_FootnoteUpdatedEventHandler(object sender, _DVtChartEvents_FootnoteUpdatedEvent e);
    /// <summary>
    /// The keyboard delegates here and the mouse delegates a few lines down are the only ones whose
    /// argument classes have neither a cancel nor an updateFlags field. Those classes hold key or
    /// pointer data instead.
    /// </summary>
    public delegate void _DVtChartEvents_KeyDownEventHandler(object sender, _DVtChartEvents_KeyDownEvent e);
    public delegate void _DVtChartEvents_KeyPressEventHandler(object sender, _DVtChartEvents_KeyPressEvent e);
    public delegate void _DVtChartEvents_KeyUpEventHandler(object sender, _DVtChartEvents_KeyUpEvent e);
    public delegate void _DVtChartEvents_LegendActivatedEventHandler(object sender, _DVtChartEvents_LegendActivatedEvent e);
    public delegate void _DVtChartEvents_LegendSelectedEventHandler(object sender, _DVtChartEvents_LegendSelectedEvent e);
    public delegate void _DVtChartEvents_LegendUpdatedEventHandler(object sender, _DVtChartEvents_LegendUpdatedEvent e);
    public delegate void _DVtChartEvents_MouseDownEventHandler(object sender, _DVtChartEvents_MouseDownEvent e);
    public delegate void _DVtChartEvents_MouseMoveEventHandler(object sender, _DVtChartEvents_MouseMoveEvent e);
    public delegate void _DVtChartEvents_MouseUpEventHandler(object sender, _DVtChartEvents_MouseUpEvent e);
    public delegate void _DVtChartEvents_PlotActivatedEventHandler(object sender, _DVtChartEvents_PlotActivatedEvent e);
    public delegate void _DVtChartEvents_PlotSelectedEventHandler(object sender, _DVtChartEvents_PlotSelectedEvent e);
    public delegate void _DVtChartEvents_PlotUpdatedEventHandler(object sender, _DVtChartEvents_PlotUpdatedEvent e);
    public delegate void _DVtChartEvents_PointActivatedEventHandler(object sender, _DVtChartEvents_PointActivatedEvent e);
    public delegate void _DVtChartEvents_PointLabelActivatedEventHandler(object sender, _DVtChartEvents_PointLabelActivatedEvent e);
    public delegate void _DVtChartEvents_PointLabelSelectedEventHandler(object sender, _DVtChartEvents_PointLabelSelectedEvent e);
    public delegate void _DVtChartEvents_PointLabelUpdatedEventHandler(object sender, _DVtChartEvents_PointLabelUpdatedEvent e);
    public delegate void _DVtChartEvents_PointSelectedEventHandler(object sender, _DVtChartEvents_PointSelectedEvent e);
    public delegate void _DVtChartEvents_PointUpdatedEventHandler(object sender, _DVtChartEvents_PointUpdatedEvent e);
    public delegate void _DVtChartEvents_SeriesActivatedEventHandler(object sender, _DVtChartEvents_SeriesActivatedEvent e);
    public delegate void _DVtChartEvents_SeriesLabelActivatedEventHandler(object sender, _DVtChartEvents_SeriesLabelActivatedEvent e);
    public delegate void _DVtChartEvents_SeriesLabelSelectedEventHandler(object sender, _DVtChartEvents_SeriesLabelSelectedEvent e);
    public delegate void _DVtChartEvents_SeriesLabelUpdatedEventHandler(object sender, _DVtChartEvents_SeriesLabelUpdatedEvent e);
    public delegate void _DVtChartEvents_SeriesSelectedEventHandler(object sender, _DVtChartEvents_SeriesSelectedEvent e);
    public delegate void _DVtChartEvents_SeriesUpdatedEventHandler(object sender, _DVtChartEvents_SeriesUpdatedEvent e);
    public delegate void _DVtChartEvents_TitleActivatedEventHandler(object sender, _DVtChartEvents_TitleActivatedEvent e);
    public delegate void _DVtChartEvents_TitleSelectedEventHandler(object sender, _DVtChartEvents_TitleSelectedEvent e);
    public delegate void _DVtChartEvents_TitleUpdatedEventHandler(object sender, _DVtChartEvents_TitleUpdatedEvent e);
    
    /// <summary>
    /// Argument for the AxisActivated handler. Axis events name their target with two values,
    /// axisId and axisIndex. The constructor passes both through unchanged, with no range check, so
    /// negative or out-of-range shorts are stored as given.
    /// </summary>
    public class _DVtChartEvents_AxisActivatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short mouseFlags;
        /// <summary>
        /// The field is public and writable. Because the argument is a class, a value one handler
        /// stores here is seen by every other holder of the same instance, including later handlers
        /// in a multicast invocation, since each handler receives the same reference.
        /// </summary>
        public short cancel;
        
        /// <summary>
        /// All four parameters are short, so swapping two arguments at a call site, for example
        /// passing (axisIndex, axisId, ...), still compiles and silently stores the values in the
        /// wrong fields.
        /// </summary>
        public _DVtChartEvents_AxisActivatedEvent(short axisId, short axisIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Axis label events add labelSetIndex and labelIndex to the axis pair, giving four identifying
    /// shorts before mouseFlags and cancel. The Selected class that follows has the same layout but
    /// is a separate type, so an instance of one cannot be passed to the other's handler.
    /// </summary>
    public class _DVtChartEvents_AxisLabelActivatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short labelSetIndex;
        public short labelIndex;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_AxisLabelActivatedEvent(short axisId, short axisIndex, short labelSetIndex, short labelIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.labelSetIndex = labelSetIndex;
            this.labelIndex = labelIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_AxisLabelSelectedEvent
    {
        public short axisId;
        public short axisIndex;
        public short labelSetIndex;
        public short labelIndex;
        public short mouseFlags;
        public short cancel;
        
        /// <summary>
        /// Arguments are assigned in declaration order with no cross-checks, so a labelIndex is
        /// stored even when labelSetIndex is negative.
        /// </summary>
        public _DVtChartEvents_AxisLabelSelectedEvent(short axisId, short axisIndex, short labelSetIndex, short labelIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.labelSetIndex = labelSetIndex;
            this.labelIndex = labelIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// The Updated variant of the axis label events keeps the four identifying shorts and replaces
    /// mouseFlags and cancel with updateFlags. Handlers of this event therefore have no cancel
    /// field to write.
    /// </summary>
    public class _DVtChartEvents_AxisLabelUpdatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short labelSetIndex;
        public short labelIndex;
        /// <summary>
        /// A short holds -32768 to 32767. A caller converting a wider int must cast, and in an
        /// unchecked context 40000 becomes -25536 (40000 - 65536) before it reaches this field.
        /// </summary>
        public short updateFlags;
        
        public _DVtChartEvents_AxisLabelUpdatedEvent(short axisId, short axisIndex, short labelSetIndex, short labelIndex, short updateFlags)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.labelSetIndex = labelSetIndex;
            this.labelIndex = labelIndex;
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// The Selected counterpart of AxisActivated has the same four fields in the same order. Code
    /// that handles both must still be written against two distinct types.
    /// </summary>
    public class _DVtChartEvents_AxisSelectedEvent
    {
        public short axisId;
        public short axisIndex;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_AxisSelectedEvent(short axisId, short axisIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Axis title events identify only the axis, not any label, so they carry the axis pair plus
    /// mouseFlags and cancel.
    /// </summary>
    public class _DVtChartEvents_AxisTitleActivatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_AxisTitleActivatedEvent(short axisId, short axisIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_AxisTitleSelectedEvent
    {
        public short axisId;
        public short axisIndex;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_AxisTitleSelectedEvent(short axisId, short axisIndex, short mouseFlags, short cancel)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Has the same three-field layout as AxisUpdated below: the axis pair followed by updateFlags.
    /// </summary>
    public class _DVtChartEvents_AxisTitleUpdatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short updateFlags;
        
        public _DVtChartEvents_AxisTitleUpdatedEvent(short axisId, short axisIndex, short updateFlags)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.updateFlags = updateFlags;
        }
    }
    
    public class _DVtChartEvents_AxisUpdatedEvent
    {
        public short axisId;
        public short axisIndex;
        public short updateFlags;
        
        public _DVtChartEvents_AxisUpdatedEvent(short axisId, short axisIndex, short updateFlags)
        {
            this.axisId = axisId;
            this.axisIndex = axisIndex;
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// Chart-level events carry no identifying field at all, only mouseFlags and cancel. The same
    /// two-field layout recurs for the Footnote, Legend, Plot and Title Activated and Selected
    /// events.
    /// </summary>
    public class _DVtChartEvents_ChartActivatedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_ChartActivatedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_ChartSelectedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_ChartSelectedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Carries a single field. The Footnote, Legend, Plot and Title Updated classes have this same
    /// one-field shape.
    /// </summary>
    public class _DVtChartEvents_ChartUpdatedEvent
    {
        public short updateFlags;
        
        public _DVtChartEvents_ChartUpdatedEvent(short updateFlags)
        {
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// The widest Updated argument, with six shorts. It reports a data position (row, column), a
    /// label position (labelRow, labelColumn) and labelSetIndex alongside updateFlags.
    /// </summary>
    public class _DVtChartEvents_DataUpdatedEvent
    {
        public short row;
        public short column;
        public short labelRow;
        public short labelColumn;
        public short labelSetIndex;
        public short updateFlags;
        
        /// <summary>
        /// Six same-typed parameters make ordering mistakes easy to miss. A call such as new
        /// _DVtChartEvents_DataUpdatedEvent(3, 2, 0, 0, 1, 0) stores row 3 and column 2, and
        /// reversing the first two compiles just as well.
        /// </summary>
        public _DVtChartEvents_DataUpdatedEvent(short row, short column, short labelRow, short labelColumn, short labelSetIndex, short updateFlags)
        {
            this.row = row;
            this.column = column;
            this.labelRow = labelRow;
            this.labelColumn = labelColumn;
            this.labelSetIndex = labelSetIndex;
            this.updateFlags = updateFlags;
        }
    }
    
    public class _DVtChartEvents_FootnoteActivatedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_FootnoteActivatedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_FootnoteSelectedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_FootnoteSelectedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_FootnoteUpdatedEvent
    {
        public short updateFlags;
        
        public _DVtChartEvents_FootnoteUpdatedEvent(short updateFlags)
        {
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// KeyDown and KeyUp share this two-field layout, keyCode and shift. KeyPress differs and
    /// carries only keyAscii.
    /// </summary>
    public class _DVtChartEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        
        public _DVtChartEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    /// <summary>
    /// Holds one character code as a short. C# has no implicit conversion from char to short, so a
    /// caller must cast: (short)'A' stores 65.
    /// </summary>
    public class _DVtChartEvents_KeyPressEvent
    {
        /// <summary>
        /// Public and writable like every field here, so a handler can replace the stored code, and
        /// later handlers sharing this instance will see the new value.
        /// </summary>
        public short keyAscii;
        
        public _DVtChartEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }
    
    public class _DVtChartEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        
        public _DVtChartEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }
    
    public class _DVtChartEvents_LegendActivatedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_LegendActivatedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_LegendSelectedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_LegendSelectedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_LegendUpdatedEvent
    {
        public short updateFlags;
        
        public _DVtChartEvents_LegendUpdatedEvent(short updateFlags)
        {
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// Mouse events are the only arguments with int fields. button and shift are shorts, while x
    /// and y use the full int range.
    /// </summary>
    public class _DVtChartEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// Because x and y are int, a position such as 40000 is stored exactly, whereas the same
        /// value would wrap if assigned to one of the short fields with an unchecked cast.
        /// </summary>
        public int x;
        public int y;
        
        public _DVtChartEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same four fields and constructor order as the MouseDown argument. MouseMove and MouseUp
    /// differ from MouseDown only in type.
    /// </summary>
    public class _DVtChartEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        
        public _DVtChartEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    public class _DVtChartEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        
        public _DVtChartEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Plot events share the parameterless-target layout of the chart, footnote, legend and title
    /// events: mouseFlags and cancel only.
    /// </summary>
    public class _DVtChartEvents_PlotActivatedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PlotActivatedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_PlotSelectedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PlotSelectedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_PlotUpdatedEvent
    {
        public short updateFlags;
        
        public _DVtChartEvents_PlotUpdatedEvent(short updateFlags)
        {
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// Point events identify their target by series and dataPoint, and the constructor stores both
    /// without checking that either is non-negative.
    /// </summary>
    public class _DVtChartEvents_PointActivatedEvent
    {
        public short series;
        public short dataPoint;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PointActivatedEvent(short series, short dataPoint, short mouseFlags, short cancel)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Point label events use the same series and dataPoint pair as point events, so the fields
    /// alone cannot tell a label event from a point event. Only the class type distinguishes them.
    /// </summary>
    public class _DVtChartEvents_PointLabelActivatedEvent
    {
        public short series;
        public short dataPoint;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PointLabelActivatedEvent(short series, short dataPoint, short mouseFlags, short cancel)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_PointLabelSelectedEvent
    {
        public short series;
        public short dataPoint;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PointLabelSelectedEvent(short series, short dataPoint, short mouseFlags, short cancel)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Has the same three fields as PointUpdated: the series and dataPoint pair followed by
    /// updateFlags.
    /// </summary>
    public class _DVtChartEvents_PointLabelUpdatedEvent
    {
        public short series;
        public short dataPoint;
        public short updateFlags;
        
        public _DVtChartEvents_PointLabelUpdatedEvent(short series, short dataPoint, short updateFlags)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.updateFlags = updateFlags;
        }
    }
    
    public class _DVtChartEvents_PointSelectedEvent
    {
        public short series;
        public short dataPoint;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_PointSelectedEvent(short series, short dataPoint, short mouseFlags, short cancel)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_PointUpdatedEvent
    {
        public short series;
        public short dataPoint;
        public short updateFlags;
        
        public _DVtChartEvents_PointUpdatedEvent(short series, short dataPoint, short updateFlags)
        {
            this.series = series;
            this.dataPoint = dataPoint;
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// Series events identify their target with a single series index, one field fewer than point
    /// events.
    /// </summary>
    public class _DVtChartEvents_SeriesActivatedEvent
    {
        public short series;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_SeriesActivatedEvent(short series, short mouseFlags, short cancel)
        {
            this.series = series;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Series label Activated and Selected share this layout of series, mouseFlags and cancel with
    /// the plain series events.
    /// </summary>
    public class _DVtChartEvents_SeriesLabelActivatedEvent
    {
        public short series;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_SeriesLabelActivatedEvent(short series, short mouseFlags, short cancel)
        {
            this.series = series;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_SeriesLabelSelectedEvent
    {
        public short series;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_SeriesLabelSelectedEvent(short series, short mouseFlags, short cancel)
        {
            this.series = series;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// Carries only series and updateFlags, the same two fields as SeriesUpdated below.
    /// </summary>
    public class _DVtChartEvents_SeriesLabelUpdatedEvent
    {
        public short series;
        public short updateFlags;
        
        public _DVtChartEvents_SeriesLabelUpdatedEvent(short series, short updateFlags)
        {
            this.series = series;
            this.updateFlags = updateFlags;
        }
    }
    
    public class _DVtChartEvents_SeriesSelectedEvent
    {
        public short series;
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_SeriesSelectedEvent(short series, short mouseFlags, short cancel)
        {
            this.series = series;
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_SeriesUpdatedEvent
    {
        public short series;
        public short updateFlags;
        
        public _DVtChartEvents_SeriesUpdatedEvent(short series, short updateFlags)
        {
            this.series = series;
            this.updateFlags = updateFlags;
        }
    }
    
    /// <summary>
    /// Title events, like the chart-level ones, carry no identifying field beyond the mouse flags
    /// and cancel.
    /// </summary>
    public class _DVtChartEvents_TitleActivatedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_TitleActivatedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    public class _DVtChartEvents_TitleSelectedEvent
    {
        public short mouseFlags;
        public short cancel;
        
        public _DVtChartEvents_TitleSelectedEvent(short mouseFlags, short cancel)
        {
            this.mouseFlags = mouseFlags;
            this.cancel = cancel;
        }
    }
    
    /// <summary>
    /// The last Updated argument has a single updateFlags field, set by a one-parameter constructor
    /// in the same way as ChartUpdated.
    /// </summary>
    public class _DVtChartEvents_TitleUpdatedEvent
    {
        public short updateFlags;
        
        public _DVtChartEvents_TitleUpdatedEvent(short updateFlags)
        {
            this.updateFlags = updateFlags;
        }
    }
}
