/*
 * Declares creatable COM classes so managed code can instantiate chart components and call their
 * methods through the runtime's COM interop. Each class carries ComImport and a class Guid. Using
 * new on the class, or on the interface in interfaces.cs whose CoClass attribute names it, makes
 * the runtime create the registered component and wrap it. No method here has a managed body: each
 * extern call is forwarded to the component by the DispId it shares with the implemented IVc
 * interface. Collection-style getters hand back further components as plain objects wrapping an
 * IDispatch pointer.
 */
namespace MivaVio {
    using System.Reflection;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Creating this class with new asks COM for the component registered under this Guid.
    /// FCanCreate marks it creatable. ClassInterfaceType.None means no class interface is
    /// generated, so its members are reached through IVcAttributes and Attributes.
    /// </summary>
    [Guid("5A693221-CFEF-11CE-8410-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class AttributesClass : IVcAttributes, Attributes {
        
        /// <summary>
        /// DispId 0 is the dispatch default value, so this SpecialName getter acts as the
        /// collection's indexer. Index is a short, so int values must be cast, and an unchecked
        /// cast wraps: (short)32768 is -32768.
        /// </summary>
        [DispId(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item(short Index);
        
        /// <summary>
        /// The double is passed by value and the result comes back as an object marshaled from
        /// IDispatch. The DispId must equal the one in IVcAttributes because the call is resolved
        /// by number, not by name.
        /// </summary>
        [DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add(double Value);
        
        /// <summary>
        /// Remove takes the same short index type as get__Item. No member here uses DispId 1, and
        /// renumbering Add or Remove to fill that gap would make the call reach a different
        /// dispatch member.
        /// </summary>
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Remove(short Index);
    }
    
    /// <summary>
    /// The single method Set passes X and Y together in one dispatch call at DispId 3, matching
    /// IVcCoor.
    /// </summary>
    [Guid("EBF97E21-731F-11CE-840F-00AA0042CB33")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    public class CoorClass : IVcCoor, Coor {
        
        /// <summary>
        /// X and Y are float, so a double argument such as 1.5 must be written 1.5f or cast; digits
        /// beyond float precision are dropped before the call.
        /// </summary>
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Set(float X, float Y);
    }
    
    /// <summary>
    /// Same shape as CoorClass with a third float, Z. Its Set sits at DispId 4 rather than 3, so
    /// the two classes' Set methods are separate dispatch entries even though the names match.
    /// </summary>
    [Guid("177BF2A1-7350-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class Coor3Class : IVcCoor3, Coor3 {
        
        [DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Set(float X, float Y, float Z);
    }
    
    /// <summary>
    /// Groups the grid operations: sizing, inserting and deleting rows, columns and their labels,
    /// random fills, moving blocks, and per-cell reads and writes. Every index and count parameter
    /// is a short, so positions are limited to the 16-bit range.
    /// </summary>
    [Guid("6CB603A1-8F70-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DataGridClass : IVcDataGrid, DataGrid {
        
        /// <summary>
        /// Each insert/delete pair for columns, column labels, rows and row labels takes a start
        /// index followed by Count. Both are shorts, so swapping them still compiles and is not
        /// caught.
        /// </summary>
        [DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DeleteColumns(short Column, short Count);
        
        [DispId(6)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertColumns(short Column, short Count);
        
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DeleteColumnLabels(short LabelIndex, short Count);
        
        [DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertColumnLabels(short LabelIndex, short Count);
        
        [DispId(9)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DeleteRows(short Row, short Count);
        
        [DispId(10)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertRows(short Row, short Count);
        
        [DispId(11)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DeleteRowLabels(short LabelIndex, short Count);
        
        [DispId(12)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InsertRowLabels(short LabelIndex, short Count);
        
        [DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RandomDataFill();
        
        /// <summary>
        /// Four shorts in the order RowLabelCount, ColumnLabelCount, DataRowCount, DataColumnCount;
        /// because all share one type, an argument-order mistake compiles silently.
        /// </summary>
        [DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetSize(short RowLabelCount, short ColumnLabelCount, short DataRowCount, short DataColumnCount);
        
        [DispId(15)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void InitializeLabels();
        
        /// <summary>
        /// The return value is marshaled from BSTR to a managed string. These are declared as plain
        /// get_ methods with no property wrapper, so C# callers invoke them as methods with the
        /// index argument.
        /// </summary>
        [DispId(22)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CompositeColumnLabel(short Column);
        
        [DispId(23)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CompositeRowLabel(short Row);
        
        /// <summary>
        /// get_RowLabel and set_RowLabel share DispId 24 because a dispatch property's getter and
        /// setter use one number and are told apart by the call kind, property get or property put.
        /// Both must keep the same DispId.
        /// </summary>
        [DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RowLabel(short Row, short LabelIndex);
        
        /// <summary>
        /// The new label comes last, after Row and LabelIndex, the position a property put uses for
        /// its value after the index arguments.
        /// </summary>
        [DispId(24)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern void set_RowLabel(short Row, short LabelIndex, [MarshalAs(UnmanagedType.BStr)] string RowLabel);
        
        /// <summary>
        /// Uses the same start-then-Count argument order as the insert and delete methods;
        /// RandomDataFill above takes no arguments at all.
        /// </summary>
        [DispId(16)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RandomFillColumns(short Column, short Count);
        
        [DispId(17)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RandomFillRows(short Row, short Count);
        
        /// <summary>
        /// Six shorts in the order Top, Left, Bottom, Right, OverOffset, DownOffset. The edges
        /// alternate between the two axes rather than listing both rows first, so arguments must
        /// follow this order exactly.
        /// </summary>
        [DispId(18)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void MoveData(short Top, short Left, short Bottom, short Right, short OverOffset, short DownOffset);
        
        /// <summary>
        /// DataPoint and nullFlag are ref, so the caller passes initialized variables and reads
        /// them after the call, e.g. double v = 0; short f = 0; grid.GetData(1, 1, ref v, ref f).
        /// </summary>
        [DispId(19)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetData(short Row, short Column, ref double DataPoint, ref short nullFlag);
        
        /// <summary>
        /// SetData takes the same four values as GetData in the same order, but by value.
        /// </summary>
        [DispId(20)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetData(short Row, short Column, double DataPoint, short nullFlag);
    }
    
    /// <summary>
    /// Declares two argument-less methods at DispIds 7 and 8. These numbers, not the method order,
    /// must match IVcDataPoint.
    /// </summary>
    [Guid("2F6DD6A5-95E5-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DataPointClass : IVcDataPoint, DataPoint {
        
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ResetCustom();
        
        [DispId(8)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Select();
    }
    
    /// <summary>
    /// Exposes a single member, the hidden default getter, which returns one element as an
    /// IDispatch-wrapped object for a short index.
    /// </summary>
    [Guid("C20E5261-B06F-11CE-840F-00AA0042CB33")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DataPointsClass : IVcDataPoints, DataPoints {
        
        /// <summary>
        /// TypeLibFuncFlags.FHidden hides this member from browsers, but it is still the default
        /// member at DispId 0 and is used for indexed access to a single point.
        /// </summary>
        [DispId(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item(short DataPoint);
    }
    
    /// <summary>
    /// Set sends a float ratio and a short side count together in one call at DispId 3.
    /// </summary>
    [Guid("508D02E3-90FC-11CE-86B3-444553540000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DoughnutClass : IVcDoughnut, Doughnut {
        
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Set(float InteriorRatio, short Sides);
    }
    
    /// <summary>
    /// DefaultMember names _Text as the member reflection uses when a member is invoked with an
    /// empty name. The methods declared in the class are ResetCustomLabel and Select.
    /// </summary>
    [Guid("2F6DD6A3-95E5-11CE-86B3-444553540000")]
    [DefaultMember("_Text")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class DataPointLabelClass : IVcDataPointLabel, DataPointLabel {
        
        [DispId(13)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void ResetCustomLabel();
        
        [DispId(14)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Select();
    }
    
    /// <summary>
    /// Uses the same DefaultMember pattern as DataPointLabelClass. Its Select is at DispId 7 rather
    /// than 14, so the Select methods of the different classes are distinct dispatch entries.
    /// </summary>
    [Guid("4F053F01-8396-11CE-BECC-00AA0042CB33")]
    [DefaultMember("_Text")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class FootnoteClass : IVcFootnote, Footnote {
        
        [DispId(7)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Select();
    }
}
