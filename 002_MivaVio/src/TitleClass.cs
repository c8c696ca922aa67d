/*
 * Wraps a creatable COM class whose Select call the runtime forwards to the COM object;
 * DefaultMember names _Text as the member reflection-based late binding uses when no member name
 * is given.
 */
namespace MivaVio
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("C82141A1-7571-11CE-840F-00AA0042CB33"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), DefaultMember("_Text")]
    public class TitleClass : IVcTitle, Title
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        public virtual extern void Select();
    }
}
