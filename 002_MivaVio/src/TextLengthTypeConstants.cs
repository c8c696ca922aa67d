/*
 * Two explicit codes; Virtual is 0, so it is the default value.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1D5-1032-11CF-8411-00AA0042CB33")]
    public enum TextLengthTypeConstants
    {
        VtTextLengthTypeDevice = 1,
        VtTextLengthTypeVirtual = 0
    }
}
