/*
 * Explicit codes: None is 0, Ascending 1, Descending 2, whatever order they are listed in.
 */
namespace MivaVio
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("A899E1BD-1032-11CF-8411-00AA0042CB33")]
    public enum SortTypeConstants
    {
        VtSortTypeAscending = 1,
        VtSortTypeDescending = 2,
        VtSortTypeNone = 0
    }
}
