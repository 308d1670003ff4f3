/*
 * Four distribution types numbered 0 to 3 by position; the default is dtGlobal.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("AA2B6DE0-21BC-4F78-8785-4D531157DB06")]
    public enum EDistributionType
    {
        dtGlobal,
        dtLocal,
        dtProjected,
        dtEdgeLocal,
    }
}
