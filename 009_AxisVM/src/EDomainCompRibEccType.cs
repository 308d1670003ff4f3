/*
 * Eccentricity types numbered 1 to 4 with no zero member, so a default value matches none of them.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("AE5E5F53-F089-4984-80F0-9EBD38F883CF")]
    public enum EDomainCompRibEccType
    {
        dcret_top = 1,
        dcret_midplane = 2,
        dcret_bottom = 3,
        dcret_custom = 4,
    }
}
