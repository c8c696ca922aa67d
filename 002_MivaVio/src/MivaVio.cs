/*
 * Declares how managed code receives events from a COM chart object: a dispatch-only source
 * interface whose members are bound by dispatch id, followed by one delegate per event with the
 * same parameter list. A COM object raising one of these events calls IDispatch::Invoke on a sink
 * with a dispatch id. The DispId on each member of _DVtChartEvents routes that call to the method,
 * so the ids decide which method runs, not the declaration order. Ids 1 to 12 are selection events
 * and 13 to 24 are activation events for the same chart parts in the same order. Ids -600 to -607
 * are input events, 25 is ApplyChanges, 26 to 38 are update notifications and 39 is DonePainting.
 * Most arguments are passed by reference, so whatever a handler leaves in them is written back to
 * the caller, and the delegates are hidden from COM.
 */
namespace MivaVio {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with the Guid makes the runtime treat this as an existing COM interface identified
    /// by that GUID, so the GUID must stay exactly as written for a connection to match.
    /// InterfaceIsIDispatch and FDispatchable make it a pure dispatch interface: every call arrives
    /// through IDispatch::Invoke carrying one of the DispId values below, and the order of the
    /// declarations takes no part in that dispatch. Adding, removing or renumbering a DispId
    /// changes which incoming call reaches which method.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("5A721582-5AF0-11CE-8384-0020AF2337F2")]
    public interface _DVtChartEvents
    {

