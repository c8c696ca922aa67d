/*
 * Wraps a creatable COM class whose Set takes two shorts in one call; the runtime forwards it to
 * the COM object instead of running C#.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("508D02E7-90FC-11CE-86B3-444553540000"), ClassInterface(ClassInterfaceType.None)]
    public class WeightingClass : IVcWeighting, Weighting
    {
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Set(short Basis, short Style);
    }
}
