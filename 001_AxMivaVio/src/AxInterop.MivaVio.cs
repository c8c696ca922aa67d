#pragma warning disable 1591

namespace AxMivaVio
{
    using System;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Aggregates the events of the multicaster, and raises the corresponding event on the parent.
    /// This class is used internally, and is not meant to be called explicitly.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxVtChartEventMulticaster : MivaVio._DVtChartEvents
    {
        
        /// <summary>
        /// Every handler below forwards to this one control, so it must be set before the chart
        /// raises any event. A null here makes each handler throw when it dereferences it. With
        /// ClassInterfaceType.None the class exposes no class interface of its own, so COM callers
        /// reach it only through the _DVtChartEvents methods it implements.
        /// </summary>
        private AxVtChart parent;
        
        /// <summary>
        /// One multicaster serves one hosting control. The field is private and assigned only here,
        /// so the target never changes for the life of this object.
        /// </summary>
        public AxVtChartEventMulticaster(AxVtChart parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Every ref handler follows the same three steps. It copies the chart's arguments into a
        /// fresh event object, raises the matching event on the parent, then writes the event
        /// object's fields back through the ref parameters. The copy-back is what lets a handler
        /// answer the chart. For example, if the chart passes cancel = 0 and a handler sets
        /// e.cancel = 1, the chart reads 1 when this method returns.
        /// </summary>
        public virtual void ChartSelected(ref short mouseFlags, ref short cancel)
        {
            // The shorts are copied into e by value, so a handler can only change the event
            // object. Without the assignments below, its changes would never reach the chart.
            _DVtChartEvents_ChartSelectedEvent e = new _DVtChartEvents_ChartSelectedEvent(mouseFlags,cancel);
            
            // The parent, not this multicaster, is passed as sender, so handlers see the hosting
            // control. If a handler throws, the copy-back lines below are skipped and the ref
            // arguments keep the values the chart passed in.
            parent.RaiseOnChartSelected(parent, e);
            
            // Values are written back unchecked: whatever short a handler leaves in e goes back
            // as-is, whether or not the chart accepts that range. When nothing changes e, the
            // copy-back writes the incoming values back unchanged.
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void TitleSelected(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_TitleSelectedEvent e = new _DVtChartEvents_TitleSelectedEvent(mouseFlags,cancel);
            
            parent.RaiseOnTitleSelected(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void FootnoteSelected(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_FootnoteSelectedEvent e = new _DVtChartEvents_FootnoteSelectedEvent(mouseFlags,cancel);
            
            parent.RaiseOnFootnoteSelected(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void LegendSelected(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_LegendSelectedEvent e = new _DVtChartEvents_LegendSelectedEvent(mouseFlags,cancel);
            
            parent.RaiseOnLegendSelected(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void PlotSelected(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PlotSelectedEvent e = new _DVtChartEvents_PlotSelectedEvent(mouseFlags,cancel);
            
            parent.RaiseOnPlotSelected(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Identifying arguments such as axisId and axisIndex are copied back too. A handler that
        /// changes them changes what the chart reads after the call, not only the cancel flag.
        /// </summary>
        public virtual void AxisSelected(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisSelectedEvent e = new _DVtChartEvents_AxisSelectedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisSelected(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Six values travel each way here. The order of the assignments below does not matter,
        /// because each writes a distinct ref parameter from a distinct field.
        /// </summary>
        public virtual void AxisLabelSelected(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisLabelSelectedEvent e = new _DVtChartEvents_AxisLabelSelectedEvent(axisId,axisIndex,labelSetIndex,labelIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisLabelSelected(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            labelSetIndex = e.labelSetIndex;
            labelIndex = e.labelIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void AxisTitleSelected(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisTitleSelectedEvent e = new _DVtChartEvents_AxisTitleSelectedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisTitleSelected(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// The event object is created per call and is never shared between events, so a handler
        /// keeping a reference to it cannot affect a later callback.
        /// </summary>
        public virtual void PointSelected(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PointSelectedEvent e = new _DVtChartEvents_PointSelectedEvent(series,dataPoint,mouseFlags,cancel);
            
            parent.RaiseOnPointSelected(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void PointLabelSelected(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PointLabelSelectedEvent e = new _DVtChartEvents_PointLabelSelectedEvent(series,dataPoint,mouseFlags,cancel);
            
            parent.RaiseOnPointLabelSelected(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void SeriesSelected(ref short series, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_SeriesSelectedEvent e = new _DVtChartEvents_SeriesSelectedEvent(series,mouseFlags,cancel);
            
            parent.RaiseOnSeriesSelected(parent, e);
            
            series = e.series;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void SeriesLabelSelected(ref short series, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_SeriesLabelSelectedEvent e = new _DVtChartEvents_SeriesLabelSelectedEvent(series,mouseFlags,cancel);
            
            parent.RaiseOnSeriesLabelSelected(parent, e);
            
            series = e.series;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// The Activated handlers mirror the Selected ones argument for argument. A change to one
        /// of a pair usually belongs in the other as well.
        /// </summary>
        public virtual void ChartActivated(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_ChartActivatedEvent e = new _DVtChartEvents_ChartActivatedEvent(mouseFlags,cancel);
            
            parent.RaiseOnChartActivated(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void TitleActivated(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_TitleActivatedEvent e = new _DVtChartEvents_TitleActivatedEvent(mouseFlags,cancel);
            
            parent.RaiseOnTitleActivated(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void FootnoteActivated(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_FootnoteActivatedEvent e = new _DVtChartEvents_FootnoteActivatedEvent(mouseFlags,cancel);
            
            parent.RaiseOnFootnoteActivated(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void LegendActivated(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_LegendActivatedEvent e = new _DVtChartEvents_LegendActivatedEvent(mouseFlags,cancel);
            
            parent.RaiseOnLegendActivated(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void PlotActivated(ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PlotActivatedEvent e = new _DVtChartEvents_PlotActivatedEvent(mouseFlags,cancel);
            
            parent.RaiseOnPlotActivated(parent, e);
            
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void AxisActivated(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisActivatedEvent e = new _DVtChartEvents_AxisActivatedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisActivated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void AxisLabelActivated(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisLabelActivatedEvent e = new _DVtChartEvents_AxisLabelActivatedEvent(axisId,axisIndex,labelSetIndex,labelIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisLabelActivated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            labelSetIndex = e.labelSetIndex;
            labelIndex = e.labelIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void AxisTitleActivated(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisTitleActivatedEvent e = new _DVtChartEvents_AxisTitleActivatedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisTitleActivated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void PointActivated(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PointActivatedEvent e = new _DVtChartEvents_PointActivatedEvent(series,dataPoint,mouseFlags,cancel);
            
            parent.RaiseOnPointActivated(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void PointLabelActivated(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_PointLabelActivatedEvent e = new _DVtChartEvents_PointLabelActivatedEvent(series,dataPoint,mouseFlags,cancel);
            
            parent.RaiseOnPointLabelActivated(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void SeriesActivated(ref short series, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_SeriesActivatedEvent e = new _DVtChartEvents_SeriesActivatedEvent(series,mouseFlags,cancel);
            
            parent.RaiseOnSeriesActivated(parent, e);
            
            series = e.series;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        public virtual void SeriesLabelActivated(ref short series, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_SeriesLabelActivatedEvent e = new _DVtChartEvents_SeriesLabelActivatedEvent(series,mouseFlags,cancel);
            
            parent.RaiseOnSeriesLabelActivated(parent, e);
            
            series = e.series;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// This event carries no data, so a plain EventArgs is raised and nothing flows back to the
        /// chart.
        /// </summary>
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            
            parent.RaiseOnClickEvent(parent, e);
        }
        
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            
            parent.RaiseOnDblClick(parent, e);
        }
        
        /// <summary>
        /// Only keyCode is passed by ref. Shift arrives by value, so a handler has no way to change
        /// the shift state the chart sees.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DVtChartEvents_KeyDownEvent e = new _DVtChartEvents_KeyDownEvent(keyCode,shift);
            
            parent.RaiseOnKeyDownEvent(parent, e);
            
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// keyAscii is copied back, so a handler can replace the character code the chart reads
        /// after the call.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DVtChartEvents_KeyPressEvent e = new _DVtChartEvents_KeyPressEvent(keyAscii);
            
            parent.RaiseOnKeyPressEvent(parent, e);
            
            keyAscii = e.keyAscii;
        }
        
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DVtChartEvents_KeyUpEvent e = new _DVtChartEvents_KeyUpEvent(keyCode,shift);
            
            parent.RaiseOnKeyUpEvent(parent, e);
            
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// All four arguments are by value, so nothing a handler does to e returns to the chart;
        /// the same holds for MouseMove and MouseUp. The x and y arguments are int, unlike the
        /// short arguments used elsewhere.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DVtChartEvents_MouseDownEvent e = new _DVtChartEvents_MouseDownEvent(button,shift,x,y);
            
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DVtChartEvents_MouseMoveEvent e = new _DVtChartEvents_MouseMoveEvent(button,shift,x,y);
            
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DVtChartEvents_MouseUpEvent e = new _DVtChartEvents_MouseUpEvent(button,shift,x,y);
            
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// Like Click, this passes a fresh EventArgs and returns nothing to the chart.
        /// </summary>
        public virtual void ApplyChanges()
        {
            System.EventArgs e = new System.EventArgs();
            
            parent.RaiseOnApplyChanges(parent, e);
        }
        
        /// <summary>
        /// The Updated handlers carry updateFlags in place of mouseFlags and cancel. It is copied
        /// back the same way, so a handler can alter the flags the chart reads.
        /// </summary>
        public virtual void AxisUpdated(ref short axisId, ref short axisIndex, ref short updateFlags)
        {
            _DVtChartEvents_AxisUpdatedEvent e = new _DVtChartEvents_AxisUpdatedEvent(axisId,axisIndex,updateFlags);
            
            parent.RaiseOnAxisUpdated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            updateFlags = e.updateFlags;
        }
        
        public virtual void AxisLabelUpdated(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short updateFlags)
        {
            _DVtChartEvents_AxisLabelUpdatedEvent e = new _DVtChartEvents_AxisLabelUpdatedEvent(axisId,axisIndex,labelSetIndex,labelIndex,updateFlags);
            
            parent.RaiseOnAxisLabelUpdated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            labelSetIndex = e.labelSetIndex;
            labelIndex = e.labelIndex;
            updateFlags = e.updateFlags;
        }
        
        public virtual void AxisTitleUpdated(ref short axisId, ref short axisIndex, ref short updateFlags)
        {
            _DVtChartEvents_AxisTitleUpdatedEvent e = new _DVtChartEvents_AxisTitleUpdatedEvent(axisId,axisIndex,updateFlags);
            
            parent.RaiseOnAxisTitleUpdated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            updateFlags = e.updateFlags;
        }
        
        public virtual void ChartUpdated(ref short updateFlags)
        {
            _DVtChartEvents_ChartUpdatedEvent e = new _DVtChartEvents_ChartUpdatedEvent(updateFlags);
            
            parent.RaiseOnChartUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        public virtual void FootnoteUpdated(ref short updateFlags)
        {
            _DVtChartEvents_FootnoteUpdatedEvent e = new _DVtChartEvents_FootnoteUpdatedEvent(updateFlags);
            
            parent.RaiseOnFootnoteUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        public virtual void LegendUpdated(ref short updateFlags)
        {
            _DVtChartEvents_LegendUpdatedEvent e = new _DVtChartEvents_LegendUpdatedEvent(updateFlags);
            
            parent.RaiseOnLegendUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        public virtual void PlotUpdated(ref short updateFlags)
        {
            _DVtChartEvents_PlotUpdatedEvent e = new _DVtChartEvents_PlotUpdatedEvent(updateFlags);
            
            parent.RaiseOnPlotUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        public virtual void PointUpdated(ref short series, ref short dataPoint, ref short updateFlags)
        {
            _DVtChartEvents_PointUpdatedEvent e = new _DVtChartEvents_PointUpdatedEvent(series,dataPoint,updateFlags);
            
            parent.RaiseOnPointUpdated(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            updateFlags = e.updateFlags;
        }
        
        public virtual void PointLabelUpdated(ref short series, ref short dataPoint, ref short updateFlags)
        {
            _DVtChartEvents_PointLabelUpdatedEvent e = new _DVtChartEvents_PointLabelUpdatedEvent(series,dataPoint,updateFlags);
            
            parent.RaiseOnPointLabelUpdated(parent, e);
            
            series = e.series;
            dataPoint = e.dataPoint;
            updateFlags = e.updateFlags;
        }
        
        public virtual void SeriesUpdated(ref short series, ref short updateFlags)
        {
            _DVtChartEvents_SeriesUpdatedEvent e = new _DVtChartEvents_SeriesUpdatedEvent(series,updateFlags);
            
            parent.RaiseOnSeriesUpdated(parent, e);
            
            series = e.series;
            updateFlags = e.updateFlags;
        }
        
        public virtual void SeriesLabelUpdated(ref short series, ref short updateFlags)
        {
            _DVtChartEvents_SeriesLabelUpdatedEvent e = new _DVtChartEvents_SeriesLabelUpdatedEvent(series,updateFlags);
            
            parent.RaiseOnSeriesLabelUpdated(parent, e);
            
            series = e.series;
            updateFlags = e.updateFlags;
        }
        
        public virtual void TitleUpdated(ref short updateFlags)
        {
            _DVtChartEvents_TitleUpdatedEvent e = new _DVtChartEvents_TitleUpdatedEvent(updateFlags);
            
            parent.RaiseOnTitleUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        /// <summary>
        /// Row, column and both label positions are all ref, so all six values, not just
        /// updateFlags, can be changed by a handler before they return to the chart.
        /// </summary>
        public virtual void DataUpdated(ref short row, ref short column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags)
        {
            _DVtChartEvents_DataUpdatedEvent e = new _DVtChartEvents_DataUpdatedEvent(row,column,labelRow,labelColumn,labelSetIndex,updateFlags);
            
            parent.RaiseOnDataUpdated(parent, e);
            
            row = e.row;
            column = e.column;
            labelRow = e.labelRow;
            labelColumn = e.labelColumn;
            labelSetIndex = e.labelSetIndex;
            updateFlags = e.updateFlags;
        }
        
        /// <summary>
        /// Raised with a plain EventArgs; nothing is returned to the chart.
        /// </summary>
        public virtual void DonePainting()
        {
            System.EventArgs e = new System.EventArgs();
            
            parent.RaiseOnDonePainting(parent, e);
        }
    }
}

#pragma warning restore 1591
