/*
 * Cross-section unit kinds numbered 0 to 4 by position, so reordering changes their values.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("791A5374-CE52-4D81-B891-E648DF985112")]
    public enum ECrossSectionUnitType
    {
        csut_Size,
        csut_Area,
        csut_Static_moment,
        csut_Area_Moment_Inertia,
        csut_Warping_constant,
    }
}
