namespace AxMivaVio
{
    // Event delegates
    public delegate void _DVtChartEvents_AxisActivatedEventHandler(object sender, _DVtChartEvents_AxisActivatedEvent e);
    /// <summary>
    /// The Activated, Selected and Updated handlers for one chart part, such as axis, axis label or
    /// axis title, are separate delegates, each bound to its own event-argument class, so a method
    /// written for one cannot be attached to another.
    /// </summary>
    public delegate void _DVtChartEvents_AxisLabelActivatedEventHandler(object sender, _DVtChartEvents_AxisLabelActivatedEvent e);
    public delegate void _DVtChartEvents_AxisLabelSelectedEventHandler(object sender, _DVtChartEvents_AxisLabelSelectedEvent e);
    /// <summary>
    /// Updated delegates are declared apart from the Selected and Activated ones, so code that
    /// reacts to a change in a part can be subscribed without handling selection or activation of
    /// that part.
    /// </summary>
    public delegate void _DVtChartEvents_AxisLabelUpdatedEventHandler(object sender, _DVtChartEvents_AxisLabelUpdatedEvent e);
    public delegate void _DVtChartEvents_AxisSelectedEventHandler(object sender, _DVtChartEvents_AxisSelectedEvent e);
    public delegate void _DVtChartEvents_AxisTitleActivatedEventHandler(object sender, _DVtChartEvents_AxisTitleActivatedEvent e);
    public delegate void _DVtChartEvents_AxisTitleSelectedEventHandler(object sender, _DVtChartEvents_AxisTitleSelectedEvent e);
    public delegate void _DVtChartEvents_AxisTitleUpdatedEventHandler(object sender, _DVtChartEvents_AxisTitleUpdatedEvent e);
    public delegate void _DVtChartEvents_AxisUpdatedEventHandler(object sender, _DVtChartEvents_AxisUpdatedEvent e);
    /// <summary>
    /// Chart-level handlers sit beside the per-part ones; what the argument object of each carries
    /// is set by its own event class, not by these declarations.
    /// </summary>
    public delegate void _DVtChartEvents_ChartActivatedEventHandler(object sender, _DVtChartEvents_ChartActivatedEvent e);
    public delegate void _DVtChartEvents_ChartSelectedEventHandler(object sender, _DVtChartEvents_ChartSelectedEvent e);
    public delegate void _DVtChartEvents_ChartUpdatedEventHandler(object sender, _DVtChartEvents_ChartUpdatedEvent e);
    /// <summary>
    /// DataUpdated has no Selected or Activated partner among these delegates, unlike the visual
    /// chart parts.
    /// </summary>
    public delegate void _DVtChartEvents_DataUpdatedEventHandler(object sender, _DVtChartEvents_DataUpdatedEvent e);
    public delegate void _DVtChartEvents_FootnoteActivatedEventHandler(object sender, _DVtChartEvents_FootnoteActivatedEvent e);
    public delegate void _DVtChartEvents_FootnoteSelectedEventHandler(object sender, _DVtChartEvents_FootnoteSelectedEvent e);
    public delegate void _DVtChartEvents_FootnoteUpdatedEventHandler(object sender, _DVtChartEvents_FootnoteUpdatedEvent e);
    /// <summary>
    /// KeyPress is declared apart from KeyDown and KeyUp, each with its own argument class, so key
    /// handling code has to be written against the type of the event it subscribes to.
    /// </summary>
    public delegate void _DVtChartEvents_KeyDownEventHandler(object sender, _DVtChartEvents_KeyDownEvent e);
    public delegate void _DVtChartEvents_KeyPressEventHandler(object sender, _DVtChartEvents_KeyPressEvent e);
    public delegate void _DVtChartEvents_KeyUpEventHandler(object sender, _DVtChartEvents_KeyUpEvent e);
    public delegate void _DVtChartEvents_LegendActivatedEventHandler(object sender, _DVtChartEvents_LegendActivatedEvent e);
    public delegate void _DVtChartEvents_LegendSelectedEventHandler(object sender, _DVtChartEvents_LegendSelectedEvent e);
    public delegate void _DVtChartEvents_LegendUpdatedEventHandler(object sender, _DVtChartEvents_LegendUpdatedEvent e);
    /// <summary>
    /// Mouse handlers cover only down, move and up; none of these delegates is for click or
    /// double-click.
    /// </summary>
    public delegate void _DVtChartEvents_MouseDownEventHandler(object sender, _DVtChartEvents_MouseDownEvent e);
    public delegate void _DVtChartEvents_MouseMoveEventHandler(object sender, _DVtChartEvents_MouseMoveEvent e);
    public delegate void _DVtChartEvents_MouseUpEventHandler(object sender, _DVtChartEvents_MouseUpEvent e);
    public delegate void _DVtChartEvents_PlotActivatedEventHandler(object sender, _DVtChartEvents_PlotActivatedEvent e);
    public delegate void _DVtChartEvents_PlotSelectedEventHandler(object sender, _DVtChartEvents_PlotSelectedEvent e);
    public delegate void _DVtChartEvents_PlotUpdatedEventHandler(object sender, _DVtChartEvents_PlotUpdatedEvent e);
    public delegate void _DVtChartEvents_PointActivatedEventHandler(object sender, _DVtChartEvents_PointActivatedEvent e);
    /// <summary>
    /// Point labels and series labels each get their own triple of handlers, separate from the
    /// handlers for the point or series they belong to.
    /// </summary>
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
}
