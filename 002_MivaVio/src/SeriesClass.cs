/*
 * Wraps a creatable COM class whose two extern members have no C# body; the runtime forwards each
 * call to the COM object.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("0AA0FE21-912A-11CE-86B3-444553540000"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class SeriesClass : IVcSeries, Series
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(16)]
        public virtual extern void Select();
        /// <summary>
        /// SpecialName marks this as the getter of a property that takes an argument; C# cannot
        /// declare such a property, so callers invoke get_TypeByChartType directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(18)]
        public virtual extern short get_TypeByChartType(short ChartType);
    }
}
