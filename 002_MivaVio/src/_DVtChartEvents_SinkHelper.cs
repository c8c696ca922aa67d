using System.Runtime.InteropServices;

namespace MivaVio
{
	/// <summary>
	/// Implements the chart's event interface by forwarding every notification to the matching
	/// public delegate field. An event whose field is null is dropped without error, so the host
	/// only attaches the handlers it needs. FHidden keeps the class out of type library browsers.
	/// ClassInterfaceType.None stops COM from generating a class interface, so COM callers see only
	/// _DVtChartEvents.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DVtChartEvents_SinkHelper : _DVtChartEvents
	{
		/// <summary>
		/// Each field is assigned directly rather than through an event. Plain assignment replaces
		/// any handler already there, while += combines handlers so they all run in subscription
		/// order.
		/// </summary>
		public _DVtChartEvents_ChartSelectedEventHandler m_ChartSelectedDelegate;
		public _DVtChartEvents_TitleSelectedEventHandler m_TitleSelectedDelegate;
		public _DVtChartEvents_FootnoteSelectedEventHandler m_FootnoteSelectedDelegate;
		public _DVtChartEvents_LegendSelectedEventHandler m_LegendSelectedDelegate;
		public _DVtChartEvents_PlotSelectedEventHandler m_PlotSelectedDelegate;
		public _DVtChartEvents_AxisSelectedEventHandler m_AxisSelectedDelegate;
		public _DVtChartEvents_AxisLabelSelectedEventHandler m_AxisLabelSelectedDelegate;
		public _DVtChartEvents_AxisTitleSelectedEventHandler m_AxisTitleSelectedDelegate;
		public _DVtChartEvents_PointSelectedEventHandler m_PointSelectedDelegate;
		public _DVtChartEvents_PointLabelSelectedEventHandler m_PointLabelSelectedDelegate;
		public _DVtChartEvents_SeriesSelectedEventHandler m_SeriesSelectedDelegate;
		public _DVtChartEvents_SeriesLabelSelectedEventHandler m_SeriesLabelSelectedDelegate;
		public _DVtChartEvents_ChartActivatedEventHandler m_ChartActivatedDelegate;
		public _DVtChartEvents_TitleActivatedEventHandler m_TitleActivatedDelegate;
		public _DVtChartEvents_FootnoteActivatedEventHandler m_FootnoteActivatedDelegate;
		public _DVtChartEvents_LegendActivatedEventHandler m_LegendActivatedDelegate;
		public _DVtChartEvents_PlotActivatedEventHandler m_PlotActivatedDelegate;
		public _DVtChartEvents_AxisActivatedEventHandler m_AxisActivatedDelegate;
		public _DVtChartEvents_AxisLabelActivatedEventHandler m_AxisLabelActivatedDelegate;
		public _DVtChartEvents_AxisTitleActivatedEventHandler m_AxisTitleActivatedDelegate;
		public _DVtChartEvents_PointActivatedEventHandler m_PointActivatedDelegate;
		public _DVtChartEvents_PointLabelActivatedEventHandler m_PointLabelActivatedDelegate;
		public _DVtChartEvents_SeriesActivatedEventHandler m_SeriesActivatedDelegate;
		public _DVtChartEvents_SeriesLabelActivatedEventHandler m_SeriesLabelActivatedDelegate;
		public _DVtChartEvents_ClickEventHandler m_ClickDelegate;
		public _DVtChartEvents_DblClickEventHandler m_DblClickDelegate;
		public _DVtChartEvents_KeyDownEventHandler m_KeyDownDelegate;
		public _DVtChartEvents_KeyPressEventHandler m_KeyPressDelegate;
		public _DVtChartEvents_KeyUpEventHandler m_KeyUpDelegate;
		public _DVtChartEvents_MouseDownEventHandler m_MouseDownDelegate;
		public _DVtChartEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		public _DVtChartEvents_MouseUpEventHandler m_MouseUpDelegate;
		public _DVtChartEvents_ApplyChangesEventHandler m_ApplyChangesDelegate;
		public _DVtChartEvents_AxisUpdatedEventHandler m_AxisUpdatedDelegate;
		public _DVtChartEvents_AxisLabelUpdatedEventHandler m_AxisLabelUpdatedDelegate;
		public _DVtChartEvents_AxisTitleUpdatedEventHandler m_AxisTitleUpdatedDelegate;
		public _DVtChartEvents_ChartUpdatedEventHandler m_ChartUpdatedDelegate;
		public _DVtChartEvents_FootnoteUpdatedEventHandler m_FootnoteUpdatedDelegate;
		public _DVtChartEvents_LegendUpdatedEventHandler m_LegendUpdatedDelegate;
		public _DVtChartEvents_PlotUpdatedEventHandler m_PlotUpdatedDelegate;
		public _DVtChartEvents_PointUpdatedEventHandler m_PointUpdatedDelegate;
		public _DVtChartEvents_PointLabelUpdatedEventHandler m_PointLabelUpdatedDelegate;
		public _DVtChartEvents_SeriesUpdatedEventHandler m_SeriesUpdatedDelegate;
		public _DVtChartEvents_SeriesLabelUpdatedEventHandler m_SeriesLabelUpdatedDelegate;
		public _DVtChartEvents_TitleUpdatedEventHandler m_TitleUpdatedDelegate;
		public _DVtChartEvents_DataUpdatedEventHandler m_DataUpdatedDelegate;
		public _DVtChartEvents_DonePaintingEventHandler m_DonePaintingDelegate;
		/// <summary>
		/// Starts at 0 in the constructor and is not read or changed anywhere else in this class.
		/// </summary>
		public int m_dwCookie;

		//implementation

		public void ChartSelected(ref short a, ref short b)
		{
			// The field is checked before the call because invoking a null delegate throws
			// NullReferenceException. An exception thrown by a handler leaves this method and
			// reaches the caller, which COM interop sees as a failed HRESULT.
			if (m_ChartSelectedDelegate != null)
				m_ChartSelectedDelegate (ref a, ref b);
		}

		public void TitleSelected(ref short a, ref short b)
		{
			if (m_TitleSelectedDelegate != null)
				m_TitleSelectedDelegate (ref a, ref b);
		}

		public void FootnoteSelected(ref short a, ref short b)
		{
			if (m_FootnoteSelectedDelegate != null)
				m_FootnoteSelectedDelegate (ref a, ref b);
		}

		public void LegendSelected(ref short a, ref short b)
		{
			if (m_LegendSelectedDelegate != null)
				m_LegendSelectedDelegate (ref a, ref b);
		}

		public void PlotSelected(ref short a, ref short b)
		{
			if (m_PlotSelectedDelegate != null)
				m_PlotSelectedDelegate (ref a, ref b);
		}

		/// <summary>
		/// The arguments are passed by reference, so a handler's writes to them reach the caller of
		/// this method. With several combined handlers, each later handler sees the values left by
		/// the earlier ones.
		/// </summary>
		public void AxisSelected(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_AxisSelectedDelegate != null)
				m_AxisSelectedDelegate (ref a, ref b, ref c, ref d);
		}

