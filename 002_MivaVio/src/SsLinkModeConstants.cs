/*
 * Explicit link-mode codes 0 to 2; Off is 0, so default(SsLinkModeConstants) is Off.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("73F50FE0-69F4-11CE-86B3-444553540000")]
    public enum SsLinkModeConstants
    {
        VtChSsLinkModeAutoParse = 2,
        VtChSsLinkModeOff = 0,
        VtChSsLinkModeOn = 1
    }
}
