/*
 * Three formula modes with implicit values 0, 1, 2, so reordering members renumbers them.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("553F8C0E-00A2-4952-AD1D-330942AB4AC6")]
    public enum ECriticalCombinationFormula
    {
        ccfAuto,
        ccfCustom,
        ccfSemiAuto,
    }
}
