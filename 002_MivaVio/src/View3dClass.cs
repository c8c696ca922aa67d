/*
 * Wraps a creatable COM class; Set passes two float values in a single call, which the runtime
 * forwards to the COM object rather than running as C#.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("21645F63-90F0-11CE-86B3-444553540000")]
    public class View3dClass : IVcView3d, View3d
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern void Set(float Rotation, float Elevation);
    }
}
