/*
 * Four manufacturing processes numbered 0 to 3 by position; the default, 0, is cspOther.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("8A72C358-F4E5-4BEC-ADDE-35210E1679C4")]
    public enum ECrossSectionProcess
    {
        cspOther,
        cspRolled,
        cspWelded,
        cspColdFormed,
    }
}
