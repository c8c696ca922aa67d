/*
 * Two orientation codes with explicit values, so member order does not matter.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1D3-1032-11CF-8411-00AA0042CB33")]
    public enum PrintOrientationTypeConstants
    {
        VtPrintOrientationLandscape = 1,
        VtPrintOrientationPortrait = 0
    }
}
