namespace MivaVio {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Dispatch-only interface (InterfaceType 2): calls go through IDispatch by DispId, so each
    /// DispId must match the component and the method order in this file does not matter.
    /// </summary>
    [ComImport()]
    [Guid("5A693220-CFEF-11CE-8410-00AA0042CB33")]
    [TypeLibType(((short)(4112)))]
    [InterfaceType(((short)(2)))]
    public interface IVcAttributes {
        
        /// <summary>
        /// DispId 0 is the default member, so late-bound callers can index the collection directly
        /// with this accessor.
        /// </summary>
        [DispId(0)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item(short Index);
        
        [DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Add(double Value);
        
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove(short Index);
    }
    
    [ComImport()]
    [Guid("9BA79C60-7403-11CE-840F-00AA0042CB33")]
    [TypeLibType(((short)(4112)))]
    [InterfaceType(((short)(2)))]
    public interface IVcColor {
        
        /// <summary>
        /// Each channel is passed as a short; the component, not this wrapper, decides how values
        /// outside 0 to 255 are handled.
        /// </summary>
        [DispId(5)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(short Red, short Green, short Blue);
    }
    
    [ComImport()]
    [Guid("EBF97E20-731F-11CE-840F-00AA0042CB33")]
    [TypeLibType(((short)(4112)))]
    [InterfaceType(((short)(2)))]
    public interface IVcCoor {
        
        [DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float X, float Y);
    }
    
    [ComImport()]
    [Guid("177BF2A0-7350-11CE-840F-00AA0042CB33")]
    [TypeLibType(((short)(4112)))]
    [InterfaceType(((short)(2)))]
    public interface IVcCoor3 {
        
        [DispId(4)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Set(float X, float Y, float Z);
    }
}
