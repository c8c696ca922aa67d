/*
 * Two shadow codes; Null is 0, so a default value means Null.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1AA-1032-11CF-8411-00AA0042CB33")]
    public enum ShadowStyleConstants
    {
        VtShadowStyleDrop = 1,
        VtShadowStyleNull = 0
    }
}