        /// <summary>
        /// Every member carries the same pair of MethodImpl flags: PreserveSig keeps the signature
        /// exactly as declared, and InternalCall leaves the body to the runtime, since an imported
        /// interface has no managed implementation. A new event should carry the same pair. In this
        /// selection group the last two arguments are MouseFlags and Cancel, both by reference, so
        /// a value a handler assigns to Cancel is written back through the reference.
        /// </summary>
        [DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ChartSelected(ref short MouseFlags, ref short Cancel);
        [DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TitleSelected(ref short MouseFlags, ref short Cancel);
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FootnoteSelected(ref short MouseFlags, ref short Cancel);
        [DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LegendSelected(ref short MouseFlags, ref short Cancel);
        [DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PlotSelected(ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// Axis members identify the axis by the pair AxisId and AxisIndex, placed before the
        /// remaining arguments. The same pair leads every axis member in the selection, activation
        /// and update groups.
        /// </summary>
        [DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisSelected(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// Label members add labelSetIndex and LabelIndex after the axis pair, giving six
        /// arguments. Each is a 16-bit short, so every index passed here lies between -32768 and
        /// 32767.
        /// </summary>
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisLabelSelected(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, ref short Cancel);
        [DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisTitleSelected(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// Point members name a data point by Series and then DataPoint. Dispatch arguments are
        /// matched by position, not by name, so a handler that swapped the two would read the wrong
        /// point.
        /// </summary>
        [DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointSelected(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
        [DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointLabelSelected(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// Series members carry only the Series index, one argument fewer than the point members,
        /// ahead of MouseFlags and Cancel.
        /// </summary>
        [DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesSelected(ref short Series, ref short MouseFlags, ref short Cancel);
        [DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesLabelSelected(ref short Series, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// The activation group repeats the twelve selection members with the same parameter lists
        /// and with ids raised by 12: ChartSelected is 1 and ChartActivated is 13, and
        /// SeriesLabelSelected is 12 and SeriesLabelActivated is 24. Because ids 13 to 24 are
        /// taken, a selection member added at id 13 would collide with ChartActivated.
        /// </summary>
        [DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ChartActivated(ref short MouseFlags, ref short Cancel);
        [DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TitleActivated(ref short MouseFlags, ref short Cancel);
        [DispId(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FootnoteActivated(ref short MouseFlags, ref short Cancel);
        [DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LegendActivated(ref short MouseFlags, ref short Cancel);
        [DispId(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PlotActivated(ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// AxisActivated uses the same four-argument layout as AxisSelected, whose id 6 is twelve
        /// lower than this one.
        /// </summary>
        [DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisActivated(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
        [DispId(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisLabelActivated(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, ref short Cancel);
        [DispId(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisTitleActivated(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// PointActivated pairs with PointSelected by the same offset: 9 + 12 = 21.
        /// </summary>
        [DispId(21)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointActivated(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
        [DispId(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointLabelActivated(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
        [DispId(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesActivated(ref short Series, ref short MouseFlags, ref short Cancel);
        [DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesLabelActivated(ref short Series, ref short MouseFlags, ref short Cancel);
        /// <summary>
        /// Click and the seven members after it use the ids -600 to -607, the standard OLE dispatch
        /// ids for stock control events. A sink must declare them with exactly these values for
        /// those calls to reach these methods. Click and DblClick take no arguments, so nothing in
        /// the call identifies which chart part was hit.
        /// </summary>
        [DispId(-600)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        [DispId(-601)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick();
        /// <summary>
        /// KeyCode is passed by reference while Shift is passed by value. A handler can therefore
        /// replace the key code seen after it returns, but any change it makes to Shift stays
        /// local.
        /// </summary>
        [DispId(-602)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        /// <summary>
        /// KeyPress carries only KeyAscii, by reference, so a new value written to it is passed
        /// back to the caller.
        /// </summary>
        [DispId(-603)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        [DispId(-604)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// The mouse events take every argument by value, so nothing a handler assigns is passed
        /// back. ComAliasName records the type-library alias of X and Y, which names them as pixel
        /// positions. On the managed side they stay plain 32-bit ints, and the attribute adds no
        /// conversion.
        /// </summary>
        [DispId(-605)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        /// <summary>
        /// MouseMove shares MouseDown's signature exactly, so when a call is dispatched the id -606
        /// is what tells the two apart.
        /// </summary>
        [DispId(-606)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);
        /// <summary>
        /// ApplyChanges takes id 25, the first after the activation group, and no arguments. It is
        /// declared after the stock events, which has no effect because dispatch goes by id.
        /// </summary>
        [DispId(25)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ApplyChanges();
        /// <summary>
        /// The update group ends each member with a by-reference updateFlags instead of MouseFlags
        /// and Cancel, so none of these members has a Cancel argument. AxisUpdated repeats the
        /// AxisId and AxisIndex pair used by the earlier axis members.
        /// </summary>
        [DispId(26)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisUpdated(ref short AxisId, ref short AxisIndex, ref short updateFlags);
        /// <summary>
        /// Unlike the activation group, the update ids do not follow the selection order with a
        /// fixed offset. AxisUpdated is 26 while AxisSelected is 6, a difference of 20, but
        /// ChartUpdated is 29 while ChartSelected is 1, a difference of 28. Any mapping between the
        /// groups must therefore go by name, not by subtracting ids.
        /// </summary>
        [DispId(27)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisLabelUpdated(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short updateFlags);
        [DispId(28)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AxisTitleUpdated(ref short AxisId, ref short AxisIndex, ref short updateFlags);
        /// <summary>
        /// The chart, footnote, legend, plot and title updates carry updateFlags alone. These are
        /// the same five parts whose selection and activation members took only MouseFlags and
        /// Cancel.
        /// </summary>
        [DispId(29)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ChartUpdated(ref short updateFlags);
        [DispId(30)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FootnoteUpdated(ref short updateFlags);
        [DispId(31)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LegendUpdated(ref short updateFlags);
        [DispId(32)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PlotUpdated(ref short updateFlags);
        /// <summary>
        /// PointUpdated and PointLabelUpdated take Series and then DataPoint, in the same order as
        /// the point selection members, followed by updateFlags.
        /// </summary>
        [DispId(33)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointUpdated(ref short Series, ref short DataPoint, ref short updateFlags);
        [DispId(34)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PointLabelUpdated(ref short Series, ref short DataPoint, ref short updateFlags);
        [DispId(35)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesUpdated(ref short Series, ref short updateFlags);
        [DispId(36)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SeriesLabelUpdated(ref short Series, ref short updateFlags);
        [DispId(37)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void TitleUpdated(ref short updateFlags);
        /// <summary>
        /// DataUpdated identifies a cell by Row and Column and a label by labelRow, labelColumn and
        /// labelSetIndex, before updateFlags. Each is a short, so a row or column number above
        /// 32767 cannot be expressed here.
        /// </summary>
        [DispId(38)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DataUpdated(ref short Row, ref short Column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags);
        /// <summary>
        /// DonePainting, id 39, is the highest positive id and takes no arguments. A new event
        /// needs an id not already listed, such as 40, to avoid colliding with an existing member.
        /// </summary>
        [DispId(39)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DonePainting();
    }
    
    // Events for delegates
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_ChartSelectedEventHandler(ref short MouseFlags, ref short Cancel);
    
    /// <summary>
    /// Each delegate here repeats the parameter list of the interface member whose name follows the
    /// _DVtChartEvents_ prefix, including every ref modifier, so a method written for the delegate
    /// has the signature of that member. ComVisible(false) keeps these delegate types out of what
    /// the assembly exposes to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_TitleSelectedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_FootnoteSelectedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_LegendSelectedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PlotSelectedEventHandler(ref short MouseFlags, ref short Cancel);
    
    /// <summary>
    /// These delegates keep their ref parameters, so a handler that assigns Cancel changes the
    /// invoker's variable. When several handlers are combined in one multicast delegate, each later
    /// handler sees the value the earlier one left.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisSelectedEventHandler(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
    
    /// <summary>
    /// With six ref short parameters, invoking this delegate needs six assignable variables, and
    /// literals cannot be passed.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisLabelSelectedEventHandler(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisTitleSelectedEventHandler(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointSelectedEventHandler(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointLabelSelectedEventHandler(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesSelectedEventHandler(ref short Series, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesLabelSelectedEventHandler(ref short Series, ref short MouseFlags, ref short Cancel);
    
    /// <summary>
    /// The activation delegates mirror the selection delegates one for one, with identical
    /// signatures. As distinct delegate types, however, they cannot be assigned to each other
    /// without wrapping.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_ChartActivatedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_TitleActivatedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_FootnoteActivatedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_LegendActivatedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PlotActivatedEventHandler(ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisActivatedEventHandler(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisLabelActivatedEventHandler(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisTitleActivatedEventHandler(ref short AxisId, ref short AxisIndex, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointActivatedEventHandler(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointLabelActivatedEventHandler(ref short Series, ref short DataPoint, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesActivatedEventHandler(ref short Series, ref short MouseFlags, ref short Cancel);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesLabelActivatedEventHandler(ref short Series, ref short MouseFlags, ref short Cancel);
    
    /// <summary>
    /// Click and DblClick handlers take no arguments, matching the interface members with ids -600
    /// and -601.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_ClickEventHandler();
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_DblClickEventHandler();

    
    /// <summary>
    /// Shift is by value here, as it is in the interface. Making it ref would break the match with
    /// the KeyDown member.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_KeyPressEventHandler(ref short KeyAscii);
    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    /// The ComAliasName attributes are repeated on the delegate parameters. They describe X and Y
    /// but change nothing about how the int values pass between managed handlers.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("StdType.OLE_XPOS_PIXELS")] int X, [ComAliasName("StdType.OLE_YPOS_PIXELS")] int Y);

    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_ApplyChangesEventHandler();
    
    /// <summary>
    /// From here on the update delegates replace MouseFlags and Cancel with a single ref
    /// updateFlags, following the interface members with ids 26 to 38.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisUpdatedEventHandler(ref short AxisId, ref short AxisIndex, ref short updateFlags);

    
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisLabelUpdatedEventHandler(ref short AxisId, ref short AxisIndex, ref short labelSetIndex, ref short LabelIndex, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_AxisTitleUpdatedEventHandler(ref short AxisId, ref short AxisIndex, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_ChartUpdatedEventHandler(ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_FootnoteUpdatedEventHandler(ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_LegendUpdatedEventHandler(ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PlotUpdatedEventHandler(ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointUpdatedEventHandler(ref short Series, ref short DataPoint, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_PointLabelUpdatedEventHandler(ref short Series, ref short DataPoint, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesUpdatedEventHandler(ref short Series, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_SeriesLabelUpdatedEventHandler(ref short Series, ref short updateFlags);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_TitleUpdatedEventHandler(ref short updateFlags);

    /// <summary>
    /// Invoking this delegate needs six short variables in the order Row, Column, labelRow,
    /// labelColumn, labelSetIndex, updateFlags. All six are short, so swapping Row and labelRow
    /// still compiles, and the order must be checked by hand.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_DataUpdatedEventHandler(ref short Row, ref short Column, ref short labelRow, ref short labelColumn, ref short labelSetIndex, ref short updateFlags);

    /// <summary>
    /// DonePainting takes no arguments, like Click, DblClick and ApplyChanges; these four are the
    /// only argument-free events.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _DVtChartEvents_DonePaintingEventHandler();

}
