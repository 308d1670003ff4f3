/*
 * Stiffness directions numbered 1 to 7, not bits: erst_z = 3 but dofZfix = 4, so casting between
 * the two enums gives the wrong direction.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("FDAA5A8B-F952-4D32-B289-538D9B8DDEC9")]
    public enum EEndReleaseStiffnessType
    {
        erst_x = 1,
        erst_y = 2,
        erst_z = 3,
        erst_xx = 4,
        erst_yy = 5,
        erst_zz = 6,
        erst_w = 7
    }
}
