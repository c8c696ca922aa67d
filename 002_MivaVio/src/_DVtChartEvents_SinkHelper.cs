/*
 * Receives chart event calls through the _DVtChartEvents interface and hands each one to a
 * matching delegate held in a public field. Every interface method checks its own field and, when
 * it is non-null, calls it with the same arguments in the same order; when it is null the call
 * does nothing and any by-reference arguments come back unchanged. Code that holds a sink turns on
 * handling for an event by assigning a delegate to the matching m_...Delegate field. The
 * constructor starts every delegate field at null and the cookie at zero. Arguments passed by
 * reference carry a handler's writes back to whoever raised the event, while by-value arguments,
 * such as those of the mouse events, cannot.
 */
using System.Runtime.InteropServices;

namespace MivaVio
{
	/// <summary>
	/// FHidden marks the type as hidden in its type library, and ClassInterfaceType.None stops COM
	/// interop from generating a class interface, so COM clients see this class only through the
	/// interfaces it implements.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DVtChartEvents_SinkHelper : _DVtChartEvents
	{
		/// <summary>
		/// Each field backs exactly one interface method below. Assigning with = replaces any
		/// earlier handler, while += builds a multicast delegate whose members run in order. With
		/// ref parameters, each member of a multicast delegate sees the values written by the one
		/// before it, and the caller gets the last member's writes.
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
		/// The constructor sets this to zero, and no method of this class reads or changes it
		/// afterwards.
		/// </summary>
		public int m_dwCookie;

		//implementation

		public void ChartSelected(ref short mouseFlags, ref short cancel)
		{
			// The handler gets the caller's own variables. If the event is raised with cancel at 0
			// and the handler sets it to 1, the raiser reads 1 once this method returns. If the
			// field is null, cancel stays 0.
			if (m_ChartSelectedDelegate != null)
				m_ChartSelectedDelegate (ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// If the handler throws, the exception leaves this method and reaches the raiser. With a
		/// multicast delegate, the members after the one that threw do not run.
		/// </summary>
		public void TitleSelected(ref short mouseFlags, ref short cancel)
		{
			if (m_TitleSelectedDelegate != null)
				m_TitleSelectedDelegate (ref mouseFlags, ref cancel);
		}

		public void FootnoteSelected(ref short mouseFlags, ref short cancel)
		{
			if (m_FootnoteSelectedDelegate != null)
				m_FootnoteSelectedDelegate (ref mouseFlags, ref cancel);
		}

		public void LegendSelected(ref short mouseFlags, ref short cancel)
		{
			if (m_LegendSelectedDelegate != null)
				m_LegendSelectedDelegate (ref mouseFlags, ref cancel);
		}

		public void PlotSelected(ref short mouseFlags, ref short cancel)
		{
			if (m_PlotSelectedDelegate != null)
				m_PlotSelectedDelegate (ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// The four arguments go through in the order axisId, axisIndex, mouseFlags, cancel, so the
		/// delegate type's parameter list must match that order for the values to line up.
		/// </summary>
		public void AxisSelected(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisSelectedDelegate != null)
				m_AxisSelectedDelegate (ref axisId, ref axisIndex, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// This is the widest of the Selected methods, with six by-reference values. A handler can
		/// rewrite any of them, including the index values, and the raiser sees every write.
		/// </summary>
		public void AxisLabelSelected(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisLabelSelectedDelegate != null)
				m_AxisLabelSelectedDelegate (ref axisId, ref axisIndex, ref labelSetIndex, ref labelIndex, ref mouseFlags, ref cancel);
		}

		public void AxisTitleSelected(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisTitleSelectedDelegate != null)
				m_AxisTitleSelectedDelegate (ref axisId, ref axisIndex, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// series and dataPoint are by reference here just like the flags, so a handler that
		/// changes them, for example from 2 to 3, changes the raiser's variables too.
		/// </summary>
		public void PointSelected(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
		{
			if (m_PointSelectedDelegate != null)
				m_PointSelectedDelegate (ref series, ref dataPoint, ref mouseFlags, ref cancel);
		}

		public void PointLabelSelected(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
		{
			if (m_PointLabelSelectedDelegate != null)
				m_PointLabelSelectedDelegate (ref series, ref dataPoint, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// This takes one fewer index than PointSelected; only series identifies the target.
		/// </summary>
		public void SeriesSelected(ref short series, ref short mouseFlags, ref short cancel)
		{
			if (m_SeriesSelectedDelegate != null)
				m_SeriesSelectedDelegate (ref series, ref mouseFlags, ref cancel);
		}

		public void SeriesLabelSelected(ref short series, ref short mouseFlags, ref short cancel)
		{
			if (m_SeriesLabelSelectedDelegate != null)
				m_SeriesLabelSelectedDelegate (ref series, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// The Activated methods repeat the Selected methods' parameter shapes one for one but use
		/// separate fields. A handler assigned only to m_ChartSelectedDelegate does not run for
		/// this event.
		/// </summary>
		public void ChartActivated(ref short mouseFlags, ref short cancel)
		{
			if (m_ChartActivatedDelegate != null)
				m_ChartActivatedDelegate (ref mouseFlags, ref cancel);
		}

		public void TitleActivated(ref short mouseFlags, ref short cancel)
		{
			if (m_TitleActivatedDelegate != null)
				m_TitleActivatedDelegate (ref mouseFlags, ref cancel);
		}

		public void FootnoteActivated(ref short mouseFlags, ref short cancel)
		{
			if (m_FootnoteActivatedDelegate != null)
				m_FootnoteActivatedDelegate (ref mouseFlags, ref cancel);
		}

		public void LegendActivated(ref short mouseFlags, ref short cancel)
		{
			if (m_LegendActivatedDelegate != null)
				m_LegendActivatedDelegate (ref mouseFlags, ref cancel);
		}

		public void PlotActivated(ref short mouseFlags, ref short cancel)
		{
			if (m_PlotActivatedDelegate != null)
				m_PlotActivatedDelegate (ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// This has the same four-argument shape as AxisSelected, forwarded unchanged to its own
		/// field.
		/// </summary>
		public void AxisActivated(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisActivatedDelegate != null)
				m_AxisActivatedDelegate (ref axisId, ref axisIndex, ref mouseFlags, ref cancel);
		}

		public void AxisLabelActivated(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisLabelActivatedDelegate != null)
				m_AxisLabelActivatedDelegate (ref axisId, ref axisIndex, ref labelSetIndex, ref labelIndex, ref mouseFlags, ref cancel);
		}

		public void AxisTitleActivated(ref short axisId, ref short axisIndex, ref short mouseFlags, ref short cancel)
		{
			if (m_AxisTitleActivatedDelegate != null)
				m_AxisTitleActivatedDelegate (ref axisId, ref axisIndex, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// series and dataPoint are by reference, as in PointSelected.
		/// </summary>
		public void PointActivated(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
		{
			if (m_PointActivatedDelegate != null)
				m_PointActivatedDelegate (ref series, ref dataPoint, ref mouseFlags, ref cancel);
		}

		public void PointLabelActivated(ref short series, ref short dataPoint, ref short mouseFlags, ref short cancel)
		{
			if (m_PointLabelActivatedDelegate != null)
				m_PointLabelActivatedDelegate (ref series, ref dataPoint, ref mouseFlags, ref cancel);
		}

		public void SeriesActivated(ref short series, ref short mouseFlags, ref short cancel)
		{
			if (m_SeriesActivatedDelegate != null)
				m_SeriesActivatedDelegate (ref series, ref mouseFlags, ref cancel);
		}

		public void SeriesLabelActivated(ref short series, ref short mouseFlags, ref short cancel)
		{
			if (m_SeriesLabelActivatedDelegate != null)
				m_SeriesLabelActivatedDelegate (ref series, ref mouseFlags, ref cancel);
		}

		/// <summary>
		/// Click takes no arguments, so nothing can flow back to the raiser except an exception
		/// thrown by the handler.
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
		/// Only the first argument is by reference. A handler can change keyCode but not shift, since
		/// writes to shift stay local to the call.
		/// </summary>
		public void KeyDown(ref short keyCode, short shift)
		{
			if (m_KeyDownDelegate != null)
				m_KeyDownDelegate (ref keyCode, shift);
		}

		/// <summary>
		/// keyAscii is the only argument and it is by reference. If a handler sets it from 65 to 0,
		/// the raiser reads 0 after the call.
		/// </summary>
		public void KeyPress(ref short keyAscii)
		{
			if (m_KeyPressDelegate != null)
				m_KeyPressDelegate (ref keyAscii);
		}

		/// <summary>
		/// This has the same shape as KeyDown: keyCode can be changed by a handler and the change
		/// reaches the raiser, but writes to shift stay inside the handler.
		/// </summary>
		public void KeyUp(ref short keyCode, short shift)
		{
			if (m_KeyUpDelegate != null)
				m_KeyUpDelegate (ref keyCode, shift);
		}

		/// <summary>
		/// All four mouse arguments are by value. A handler gets copies, so changing x from 10 to
		/// 20 inside it leaves the raiser's x at 10.
		/// </summary>
		public void MouseDown(short button, short shift, int x, int y)
		{
			if (m_MouseDownDelegate != null)
				m_MouseDownDelegate (button, shift, x, y);
		}

		/// <summary>
		/// The arguments are by value, as in MouseDown. When no handler is assigned, each call
		/// costs only the null check.
		/// </summary>
		public void MouseMove(short button, short shift, int x, int y)
		{
			if (m_MouseMoveDelegate != null)
				m_MouseMoveDelegate (button, shift, x, y);
		}

		/// <summary>
		/// This mirrors MouseDown and MouseMove exactly, with its own field.
		/// </summary>
		public void MouseUp(short button, short shift, int x, int y)
		{
			if (m_MouseUpDelegate != null)
				m_MouseUpDelegate (button, shift, x, y);
		}

		/// <summary>
		/// ApplyChanges takes no arguments; the handler gets no data from the call.
		/// </summary>
		public void ApplyChanges()
		{
			if (m_ApplyChangesDelegate != null)
				m_ApplyChangesDelegate ();
		}

		/// <summary>
		/// updateFlags is by reference alongside the axis identifiers, so a handler can rewrite the
		/// flags and the raiser sees the new value.
		/// </summary>
		public void AxisUpdated(ref short axisId, ref short axisIndex, ref short updateFlags)
		{
			if (m_AxisUpdatedDelegate != null)
				m_AxisUpdatedDelegate (ref axisId, ref axisIndex, ref updateFlags);
		}

		/// <summary>
		/// The five arguments keep the same order as in AxisLabelSelected, minus mouseFlags and
		/// cancel, with updateFlags last.
		/// </summary>
		public void AxisLabelUpdated(ref short axisId, ref short axisIndex, ref short labelSetIndex, ref short labelIndex, ref short updateFlags)
		{
			if (m_AxisLabelUpdatedDelegate != null)
				m_AxisLabelUpdatedDelegate (ref axisId, ref axisIndex, ref labelSetIndex, ref labelIndex, ref updateFlags);
		}

		public void AxisTitleUpdated(ref short axisId, ref short axisIndex, ref short updateFlags)
		{
			if (m_AxisTitleUpdatedDelegate != null)
				m_AxisTitleUpdatedDelegate (ref axisId, ref axisIndex, ref updateFlags);
		}

		/// <summary>
		/// The single-flag Updated methods, which are Chart, Footnote, Legend, Plot and Title, all
		/// forward one ref short to their own field.
		/// </summary>
		public void ChartUpdated(ref short updateFlags)
		{
			if (m_ChartUpdatedDelegate != null)
				m_ChartUpdatedDelegate (ref updateFlags);
		}

		public void FootnoteUpdated(ref short updateFlags)
		{
			if (m_FootnoteUpdatedDelegate != null)
				m_FootnoteUpdatedDelegate (ref updateFlags);
		}

		public void LegendUpdated(ref short updateFlags)
		{
			if (m_LegendUpdatedDelegate != null)
				m_LegendUpdatedDelegate (ref updateFlags);
		}

		public void PlotUpdated(ref short updateFlags)
		{
			if (m_PlotUpdatedDelegate != null)
				m_PlotUpdatedDelegate (ref updateFlags);
		}

		/// <summary>
		/// series and dataPoint come first, then updateFlags, all by reference.
		/// </summary>
		public void PointUpdated(ref short series, ref short dataPoint, ref short updateFlags)
		{
			if (m_PointUpdatedDelegate != null)
				m_PointUpdatedDelegate (ref series, ref dataPoint, ref updateFlags);
		}

		public void PointLabelUpdated(ref short series, ref short dataPoint, ref short updateFlags)
		{
			if (m_PointLabelUpdatedDelegate != null)
				m_PointLabelUpdatedDelegate (ref series, ref dataPoint, ref updateFlags);
		}

		/// <summary>
		/// Only series identifies the target here, matching SeriesSelected.
		/// </summary>
		public void SeriesUpdated(ref short series, ref short updateFlags)
		{
			if (m_SeriesUpdatedDelegate != null)
				m_SeriesUpdatedDelegate (ref series, ref updateFlags);
		}

		public void SeriesLabelUpdated(ref short series, ref short updateFlags)
		{
			if (m_SeriesLabelUpdatedDelegate != null)
				m_SeriesLabelUpdatedDelegate (ref series, ref updateFlags);
		}

		public void TitleUpdated(ref short updateFlags)
		{
			if (m_TitleUpdatedDelegate != null)
				m_TitleUpdatedDelegate (ref updateFlags);
		}

		/// <summary>
		/// This is the widest Updated method, with six by-reference values: row and column, the
		/// label row and label column, labelSetIndex, then updateFlags. All six are forwarded in
		/// that order.
		/// </summary>
		public void DataUpdated(ref short row, ref short column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags)
		{
			if (m_DataUpdatedDelegate != null)
				m_DataUpdatedDelegate (ref row, ref column, ref labelRow, ref labelColumn, ref labelSetIndex, ref updateFlags);
		}

		/// <summary>
		/// DonePainting takes no arguments, like Click, DblClick and ApplyChanges.
		/// </summary>
		public void DonePainting()
		{
			if (m_DonePaintingDelegate != null)
				m_DonePaintingDelegate ();
		}

		/// <summary>
		/// Being internal, this constructor can be called only from code in the same assembly,
		/// though once a sink exists any code can set its public fields.
		/// </summary>
		internal _DVtChartEvents_SinkHelper()
		{
			// The cookie starts at zero before any other code has a chance to set it.
			m_dwCookie				= 0;
			// With every delegate null, each interface method is a no-op until a handler is
			// assigned. Calls made before then leave their by-reference arguments untouched.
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
