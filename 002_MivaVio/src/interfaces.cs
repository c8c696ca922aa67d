/*
 * Declares the COM interfaces through which managed code drives the chart component, in two
 * layers. The IVc interfaces are dispatch-only and carry the DispId-numbered methods. Each
 * plain-named interface except VtChart reuses one IVc interface's Guid, adds nothing, and names a
 * creatable class via CoClass, so new DataGrid() creates DataGridClass and returns it typed as
 * DataGrid. A call then goes from the plain interface, through the IVc method's DispId, to
 * IDispatch::Invoke on the component. VtChart has its own Guid and also inherits an event
 * interface that declares no events.
 */
namespace MivaVio {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dispatch-only interface (InterfaceIsIDispatch): calls go through IDispatch by DispId, so each
    /// DispId must match the component and the method order in this file does not matter.
    /// </summary>
    [ComImport()]
    [Guid("5A693220-CFEF-11CE-8410-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcAttributes {
        
        /// <summary>
        /// The name is the get_ prefix plus _Item. DispId 0 makes it the default value, so
        /// late-bound callers can reach it without naming it.
        /// </summary>
        [DispId(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item(short Index);
        
        /// <summary>
        /// Add and Remove leave DispId 1 unused. Their numbers must stay equal to those on
        /// AttributesClass, because both declarations dispatch to the same component member.
        /// </summary>
        [DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Add(double Value);
        
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove(short Index);
    }
    
    /// <summary>
    /// FHidden keeps these IVc interfaces out of type library browsers, while FDispatchable marks
    /// them as callable through IDispatch.
    /// </summary>
    [ComImport()]
    [Guid("9BA79C60-7403-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcColor {
        
        /// <summary>
        /// The three channels travel as shorts in one call; 255 fits easily, since short reaches
        /// 32767.
        /// </summary>
        [DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(short Red, short Green, short Blue);
    }
    
    [ComImport()]
    [Guid("EBF97E20-731F-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcCoor {
        
        /// <summary>
        /// Set at DispId 3 takes two floats, while IVcCoor3 uses DispId 4 for its three-float Set,
        /// so neither number can stand in for the other.
        /// </summary>
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float X, float Y);
    }
    
    [ComImport()]
    [Guid("177BF2A0-7350-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcCoor3 {
        
        /// <summary>
        /// The third float, Z, follows X and Y. Argument order is fixed by this signature.
        /// </summary>
        [DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float X, float Y, float Z);
    }
    
    /// <summary>
    /// DispIds 22 to 24 are listed before 16 to 20, and 21 is not declared. When adding a member,
    /// check its number against the whole list rather than taking the next one after a neighbour.
    /// </summary>
    [ComImport()]
    [Guid("6CB603A0-8F70-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcDataGrid {
        
        [DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteColumns(short Column, short Count);
        
        [DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertColumns(short Column, short Count);
        
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteColumnLabels(short LabelIndex, short Count);
        
        [DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertColumnLabels(short LabelIndex, short Count);
        
        [DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteRows(short Row, short Count);
        
        [DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertRows(short Row, short Count);
        
        [DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteRowLabels(short LabelIndex, short Count);
        
        [DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertRowLabels(short LabelIndex, short Count);
        
        [DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RandomDataFill();
        
        /// <summary>
        /// Arguments map to RowLabelCount, ColumnLabelCount, DataRowCount and DataColumnCount in
        /// that order, so SetSize(1, 1, 3, 4) passes 1, 1, 3 and 4 to them respectively.
        /// </summary>
        [DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSize(short RowLabelCount, short ColumnLabelCount, short DataRowCount, short DataColumnCount);
        
        [DispId(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InitializeLabels();
        
        [DispId(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CompositeColumnLabel(short Column);
        
        [DispId(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CompositeRowLabel(short Row);
        
        [DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RowLabel(short Row, short LabelIndex);
        
        /// <summary>
        /// This is the put half of the property read by get_RowLabel. Changing only one of their
        /// DispIds would split them into two unrelated dispatch members.
        /// </summary>
        [DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void set_RowLabel(short Row, short LabelIndex, [MarshalAs(UnmanagedType.BStr)] string RowLabel);
        
        [DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RandomFillColumns(short Column, short Count);
        
        [DispId(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RandomFillRows(short Row, short Count);
        
        [DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MoveData(short Top, short Left, short Bottom, short Right, short OverOffset, short DownOffset);
        
        /// <summary>
        /// The two ref parameters are marshaled in both directions: the variables' values are sent
        /// with the call, and the variables hold the returned values afterwards.
        /// </summary>
        [DispId(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetData(short Row, short Column, ref double DataPoint, ref short nullFlag);
        
        /// <summary>
        /// Same Row, Column, DataPoint, nullFlag order as GetData, but by value, so values read by
        /// GetData can be passed straight back.
        /// </summary>
        [DispId(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetData(short Row, short Column, double DataPoint, short nullFlag);
    }
    
    [ComImport()]
    [Guid("2F6DD6A4-95E5-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcDataPoint {
        
        /// <summary>
        /// ResetCustom and Select take no arguments and return nothing; DispIds 7 and 8 are what
        /// bind them.
        /// </summary>
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ResetCustom();
        
        [DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select();
    }
    
    [ComImport()]
    [Guid("2F6DD6A2-95E5-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcDataPointLabel {
        
        /// <summary>
        /// Same argument-less pattern as IVcDataPoint, at DispIds 13 and 14.
        /// </summary>
        [DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ResetCustomLabel();
        
        [DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select();
    }
    
    /// <summary>
    /// Declares a single member, the hidden default getter, so elements are reached through
    /// get__Item with a short index.
    /// </summary>
    [ComImport()]
    [Guid("C20E5260-B06F-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcDataPoints {
        
        [DispId(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item(short DataPoint);
    }
    
    [ComImport()]
    [Guid("508D02E2-90FC-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcDoughnut {
        
        /// <summary>
        /// InteriorRatio is a float and Sides a short, passed together in one Set call.
        /// </summary>
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float InteriorRatio, short Sides);
    }
    
    [ComImport()]
    [Guid("4F053F00-8396-11CE-BECC-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcFootnote {
        
        /// <summary>
        /// Select at DispId 7 is the single member declared here.
        /// </summary>
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select();
    }
    
    [ComImport()]
    [Guid("CFA0AC00-8B6E-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcPrintInformation {
        
        /// <summary>
        /// The copy count is a short, so counts above 32767 cannot be expressed without wrapping.
        /// </summary>
        [DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PrintCopies(short NumberCopies);
    }
    
    [ComImport()]
    [Guid("0AA0FE20-912A-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcSeries {
        
        /// <summary>
        /// Select is at DispId 16 and the getter at 18; 17 is not declared in this interface.
        /// </summary>
        [DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select();
        
        /// <summary>
        /// A getter with a short argument and a short result. A ChartTypeConstants member needs a
        /// cast, e.g. (short)ChartTypeConstants.VtChChartType2dLine sends 3, and the result comes
        /// back as a plain short with no enum type.
        /// </summary>
        [DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        short get_TypeByChartType(short ChartType);
    }
    
    [ComImport()]
    [Guid("C82141A0-7571-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcTitle {
        
        /// <summary>
        /// Select at DispId 7 mirrors the Select on IVcFootnote, but the two are separate
        /// interfaces with separate Guids.
        /// </summary>
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Select();
    }
    
    [ComImport()]
    [Guid("21645F62-90F0-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcView3d {
        
        /// <summary>
        /// Rotation and Elevation are floats sent together in one Set call at DispId 4.
        /// </summary>
        [DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float Rotation, float Elevation);
    }
    
    [ComImport()]
    [Guid("508D02E6-90FC-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IVcWeighting {
        
        /// <summary>
        /// Basis and Style are plain shorts rather than enum types, so the compiler accepts any
        /// 16-bit value for either.
        /// </summary>
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(short Basis, short Style);
    }
    
    /// <summary>
    /// Shares IVcAttributes' Guid and adds no members. CoClass makes new Attributes() create
    /// AttributesClass, and a cast between Attributes and IVcAttributes queries COM for the same
    /// interface id.
    /// </summary>
    [ComImport()]
    [Guid("5A693220-CFEF-11CE-8410-00AA0042CB33")]
    [CoClass(typeof(AttributesClass))]
    public interface Attributes : IVcAttributes {
    }
    
    [ComImport()]
    [Guid("EBF97E20-731F-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(CoorClass))]
    public interface Coor : IVcCoor {
    }
    
    /// <summary>
    /// Same pattern: the Guid of IVcCoor3, with new Coor3() creating Coor3Class.
    /// </summary>
    [ComImport()]
    [Guid("177BF2A0-7350-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(Coor3Class))]
    public interface Coor3 : IVcCoor3 {
    }
    
    /// <summary>
    /// new DataGrid() yields a DataGridClass instance typed as this interface, whose members all
    /// come from IVcDataGrid.
    /// </summary>
    [ComImport()]
    [Guid("6CB603A0-8F70-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(DataGridClass))]
    public interface DataGrid : IVcDataGrid {
    }
    
    [ComImport()]
    [Guid("2F6DD6A4-95E5-11CE-86B3-444553540000")]
    [CoClass(typeof(DataPointClass))]
    public interface DataPoint : IVcDataPoint {
    }
    
    [ComImport()]
    [Guid("2F6DD6A2-95E5-11CE-86B3-444553540000")]
    [CoClass(typeof(DataPointLabelClass))]
    public interface DataPointLabel : IVcDataPointLabel {
    }
    
    /// <summary>
    /// Creating DataPoints with new gives a DataPointsClass whose default getter returns elements
    /// as IDispatch-wrapped objects.
    /// </summary>
    [ComImport()]
    [Guid("C20E5260-B06F-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(DataPointsClass))]
    public interface DataPoints : IVcDataPoints {
    }
    
    [ComImport()]
    [Guid("508D02E2-90FC-11CE-86B3-444553540000")]
    [CoClass(typeof(DoughnutClass))]
    public interface Doughnut : IVcDoughnut {
    }
    
    [ComImport()]
    [Guid("4F053F00-8396-11CE-BECC-00AA0042CB33")]
    [CoClass(typeof(FootnoteClass))]
    public interface Footnote : IVcFootnote {
    }
    
    /// <summary>
    /// Follows the same shared-Guid pattern with IVcPrintInformation, naming PrintInformationClass
    /// as the class that new creates.
    /// </summary>
    [ComImport()]
    [Guid("CFA0AC00-8B6E-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(PrintInformationClass))]
    public interface PrintInformation : IVcPrintInformation {
    }
    
    /// <summary>
    /// new Series() compiles to creating SeriesClass, reached through the IVcSeries members.
    /// </summary>
    [ComImport()]
    [Guid("0AA0FE20-912A-11CE-86B3-444553540000")]
    [CoClass(typeof(SeriesClass))]
    public interface Series : IVcSeries {
    }
    
    [ComImport()]
    [Guid("C82141A0-7571-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(TitleClass))]
    public interface Title : IVcTitle {
    }
    
    [ComImport()]
    [Guid("21645F62-90F0-11CE-86B3-444553540000")]
    [CoClass(typeof(View3dClass))]
    public interface View3d : IVcView3d {
    }
    
    /// <summary>
    /// The stem VtColor differs from its base IVcColor, but the Guid matches IVcColor and CoClass
    /// names VtColorClass.
    /// </summary>
    [ComImport()]
    [Guid("9BA79C60-7403-11CE-840F-00AA0042CB33")]
    [CoClass(typeof(VtColorClass))]
    public interface VtColor : IVcColor {
    }
    
    /// <summary>
    /// The Guid matches IVcWeighting, so this interface and its base refer to the same COM
    /// interface.
    /// </summary>
    [ComImport()]
    [Guid("508D02E6-90FC-11CE-86B3-444553540000")]
    [CoClass(typeof(WeightingClass))]
    public interface Weighting : IVcWeighting {
    }
    
    /// <summary>
    /// Unlike the interfaces above, VtChart has its own Guid and two bases, _DVtChart and
    /// _DVtChartEvents_Event. new VtChart() creates VtChartClass and exposes both through one
    /// reference.
    /// </summary>
    [ComImport()]
    [Guid("5A721581-5AF0-11CE-8384-0020AF2337F2")]
    [CoClass(typeof(VtChartClass))]
    public interface VtChart : _DVtChart, _DVtChartEvents_Event {
    }
    
    /// <summary>
    /// Managed event interface of VtChartClass. The class declares no events, so this holds none.
    /// </summary>
    [ComVisible(false)]
    public interface _DVtChartEvents_Event {
    }
}
