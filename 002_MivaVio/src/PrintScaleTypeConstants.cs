/*
 * Members have no explicit values, so they are 0, 1 and 2 in listed order.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1D1-1032-11CF-8411-00AA0042CB33")]
    public enum PrintScaleTypeConstants
    {
        VtPrintScaleTypeActual,
        VtPrintScaleTypeFitted,
        VtPrintScaleTypeStretched
    }
}
