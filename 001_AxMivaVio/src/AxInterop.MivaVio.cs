/*
 * Hosts a COM chart control in a Windows Forms window and turns its COM event calls into ordinary
 * .NET events. AttachInterfaces stores the chart's _DVtChart interface in ocx. CreateSink then
 * hands ocx and a new AxVtChartEventMulticaster to a ConnectionPointCookie, so the chart calls the
 * multicaster for each _DVtChartEvents method, and DetachSink cuts that link. On each call the
 * multicaster packs the arguments into an event object and calls the host's matching RaiseOn
 * method, which invokes attached handlers with the host as sender. It then copies the object's
 * fields back into the by-reference arguments, so handlers can change values the chart reads.
 */
#pragma warning disable 1591

namespace AxMivaVio
{
    using System;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Windows Forms host of the chart control (VtChartClass). The chart raises its events into
    /// an AxVtChartEventMulticaster, which calls the RaiseOnX methods below; each raises the event
    /// of the same name to the handlers attached to this control.
    /// </summary>
    public class AxVtChart : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed view of the running chart object, assigned only in AttachInterfaces; CreateSink
        /// passes it as the event source, so it must be set before CreateSink runs.
        /// </summary>
        private MivaVio._DVtChart ocx;
        
        /// <summary>
        /// Receiver of the chart's event calls, created in CreateSink with this host as its parent;
        /// every call it receives ends in one of the RaiseOn methods below.
        /// </summary>
        private AxVtChartEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle on the live event connection made in CreateSink; DetachSink needs it to
        /// disconnect, so it must survive between those two calls.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// The string passed to AxHost identifies the COM class that AxHost creates for this
        /// control; nothing else happens here, and the chart object itself is only reached later
        /// through AttachInterfaces.
        /// </summary>
        public AxVtChart() : 
                base("5a721580-5af0-11ce-8384-0020af2337f2")
        {
        }
        
