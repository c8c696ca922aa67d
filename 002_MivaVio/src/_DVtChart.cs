/*
 * Declares the chart's dispatch interface of 26 methods, each tagged with the DispId that
 * IDispatch calls use to reach it. VtChartClass implements this interface and repeats each DispId
 * on its own extern methods, so the two lists must be kept in step when either is edited. The
 * TypeLibType flags mark the interface as hidden and dispatchable.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// InterfaceIsIDispatch makes this a dispatch-only interface, so calls are bound by DispId and
    /// the member order here does not matter.
    /// </summary>
    [ComImport, Guid("5A721581-5AF0-11CE-8384-0020AF2337F2"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DVtChart
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means the runtime supplies every member's
        /// implementation; no C# runs for these calls.
        /// </summary>
        [DispId(63), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ActivateFormatMenu(int X, int Y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(51)]
        void ActivateSelectionDialog();
        /// <summary>
        /// -552 is the standard OLE dispatch ID for an About box.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65)]
        void CopyDataFromArray(short Top, short Left, short Bottom, short Right, [MarshalAs(UnmanagedType.Struct)] object Array);
        /// <summary>
        /// Shares the short bounds and VARIANT-marshaled Array of CopyDataFromArray; only the
        /// DispId differs, 66 against 65.
        /// </summary>
        [DispId(66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CopyDataToArray(short Top, short Left, short Bottom, short Right, [MarshalAs(UnmanagedType.Struct)] object Array);
        /// <summary>
        /// Bounds come in Top, Left, Bottom, Right order, the same order the data-copy methods use
        /// for their short bounds.
        /// </summary>
        [DispId(67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Draw([ComAliasName("StdType.OLE_HANDLE")] int hDC, short hDCType, int Top, int Left, int Bottom, int Right, bool Layout, bool Stretch);
        [DispId(69), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EditChartData();
        [DispId(50), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EditCopy();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(49)]
        void EditPaste();
        /// <summary>
        /// The two ref shorts receive the results; C# requires them to be assigned before the call.
        /// </summary>
        [DispId(58), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetDLLVersion(ref short major, ref short minor);
        [DispId(64), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetMetafile(short options, [ComAliasName("StdType.OLE_HANDLE")] ref int Handle, ref int Width, ref int Height);
        /// <summary>
        /// index1 through index4 follow part in the same order SelectPart takes them.
        /// </summary>
        [DispId(57), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetSelectedPart(ref short part, ref short index1, ref short index2, ref short index3, ref short index4);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(52)]
        void Layout();
        /// <summary>
        /// A z coordinate is taken as input, but only x and y pixel positions come back, each as a
        /// ref short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(73)]
        void PointToPixel(double xPoint, double yPoint, double zPoint, ref short xPixel, ref short yPixel);
        [DispId(55), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintChart();
        [DispId(54), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PrintSetupDialog();
        /// <summary>
        /// The blob handle is an OLE_HANDLE-tagged int taken by value, while WriteToBlob takes it
        /// by ref to return one.
        /// </summary>
        [DispId(71), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadFromBlob([ComAliasName("StdType.OLE_HANDLE")] int hBlob, short nReservedBytes);
        [DispId(60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReadFromFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// -550 is the standard OLE dispatch ID for Refresh.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-550)]
        void Refresh();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(56)]
        void SelectPart(short part, short index1, short index2, short index3, short index4);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(53)]
        void ToDefaults();
        /// <summary>
        /// Takes int coordinates and writes part and four indexes as ref shorts, the same shape
        /// GetSelectedPart returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(59)]
        void TwipsToChartPart(int xVal, int yVal, ref short part, ref short index1, ref short index2, ref short index3, ref short index4);
        [DispId(68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void UseWizard();
        /// <summary>
        /// phBlob is ref so the written handle reaches the caller; nReservedBytes is by value.
        /// </summary>
        [DispId(72), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WriteToBlob([ComAliasName("StdType.OLE_HANDLE")] ref int phBlob, short nReservedBytes);
        [DispId(62), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WriteToFile([MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Listed after WriteToFile here but before it in VtChartClass; the shared DispId 61 is
        /// what links the two declarations.
        /// </summary>
        [DispId(61), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void WritePictureToFile([MarshalAs(UnmanagedType.BStr)] string FileName, short pictureType, short options);
    }
}
