/*
 * Displacement components numbered 1 to 8 with no zero member, so default(EDisplacement) names
 * none of them.
 */
using System;
using System.Runtime.InteropServices;



namespace AxisVM
{
    [Guid("FB95E0B5-4C49-48DC-94DD-33B712C2848E")]
    public enum EDisplacement
    {
        d_eX = 1,
        d_eY = 2,
        d_eZ = 3,
        d_fX = 4,
        d_fY = 5,
        d_fZ = 6,
        d_eR = 7,
        d_fR = 8,
    }
}