        /// <summary>
        /// Selection events, one per chart element. Their event objects carry the element's
        /// identifying values (axis, label, series or data point indexes) plus mouseFlags and
        /// cancel, and the multicaster writes any handler changes to all of these back to the
        /// chart.
        /// </summary>
        public event _DVtChartEvents_ChartSelectedEventHandler ChartSelected;
        public event _DVtChartEvents_TitleSelectedEventHandler TitleSelected;
        public event _DVtChartEvents_FootnoteSelectedEventHandler FootnoteSelected;
        public event _DVtChartEvents_LegendSelectedEventHandler LegendSelected;
        public event _DVtChartEvents_PlotSelectedEventHandler PlotSelected;
        public event _DVtChartEvents_AxisSelectedEventHandler AxisSelected;
        public event _DVtChartEvents_AxisLabelSelectedEventHandler AxisLabelSelected;
        public event _DVtChartEvents_AxisTitleSelectedEventHandler AxisTitleSelected;
        /// <summary>
        /// Point and point-label events identify the point by the pair series and dataPoint, both
        /// read from the event object.
        /// </summary>
        public event _DVtChartEvents_PointSelectedEventHandler PointSelected;
        public event _DVtChartEvents_PointLabelSelectedEventHandler PointLabelSelected;
        public event _DVtChartEvents_SeriesSelectedEventHandler SeriesSelected;
        public event _DVtChartEvents_SeriesLabelSelectedEventHandler SeriesLabelSelected;
        /// <summary>
        /// Activation events mirror the selection events above: the same elements, the same
        /// argument lists and the same copy-back of every argument once handlers return.
        /// </summary>
        public event _DVtChartEvents_ChartActivatedEventHandler ChartActivated;
        public event _DVtChartEvents_TitleActivatedEventHandler TitleActivated;
        public event _DVtChartEvents_FootnoteActivatedEventHandler FootnoteActivated;
        public event _DVtChartEvents_LegendActivatedEventHandler LegendActivated;
        public event _DVtChartEvents_PlotActivatedEventHandler PlotActivated;
        public event _DVtChartEvents_AxisActivatedEventHandler AxisActivated;
        public event _DVtChartEvents_AxisLabelActivatedEventHandler AxisLabelActivated;
        public event _DVtChartEvents_AxisTitleActivatedEventHandler AxisTitleActivated;
        public event _DVtChartEvents_PointActivatedEventHandler PointActivated;
        public event _DVtChartEvents_PointLabelActivatedEventHandler PointLabelActivated;
        public event _DVtChartEvents_SeriesActivatedEventHandler SeriesActivated;
        public event _DVtChartEvents_SeriesLabelActivatedEventHandler SeriesLabelActivated;
        /// <summary>
        /// Control already declares Click, KeyDown, KeyPress, KeyUp, MouseDown, MouseMove and
        /// MouseUp, so the chart's versions carry an Event suffix and are separate events; the
        /// multicaster raises only these, never the inherited ones.
        /// </summary>
        public event EventHandler ClickEvent;
        /// <summary>
        /// Control has no member named DblClick, so this name needs no suffix; like ClickEvent it
        /// receives a new empty System.EventArgs because the chart passes nothing.
        /// </summary>
        public event EventHandler DblClick;
        /// <summary>
        /// KeyDownEvent and KeyUpEvent let handlers return a changed keyCode to the chart,
        /// KeyPressEvent a changed keyAscii; the shift value arrives by value and cannot be
        /// changed.
        /// </summary>
        public event _DVtChartEvents_KeyDownEventHandler KeyDownEvent;
        public event _DVtChartEvents_KeyPressEventHandler KeyPressEvent;
        public event _DVtChartEvents_KeyUpEventHandler KeyUpEvent;
        /// <summary>
        /// Mouse events only notify: button, shift and the x and y position reach handlers by
        /// value, and nothing is written back to the chart.
        /// </summary>
        public event _DVtChartEvents_MouseDownEventHandler MouseDownEvent;
        public event _DVtChartEvents_MouseMoveEventHandler MouseMoveEvent;
        public event _DVtChartEvents_MouseUpEventHandler MouseUpEvent;
        /// <summary>
        /// Raised with an empty System.EventArgs, since the chart's ApplyChanges call has no
        /// arguments.
        /// </summary>
        public event EventHandler ApplyChanges;
        /// <summary>
        /// Update events say which element changed; every argument, including updateFlags, is by
        /// reference, so handlers can alter values the chart sees when its call returns.
        /// </summary>
        public event _DVtChartEvents_AxisUpdatedEventHandler AxisUpdated;
        public event _DVtChartEvents_AxisLabelUpdatedEventHandler AxisLabelUpdated;
        public event _DVtChartEvents_AxisTitleUpdatedEventHandler AxisTitleUpdated;
        public event _DVtChartEvents_ChartUpdatedEventHandler ChartUpdated;
        public event _DVtChartEvents_FootnoteUpdatedEventHandler FootnoteUpdated;
        public event _DVtChartEvents_LegendUpdatedEventHandler LegendUpdated;
        public event _DVtChartEvents_PlotUpdatedEventHandler PlotUpdated;
        public event _DVtChartEvents_PointUpdatedEventHandler PointUpdated;
        public event _DVtChartEvents_PointLabelUpdatedEventHandler PointLabelUpdated;
        public event _DVtChartEvents_SeriesUpdatedEventHandler SeriesUpdated;
        public event _DVtChartEvents_SeriesLabelUpdatedEventHandler SeriesLabelUpdated;
        public event _DVtChartEvents_TitleUpdatedEventHandler TitleUpdated;
        /// <summary>
        /// Carries the largest argument set of any event: row, column, labelRow, labelColumn,
        /// labelSetIndex and updateFlags, all copied back after handlers run.
        /// </summary>
        public event _DVtChartEvents_DataUpdatedEventHandler DataUpdated;
        /// <summary>
        /// Raised with an empty System.EventArgs when the chart calls DonePainting on the
        /// multicaster.
        /// </summary>
        public event EventHandler DonePainting;
        
