/*
 * Open and closed double-U variants, numbered 0 and 1 by position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("164311BB-A033-4562-84B9-C2FEB8BE6D39")]
    public enum ECrossSectionDoubleUType
    {
        duOpened,
        duClosed,
    }
}
