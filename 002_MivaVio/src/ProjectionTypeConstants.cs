/*
 * Explicit projection codes; Perspective is 0, so default(ProjectionTypeConstants) is Perspective
 * whatever the listing order.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1CA-1032-11CF-8411-00AA0042CB33")]
    public enum ProjectionTypeConstants
    {
        VtProjectionTypeOblique = 1,
        VtProjectionTypeOrthogonal = 2,
        VtProjectionTypePerspective = 0
    }
}