        /// <summary>
        /// Connects the multicaster to the chart's _DVtChartEvents source once the control exists.
        /// </summary>
        protected override void CreateSink()
        {
            // A new multicaster is built on each call and bound to this instance, so chart calls
            // land in this host's RaiseOn methods and not another's.
            this.eventMulticaster = new AxVtChartEventMulticaster(this);
            // Registers the multicaster on the chart's connection point for _DVtChartEvents; from
            // then on the chart calls the multicaster directly. It reads ocx, so AttachInterfaces
            // must have stored it first.
            this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MivaVio._DVtChartEvents));
        }
        
        /// <summary>
        /// Ends event delivery; it uses the cookie that CreateSink stored, so it pairs with a prior
        /// CreateSink.
        /// </summary>
        protected override void DetachSink()
        {
            // After Disconnect the chart no longer calls the multicaster, so none of the events
            // above are raised until CreateSink connects again.
            this.cookie.Disconnect();
        }
        
        /// <summary>
        /// Runs once the COM object exists; this is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // GetOcx returns the object untyped; the cast asks it for _DVtChart and throws
            // InvalidCastException if the object does not provide that interface.
            this.ocx = ((MivaVio._DVtChart)(this.GetOcx()));
        }
        
        /// <summary>
        /// Every RaiseOn method follows this pattern: read the event field, do nothing when it is
        /// null, otherwise invoke all attached handlers synchronously with the given sender and
        /// event object. The multicaster reads the event object only after this returns, so handler
        /// changes take effect.
        /// </summary>
        internal void RaiseOnChartSelected(object sender, _DVtChartEvents_ChartSelectedEvent e)
        {
            // Null means no handler is attached; invoking a null delegate would throw
            // NullReferenceException, so the check lets the chart fire events nobody listens to.
            if ((this.ChartSelected != null))
            {
                this.ChartSelected(sender, e);
            }
        }
        
        /// <summary>
        /// With no handler the event object stays as the multicaster built it, so the chart gets
        /// its own mouseFlags and cancel back unchanged.
        /// </summary>
        internal void RaiseOnTitleSelected(object sender, _DVtChartEvents_TitleSelectedEvent e)
        {
            if ((this.TitleSelected != null))
            {
                this.TitleSelected(sender, e);
            }
        }
        
        internal void RaiseOnFootnoteSelected(object sender, _DVtChartEvents_FootnoteSelectedEvent e)
        {
            if ((this.FootnoteSelected != null))
            {
                this.FootnoteSelected(sender, e);
            }
        }
        
        internal void RaiseOnLegendSelected(object sender, _DVtChartEvents_LegendSelectedEvent e)
        {
            if ((this.LegendSelected != null))
            {
                this.LegendSelected(sender, e);
            }
        }
        
        internal void RaiseOnPlotSelected(object sender, _DVtChartEvents_PlotSelectedEvent e)
        {
            if ((this.PlotSelected != null))
            {
                this.PlotSelected(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers here see axisId and axisIndex; any value they assign is what the multicaster
        /// returns to the chart.
        /// </summary>
        internal void RaiseOnAxisSelected(object sender, _DVtChartEvents_AxisSelectedEvent e)
        {
            if ((this.AxisSelected != null))
            {
                this.AxisSelected(sender, e);
            }
        }
        
        /// <summary>
        /// The four index values, axisId, axisIndex, labelSetIndex and labelIndex, together name
        /// one axis label; all of them travel back after handlers run.
        /// </summary>
        internal void RaiseOnAxisLabelSelected(object sender, _DVtChartEvents_AxisLabelSelectedEvent e)
        {
            if ((this.AxisLabelSelected != null))
            {
                this.AxisLabelSelected(sender, e);
            }
        }
        
        internal void RaiseOnAxisTitleSelected(object sender, _DVtChartEvents_AxisTitleSelectedEvent e)
        {
            if ((this.AxisTitleSelected != null))
            {
                this.AxisTitleSelected(sender, e);
            }
        }
        
        /// <summary>
        /// Several handlers on PointSelected all share one event object, so a later handler sees
        /// changes made by an earlier one.
        /// </summary>
        internal void RaiseOnPointSelected(object sender, _DVtChartEvents_PointSelectedEvent e)
        {
            if ((this.PointSelected != null))
            {
                this.PointSelected(sender, e);
            }
        }
        
        internal void RaiseOnPointLabelSelected(object sender, _DVtChartEvents_PointLabelSelectedEvent e)
        {
            if ((this.PointLabelSelected != null))
            {
                this.PointLabelSelected(sender, e);
            }
        }
        
        /// <summary>
        /// Series events identify the element by series alone, with no dataPoint value.
        /// </summary>
        internal void RaiseOnSeriesSelected(object sender, _DVtChartEvents_SeriesSelectedEvent e)
        {
            if ((this.SeriesSelected != null))
            {
                this.SeriesSelected(sender, e);
            }
        }
        
        internal void RaiseOnSeriesLabelSelected(object sender, _DVtChartEvents_SeriesLabelSelectedEvent e)
        {
            if ((this.SeriesLabelSelected != null))
            {
                this.SeriesLabelSelected(sender, e);
            }
        }
        
        /// <summary>
        /// Sender is always the host, because every multicaster method passes parent as both target
        /// and sender.
        /// </summary>
        internal void RaiseOnChartActivated(object sender, _DVtChartEvents_ChartActivatedEvent e)
        {
            if ((this.ChartActivated != null))
            {
                this.ChartActivated(sender, e);
            }
        }
        
        internal void RaiseOnTitleActivated(object sender, _DVtChartEvents_TitleActivatedEvent e)
        {
            if ((this.TitleActivated != null))
            {
                this.TitleActivated(sender, e);
            }
        }
        
        internal void RaiseOnFootnoteActivated(object sender, _DVtChartEvents_FootnoteActivatedEvent e)
        {
            if ((this.FootnoteActivated != null))
            {
                this.FootnoteActivated(sender, e);
            }
        }
        
        internal void RaiseOnLegendActivated(object sender, _DVtChartEvents_LegendActivatedEvent e)
        {
            if ((this.LegendActivated != null))
            {
                this.LegendActivated(sender, e);
            }
        }
        
        internal void RaiseOnPlotActivated(object sender, _DVtChartEvents_PlotActivatedEvent e)
        {
            if ((this.PlotActivated != null))
            {
                this.PlotActivated(sender, e);
            }
        }
        
        /// <summary>
        /// Same argument set as RaiseOnAxisSelected, but raised for activation rather than
        /// selection.
        /// </summary>
        internal void RaiseOnAxisActivated(object sender, _DVtChartEvents_AxisActivatedEvent e)
        {
            if ((this.AxisActivated != null))
            {
                this.AxisActivated(sender, e);
            }
        }
        
        internal void RaiseOnAxisLabelActivated(object sender, _DVtChartEvents_AxisLabelActivatedEvent e)
        {
            if ((this.AxisLabelActivated != null))
            {
                this.AxisLabelActivated(sender, e);
            }
        }
        
        internal void RaiseOnAxisTitleActivated(object sender, _DVtChartEvents_AxisTitleActivatedEvent e)
        {
            if ((this.AxisTitleActivated != null))
            {
                this.AxisTitleActivated(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers receive series and dataPoint and may rewrite them along with mouseFlags and
        /// cancel.
        /// </summary>
        internal void RaiseOnPointActivated(object sender, _DVtChartEvents_PointActivatedEvent e)
        {
            if ((this.PointActivated != null))
            {
                this.PointActivated(sender, e);
            }
        }
        
        internal void RaiseOnPointLabelActivated(object sender, _DVtChartEvents_PointLabelActivatedEvent e)
        {
            if ((this.PointLabelActivated != null))
            {
                this.PointLabelActivated(sender, e);
            }
        }
        
        internal void RaiseOnSeriesActivated(object sender, _DVtChartEvents_SeriesActivatedEvent e)
        {
            if ((this.SeriesActivated != null))
            {
                this.SeriesActivated(sender, e);
            }
        }
        
        internal void RaiseOnSeriesLabelActivated(object sender, _DVtChartEvents_SeriesLabelActivatedEvent e)
        {
            if ((this.SeriesLabelActivated != null))
            {
                this.SeriesLabelActivated(sender, e);
            }
        }
        
        /// <summary>
        /// The event argument is a fresh System.EventArgs per click, so handlers cannot pass
        /// anything back to the chart through it.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }
        
        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }
        
        /// <summary>
        /// keyCode is the only value from this event that returns to the chart.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DVtChartEvents_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, _DVtChartEvents_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, _DVtChartEvents_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The event object is built inline by the multicaster and discarded afterwards, since
        /// mouse events return nothing.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DVtChartEvents_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, _DVtChartEvents_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, _DVtChartEvents_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// ApplyChanges has no chart data, so handlers only learn that the call happened.
        /// </summary>
        internal void RaiseOnApplyChanges(object sender, System.EventArgs e)
        {
            if ((this.ApplyChanges != null))
            {
                this.ApplyChanges(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers can rewrite updateFlags as well as the axis values; the multicaster copies all
        /// three back.
        /// </summary>
        internal void RaiseOnAxisUpdated(object sender, _DVtChartEvents_AxisUpdatedEvent e)
        {
            if ((this.AxisUpdated != null))
            {
                this.AxisUpdated(sender, e);
            }
        }
        
        internal void RaiseOnAxisLabelUpdated(object sender, _DVtChartEvents_AxisLabelUpdatedEvent e)
        {
            if ((this.AxisLabelUpdated != null))
            {
                this.AxisLabelUpdated(sender, e);
            }
        }
        
        internal void RaiseOnAxisTitleUpdated(object sender, _DVtChartEvents_AxisTitleUpdatedEvent e)
        {
            if ((this.AxisTitleUpdated != null))
            {
                this.AxisTitleUpdated(sender, e);
            }
        }
        
        /// <summary>
        /// Chart-level update events carry only updateFlags.
        /// </summary>
        internal void RaiseOnChartUpdated(object sender, _DVtChartEvents_ChartUpdatedEvent e)
        {
            if ((this.ChartUpdated != null))
            {
                this.ChartUpdated(sender, e);
            }
        }
        
        internal void RaiseOnFootnoteUpdated(object sender, _DVtChartEvents_FootnoteUpdatedEvent e)
        {
            if ((this.FootnoteUpdated != null))
            {
                this.FootnoteUpdated(sender, e);
            }
        }
        
        internal void RaiseOnLegendUpdated(object sender, _DVtChartEvents_LegendUpdatedEvent e)
        {
            if ((this.LegendUpdated != null))
            {
                this.LegendUpdated(sender, e);
            }
        }
        
        internal void RaiseOnPlotUpdated(object sender, _DVtChartEvents_PlotUpdatedEvent e)
        {
            if ((this.PlotUpdated != null))
            {
                this.PlotUpdated(sender, e);
            }
        }
        
        /// <summary>
        /// series, dataPoint and updateFlags are copied back in that order once handlers return.
        /// </summary>
        internal void RaiseOnPointUpdated(object sender, _DVtChartEvents_PointUpdatedEvent e)
        {
            if ((this.PointUpdated != null))
            {
                this.PointUpdated(sender, e);
            }
        }
        
        internal void RaiseOnPointLabelUpdated(object sender, _DVtChartEvents_PointLabelUpdatedEvent e)
        {
            if ((this.PointLabelUpdated != null))
            {
                this.PointLabelUpdated(sender, e);
            }
        }
        
        internal void RaiseOnSeriesUpdated(object sender, _DVtChartEvents_SeriesUpdatedEvent e)
        {
            if ((this.SeriesUpdated != null))
            {
                this.SeriesUpdated(sender, e);
            }
        }
        
        internal void RaiseOnSeriesLabelUpdated(object sender, _DVtChartEvents_SeriesLabelUpdatedEvent e)
        {
            if ((this.SeriesLabelUpdated != null))
            {
                this.SeriesLabelUpdated(sender, e);
            }
        }
        
        internal void RaiseOnTitleUpdated(object sender, _DVtChartEvents_TitleUpdatedEvent e)
        {
            if ((this.TitleUpdated != null))
            {
                this.TitleUpdated(sender, e);
            }
        }
        
        /// <summary>
        /// Six values reach handlers and all six are written back to the chart afterwards.
        /// </summary>
        internal void RaiseOnDataUpdated(object sender, _DVtChartEvents_DataUpdatedEvent e)
        {
            if ((this.DataUpdated != null))
            {
                this.DataUpdated(sender, e);
            }
        }
        
        /// <summary>
        /// Last of the RaiseOn methods; like the others it is internal, so only code in this
        /// assembly, such as the multicaster, can raise the event.
        /// </summary>
        internal void RaiseOnDonePainting(object sender, System.EventArgs e)
        {
            if ((this.DonePainting != null))
            {
                this.DonePainting(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Aggregates the events of the multicaster, and raises the corresponding event on the parent.
    /// This class is used internally, and is not meant to be called explicitly.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxVtChartEventMulticaster : MivaVio._DVtChartEvents
    {
        
        /// <summary>
        /// Host whose RaiseOn methods receive every call; set once in the constructor and used as
        /// both target and sender.
        /// </summary>
        private AxVtChart parent;
        
        /// <summary>
        /// Called from CreateSink with the host instance, so parent is never replaced after
        /// construction.
        /// </summary>
        public AxVtChartEventMulticaster(AxVtChart parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Pattern for every by-reference event: copy the ref arguments into a new event object,
        /// raise it, then write its fields back. Example: the chart calls with cancel 0; a handler
        /// sets e.cancel to 1; after RaiseOnChartSelected returns, cancel = e.cancel hands 1 back
        /// to the chart through the reference.
        /// </summary>
        public virtual void ChartSelected(ref short mouseFlags, ref short cancel)
        {
            // The event object holds copies, so handlers change these copies and not the chart's
            // variables directly.
            _DVtChartEvents_ChartSelectedEvent e = new _DVtChartEvents_ChartSelectedEvent(mouseFlags,cancel);
            
            // If a handler throws, the copy-back lines below do not run, so the chart's arguments
            // are not updated from the event object.
            parent.RaiseOnChartSelected(parent, e);
            
            // Copy-back happens only after all handlers finish, so the chart sees the last value
            // any handler left.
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
        /// Axis events take two identifying values plus mouseFlags and cancel, all by reference,
        /// and copy all four back.
        /// </summary>
        public virtual void AxisSelected(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            // Argument order into the event object matches the parameter order from the chart.
            _DVtChartEvents_AxisSelectedEvent e = new _DVtChartEvents_AxisSelectedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisSelected(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// With six by-reference arguments, each one gets its own copy-back line; a value left out
        /// of the copy-back would not reach the chart.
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
        /// Point events pass series and dataPoint first, then mouseFlags and cancel, and return all
        /// four.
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
        
        /// <summary>
        /// Series events carry three values: series, mouseFlags and cancel.
        /// </summary>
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
        /// Activation methods reuse the selection pattern exactly; only the event type and the
        /// RaiseOn target differ.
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
        
        /// <summary>
        /// Same four arguments as AxisSelected, routed to RaiseOnAxisActivated.
        /// </summary>
        public virtual void AxisActivated(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
        {
            _DVtChartEvents_AxisActivatedEvent e = new _DVtChartEvents_AxisActivatedEvent(axisId,axisIndex,mouseFlags,cancel);
            
            parent.RaiseOnAxisActivated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            mouseFlags = e.mouseFlags;
            cancel = e.cancel;
        }
        
        /// <summary>
        /// Same six arguments as AxisLabelSelected, each copied back after
        /// RaiseOnAxisLabelActivated returns.
        /// </summary>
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
        
        /// <summary>
        /// Returns series, dataPoint, mouseFlags and cancel after handlers on PointActivated run.
        /// </summary>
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
        
        /// <summary>
        /// Returns series, mouseFlags and cancel after handlers on SeriesActivated run.
        /// </summary>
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
        /// No arguments from the chart; a new System.EventArgs is created for each call and
        /// forwarded to ClickEvent.
        /// </summary>
        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Same as Click but forwarded to DblClick.
        /// </summary>
        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// keyCode is by reference and shift by value, so the event object carries both but only
        /// keyCode is copied back.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DVtChartEvents_KeyDownEvent e = new _DVtChartEvents_KeyDownEvent(keyCode,shift);
            
            parent.RaiseOnKeyDownEvent(parent, e);
            
            // Example: the chart passes keyCode 65; a handler sets e.keyCode to 0; the chart then
            // reads 0 after this call returns.
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// The single argument keyAscii is by reference and goes through the same copy-in, raise,
        /// copy-back sequence.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DVtChartEvents_KeyPressEvent e = new _DVtChartEvents_KeyPressEvent(keyAscii);
            
            parent.RaiseOnKeyPressEvent(parent, e);
            
            // Whatever keyAscii a handler leaves in the event object replaces the chart's value.
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Mirrors KeyDown: shift by value, keyCode copied back after RaiseOnKeyUpEvent.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DVtChartEvents_KeyUpEvent e = new _DVtChartEvents_KeyUpEvent(keyCode,shift);
            
            parent.RaiseOnKeyUpEvent(parent, e);
            
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// All four arguments are by value, so the event object is created inline and nothing is
        /// copied back.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DVtChartEvents_MouseDownEvent(button,shift,x,y));
        }
        
        /// <summary>
        /// Same shape as MouseDown; each move call allocates a new event object.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DVtChartEvents_MouseMoveEvent(button,shift,x,y));
        }
        
        /// <summary>
        /// Same shape as MouseDown, routed to MouseUpEvent.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DVtChartEvents_MouseUpEvent(button,shift,x,y));
        }
        
        /// <summary>
        /// No arguments; forwards an empty System.EventArgs to ApplyChanges.
        /// </summary>
        public virtual void ApplyChanges()
        {
            parent.RaiseOnApplyChanges(parent, new System.EventArgs());
        }
        
        /// <summary>
        /// Update methods drop mouseFlags and cancel and use updateFlags instead, copied back with
        /// the identifying values.
        /// </summary>
        public virtual void AxisUpdated(ref short axisId, ref short axisIndex, ref short updateFlags)
        {
            _DVtChartEvents_AxisUpdatedEvent e = new _DVtChartEvents_AxisUpdatedEvent(axisId,axisIndex,updateFlags);
            
            parent.RaiseOnAxisUpdated(parent, e);
            
            axisId = e.axisId;
            axisIndex = e.axisIndex;
            updateFlags = e.updateFlags;
        }
        
        /// <summary>
        /// Five by-reference values, four identifying the axis label plus updateFlags, each
        /// returned after handlers run.
        /// </summary>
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
        
        /// <summary>
        /// Only updateFlags is passed, so a handler can change nothing else the chart receives.
        /// </summary>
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
        
        /// <summary>
        /// Point updates return series, dataPoint and updateFlags.
        /// </summary>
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
        
        /// <summary>
        /// Series updates return series and updateFlags.
        /// </summary>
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
        
        /// <summary>
        /// Same single-argument shape as ChartUpdated, routed to TitleUpdated.
        /// </summary>
        public virtual void TitleUpdated(ref short updateFlags)
        {
            _DVtChartEvents_TitleUpdatedEvent e = new _DVtChartEvents_TitleUpdatedEvent(updateFlags);
            
            parent.RaiseOnTitleUpdated(parent, e);
            
            updateFlags = e.updateFlags;
        }
        
        /// <summary>
        /// Widest chart call: six by-reference values go into the event object, and all six come
        /// back in the lines after the raise.
        /// </summary>
        public virtual void DataUpdated(ref short row, ref short column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags)
        {
            _DVtChartEvents_DataUpdatedEvent e = new _DVtChartEvents_DataUpdatedEvent(row,column,labelRow,labelColumn,labelSetIndex,updateFlags);
            
            parent.RaiseOnDataUpdated(parent, e);
            
            // Written back in parameter order; each line moves one handler-visible value into the
            // chart's variable.
            row = e.row;
            column = e.column;
            labelRow = e.labelRow;
            labelColumn = e.labelColumn;
            labelSetIndex = e.labelSetIndex;
            updateFlags = e.updateFlags;
        }
        
        /// <summary>
        /// No arguments; the final chart call handled here.
        /// </summary>
        public virtual void DonePainting()
        {
            // Forwards an empty System.EventArgs, so DonePainting handlers only learn that
            // painting finished.
            parent.RaiseOnDonePainting(parent, new System.EventArgs());
        }
    }
}

#pragma warning restore 1591
