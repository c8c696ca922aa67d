/*
 * Wraps a creatable COM class; Set takes the three components as 16-bit shorts in one call, and
 * the runtime forwards it to the COM object.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("9BA79C61-7403-11CE-840F-00AA0042CB33"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class VtColorClass : IVcColor, VtColor
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void Set(short Red, short Green, short Blue);
    }
}
