/*
 * Wraps the chart COM control so managed code can create it, call its methods and subscribe to its
 * events. None of the extern methods has a C# body: the runtime forwards each call to the COM
 * object under the same DispId that _DVtChart declares for it. Several methods return results
 * through ref parameters, and some signatures fit together: GetSelectedPart and TwipsToChartPart
 * write the five shorts that SelectPart takes, WriteToBlob writes a handle of the int type
 * ReadFromBlob accepts, and WriteToFile mirrors ReadFromFile.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComSourceInterfaces takes a null-separated list of event interface names, here only
    /// _DVtChartEvents; together with _DVtChartEvents_Event, this lets the chart's events surface
    /// as .NET events.
    /// </summary>
    [ComImport, Guid("5A721580-5AF0-11CE-8384-0020AF2337F2"), TypeLibType((short) 38), ComSourceInterfaces("MivaVio._DVtChartEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public class VtChartClass : _DVtChart, VtChart, _DVtChartEvents_Event
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(63)]
        public virtual extern void ActivateFormatMenu(int X, int Y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(51)]
        public virtual extern void ActivateSelectionDialog();

        /// <summary>
        /// DispId -552 is the standard OLE dispatch ID for an About box, so containers can find
        /// this member without knowing its name.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// UnmanagedType.Struct sends Array as a VARIANT, so a managed array crosses as a SAFEARRAY
        /// inside it; the four bounds are 16-bit, limiting each to -32768..32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(65)]
        public virtual extern void CopyDataFromArray(short Top, short Left, short Bottom, short Right, [MarshalAs(UnmanagedType.Struct)] object Array);

        /// <summary>
        /// Same short bounds and VARIANT-marshaled Array as CopyDataFromArray; Array is passed by
        /// value here, not by ref.
        /// </summary>
        [DispId(66), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void CopyDataToArray(short Top, short Left, short Bottom, short Right, [MarshalAs(UnmanagedType.Struct)] object Array);

        /// <summary>
        /// hDC carries the device-context handle as a 32-bit int; ComAliasName only records the
        /// type library's OLE_HANDLE name and does not change marshaling. The bounds are ints here,
        /// unlike the short bounds of the data-copy methods.
        /// </summary>
        [DispId(67), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Draw([ComAliasName("StdType.OLE_HANDLE")] int hDC, short hDCType, int Top, int Left, int Bottom, int Right, bool Layout, bool Stretch);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(69)]
        public virtual extern void EditChartData();

        [DispId(50), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EditCopy();

        [DispId(49), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EditPaste();

        /// <summary>
        /// Both arguments are ref, so the caller must assign them before the call and reads the
        /// values written back afterward.
        /// </summary>
        [DispId(58), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetDLLVersion(ref short major, ref short minor);

        /// <summary>
        /// Handle, Width and Height are ref outputs; Handle is again a 32-bit int tagged
        /// OLE_HANDLE.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(64)]
        public virtual extern void GetMetafile(short options, [ComAliasName("StdType.OLE_HANDLE")] ref int Handle, ref int Width, ref int Height);

        /// <summary>
        /// The five ref shorts have the same order and types as SelectPart's arguments, so values
        /// read here can be passed straight to it.
        /// </summary>
        [DispId(57), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void GetSelectedPart(ref short part, ref short index1, ref short index2, ref short index3, ref short index4);

        [DispId(52), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Layout();

        /// <summary>
        /// Takes a point as three doubles and writes the pixel position into two ref shorts, so
        /// results are limited to -32768..32767.
        /// </summary>
        [DispId(73), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PointToPixel(double xPoint, double yPoint, double zPoint, ref short xPixel, ref short yPixel);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(55)]
        public virtual extern void PrintChart();

        [DispId(54), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PrintSetupDialog();

        /// <summary>
        /// hBlob is taken by value; WriteToBlob yields a handle of the same int type through its
        /// ref parameter.
        /// </summary>
        [DispId(71), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ReadFromBlob([ComAliasName("StdType.OLE_HANDLE")] int hBlob, short nReservedBytes);

        [DispId(60), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void ReadFromFile([MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// DispId -550 is the standard OLE dispatch ID for Refresh.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-550)]
        public virtual extern void Refresh();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(56)]
        public virtual extern void SelectPart(short part, short index1, short index2, short index3, short index4);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(53)]
        public virtual extern void ToDefaults();

        /// <summary>
        /// Takes two int coordinates and writes part and four indexes as ref shorts, in the order
        /// SelectPart expects.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(59)]
        public virtual extern void TwipsToChartPart(int xVal, int yVal, ref short part, ref short index1, ref short index2, ref short index3, ref short index4);

        [DispId(68), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UseWizard();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(61)]
        public virtual extern void WritePictureToFile([MarshalAs(UnmanagedType.BStr)] string FileName, short pictureType, short options);

        /// <summary>
        /// phBlob is ref so the COM object can write the handle back; nReservedBytes has the same
        /// short type as in ReadFromBlob.
        /// </summary>
        [DispId(72), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void WriteToBlob([ComAliasName("StdType.OLE_HANDLE")] ref int phBlob, short nReservedBytes);

        [DispId(62), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void WriteToFile([MarshalAs(UnmanagedType.BStr)] string FileName);
    }
}
