/*
 * Wraps a creatable COM class so managed code can construct it with new and call PrintCopies,
 * which the runtime forwards to the COM object rather than running any C# body.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("CFA0AC01-8B6E-11CE-840F-00AA0042CB33"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class PrintInformationClass : IVcPrintInformation, PrintInformation
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        public virtual extern void PrintCopies(short NumberCopies);
    }
}