		/// <summary>
		/// Carries six indices. Their order must match the delegate signature exactly, because
		/// swapping two shorts still compiles but delivers wrong values.
		/// </summary>
		public void AxisLabelSelected(ref short a, ref short b, ref short c, ref short d, ref short e, ref short f)
		{
			if (m_AxisLabelSelectedDelegate != null)
				m_AxisLabelSelectedDelegate (ref a, ref b, ref c, ref d, ref e, ref f);
		}

		public void AxisTitleSelected(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_AxisTitleSelectedDelegate != null)
				m_AxisTitleSelectedDelegate (ref a, ref b, ref c, ref d);
		}

		public void PointSelected(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_PointSelectedDelegate != null)
				m_PointSelectedDelegate (ref a, ref b, ref c, ref d);
		}

		public void PointLabelSelected(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_PointLabelSelectedDelegate != null)
				m_PointLabelSelectedDelegate (ref a, ref b, ref c, ref d);
		}

		public void SeriesSelected(ref short a, ref short b, ref short c)
		{
			if (m_SeriesSelectedDelegate != null)
				m_SeriesSelectedDelegate (ref a, ref b, ref c);
		}

		public void SeriesLabelSelected(ref short a, ref short b, ref short c)
		{
			if (m_SeriesLabelSelectedDelegate != null)
				m_SeriesLabelSelectedDelegate (ref a, ref b, ref c);
		}

		public void ChartActivated(ref short a, ref short b)
		{
			if (m_ChartActivatedDelegate != null)
				m_ChartActivatedDelegate (ref a, ref b);
		}

		public void TitleActivated(ref short a, ref short b)
		{
			if (m_TitleActivatedDelegate != null)
				m_TitleActivatedDelegate (ref a, ref b);
		}

		public void FootnoteActivated(ref short a, ref short b)
		{
			if (m_FootnoteActivatedDelegate != null)
				m_FootnoteActivatedDelegate (ref a, ref b);
		}

		public void LegendActivated(ref short a, ref short b)
		{
			if (m_LegendActivatedDelegate != null)
				m_LegendActivatedDelegate (ref a, ref b);
		}

		public void PlotActivated(ref short a, ref short b)
		{
			if (m_PlotActivatedDelegate != null)
				m_PlotActivatedDelegate (ref a, ref b);
		}

		public void AxisActivated(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_AxisActivatedDelegate != null)
				m_AxisActivatedDelegate (ref a, ref b, ref c, ref d);
		}

		public void AxisLabelActivated(ref short a, ref short b, ref short c, ref short d, ref short e, ref short f)
		{
			if (m_AxisLabelActivatedDelegate != null)
				m_AxisLabelActivatedDelegate (ref a, ref b, ref c, ref d, ref e, ref f);
		}

		public void AxisTitleActivated(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_AxisTitleActivatedDelegate != null)
				m_AxisTitleActivatedDelegate (ref a, ref b, ref c, ref d);
		}

		public void PointActivated(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_PointActivatedDelegate != null)
				m_PointActivatedDelegate (ref a, ref b, ref c, ref d);
		}

		public void PointLabelActivated(ref short a, ref short b, ref short c, ref short d)
		{
			if (m_PointLabelActivatedDelegate != null)
				m_PointLabelActivatedDelegate (ref a, ref b, ref c, ref d);
		}

		public void SeriesActivated(ref short a, ref short b, ref short c)
		{
			if (m_SeriesActivatedDelegate != null)
				m_SeriesActivatedDelegate (ref a, ref b, ref c);
		}

		public void SeriesLabelActivated(ref short a, ref short b, ref short c)
		{
			if (m_SeriesLabelActivatedDelegate != null)
				m_SeriesLabelActivatedDelegate (ref a, ref b, ref c);
		}

		/// <summary>
		/// Carries no arguments, so the handler learns only that the event happened.
		/// </summary>
		public void Click()
		{
			if (m_ClickDelegate != null)
				m_ClickDelegate ();
		}

		public void DblClick()
		{
			if (m_DblClickDelegate != null)
				m_DblClickDelegate ();
		}

		/// <summary>
		/// Only the first argument is by reference. A handler can change a but not b, since writes
		/// to b stay local to the call.
		/// </summary>
		public void KeyDown(ref short a, short b)
		{
			if (m_KeyDownDelegate != null)
				m_KeyDownDelegate (ref a, b);
		}

		/// <summary>
		/// The single argument is by reference, so a handler may overwrite it before control
		/// returns to the caller.
		/// </summary>
		public void KeyPress(ref short a)
		{
			if (m_KeyPressDelegate != null)
				m_KeyPressDelegate (ref a);
		}

		public void KeyUp(ref short a, short b)
		{
			if (m_KeyUpDelegate != null)
				m_KeyUpDelegate (ref a, b);
		}

		/// <summary>
		/// All four arguments are passed by value, so nothing a handler does to them returns to the
		/// caller. The first two are short and the last two are int, and the delegate must keep
		/// that split.
		/// </summary>
		public void MouseDown(short a, short b, int c, int d)
		{
			if (m_MouseDownDelegate != null)
				m_MouseDownDelegate (a, b, c, d);
		}

		/// <summary>
		/// Follows the same by-value, short-short-int-int pattern as MouseDown. It can fire many
		/// times in a row, so its handler runs on every call.
		/// </summary>
		public void MouseMove(short a, short b, int c, int d)
		{
			if (m_MouseMoveDelegate != null)
				m_MouseMoveDelegate (a, b, c, d);
		}

		public void MouseUp(short a, short b, int c, int d)
		{
			if (m_MouseUpDelegate != null)
				m_MouseUpDelegate (a, b, c, d);
		}

		/// <summary>
		/// Like Click, this forwards with no arguments.
		/// </summary>
		public void ApplyChanges()
		{
			if (m_ApplyChangesDelegate != null)
				m_ApplyChangesDelegate ();
		}

		public void AxisUpdated(ref short a, ref short b, ref short c)
		{
			if (m_AxisUpdatedDelegate != null)
				m_AxisUpdatedDelegate (ref a, ref b, ref c);
		}

		/// <summary>
		/// Takes five by-reference indices, one fewer than AxisLabelSelected and
		/// AxisLabelActivated. The delegate type has to match this count.
		/// </summary>
		public void AxisLabelUpdated(ref short a, ref short b, ref short c, ref short d, ref short e)
		{
			if (m_AxisLabelUpdatedDelegate != null)
				m_AxisLabelUpdatedDelegate (ref a, ref b, ref c, ref d, ref e);
		}

		public void AxisTitleUpdated(ref short a, ref short b, ref short c)
		{
			if (m_AxisTitleUpdatedDelegate != null)
				m_AxisTitleUpdatedDelegate (ref a, ref b, ref c);
		}

		/// <summary>
		/// The single argument is by reference, the same as the other one-argument Updated events.
		/// </summary>
		public void ChartUpdated(ref short a)
		{
			if (m_ChartUpdatedDelegate != null)
				m_ChartUpdatedDelegate (ref a);
		}

		public void FootnoteUpdated(ref short a)
		{
			if (m_FootnoteUpdatedDelegate != null)
				m_FootnoteUpdatedDelegate (ref a);
		}

		public void LegendUpdated(ref short a)
		{
			if (m_LegendUpdatedDelegate != null)
				m_LegendUpdatedDelegate (ref a);
		}

		public void PlotUpdated(ref short a)
		{
			if (m_PlotUpdatedDelegate != null)
				m_PlotUpdatedDelegate (ref a);
		}

		public void PointUpdated(ref short a, ref short b, ref short c)
		{
			if (m_PointUpdatedDelegate != null)
				m_PointUpdatedDelegate (ref a, ref b, ref c);
		}

		public void PointLabelUpdated(ref short a, ref short b, ref short c)
		{
			if (m_PointLabelUpdatedDelegate != null)
				m_PointLabelUpdatedDelegate (ref a, ref b, ref c);
		}

		public void SeriesUpdated(ref short a, ref short b)
		{
			if (m_SeriesUpdatedDelegate != null)
				m_SeriesUpdatedDelegate (ref a, ref b);
		}

		public void SeriesLabelUpdated(ref short a, ref short b)
		{
			if (m_SeriesLabelUpdatedDelegate != null)
				m_SeriesLabelUpdatedDelegate (ref a, ref b);
		}

		public void TitleUpdated(ref short a)
		{
			if (m_TitleUpdatedDelegate != null)
				m_TitleUpdatedDelegate (ref a);
		}

		/// <summary>
		/// Takes six by-reference arguments. Any change a handler makes is seen by the caller once
		/// the call returns.
		/// </summary>
		public void DataUpdated(ref short a, ref short b, ref short c, ref short d, ref short e, ref short f)
		{
			if (m_DataUpdatedDelegate != null)
				m_DataUpdatedDelegate (ref a, ref b, ref c, ref d, ref e, ref f);
		}

		/// <summary>
		/// Takes no arguments. The handler runs after painting is reported as finished, which makes
		/// it the last hook for work that depends on the drawn chart.
		/// </summary>
		public void DonePainting()
		{
			if (m_DonePaintingDelegate != null)
				m_DonePaintingDelegate ();
		}

		/// <summary>
		/// The constructor is internal, so only code in this assembly can create a sink, and
		/// outside code can only assign its fields.
		/// </summary>
		internal _DVtChartEvents_SinkHelper()
		{
			// Sets the cookie to 0 and leaves every delegate unset, so a new sink ignores all
			// events until handlers are assigned.
			m_dwCookie				= 0;
			m_ChartSelectedDelegate	= null;
			m_TitleSelectedDelegate	= null;
			m_FootnoteSelectedDelegate	= null;
			m_LegendSelectedDelegate	= null;
			m_PlotSelectedDelegate	= null;
			m_AxisSelectedDelegate	= null;
			m_AxisLabelSelectedDelegate	= null;
			m_AxisTitleSelectedDelegate	= null;
			m_PointSelectedDelegate	= null;
			m_PointLabelSelectedDelegate	= null;
			m_SeriesSelectedDelegate	= null;
			m_SeriesLabelSelectedDelegate	= null;
			m_ChartActivatedDelegate	= null;
			m_TitleActivatedDelegate	= null;
			m_FootnoteActivatedDelegate	= null;
			m_LegendActivatedDelegate	= null;
			m_PlotActivatedDelegate	= null;
			m_AxisActivatedDelegate	= null;
			m_AxisLabelActivatedDelegate	= null;
			m_AxisTitleActivatedDelegate	= null;
			m_PointActivatedDelegate	= null;
			m_PointLabelActivatedDelegate	= null;
			m_SeriesActivatedDelegate	= null;
			m_SeriesLabelActivatedDelegate	= null;
			m_ClickDelegate	= null;
			m_DblClickDelegate	= null;
			m_KeyDownDelegate	= null;
			m_KeyPressDelegate	= null;
			m_KeyUpDelegate	= null;
			m_MouseDownDelegate	= null;
			m_MouseMoveDelegate	= null;
			m_MouseUpDelegate	= null;
			m_ApplyChangesDelegate	= null;
			m_AxisUpdatedDelegate	= null;
			m_AxisLabelUpdatedDelegate	= null;
			m_AxisTitleUpdatedDelegate	= null;
			m_ChartUpdatedDelegate	= null;
			m_FootnoteUpdatedDelegate	= null;
			m_LegendUpdatedDelegate	= null;
			m_PlotUpdatedDelegate	= null;
			m_PointUpdatedDelegate	= null;
			m_PointLabelUpdatedDelegate	= null;
			m_SeriesUpdatedDelegate	= null;
			m_SeriesLabelUpdatedDelegate	= null;
			m_TitleUpdatedDelegate	= null;
			m_DataUpdatedDelegate	= null;
			m_DonePaintingDelegate	= null;
		}
	}
}
