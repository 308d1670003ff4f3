/*
 * Degree-of-freedom constraints as bits 1 to 64, with named presets that OR several of them
 * together.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("82445000-D64B-4E52-A4CD-E21D869BEAD3")]
    public enum EDegreeOfFreedom
    {
        dofFree = 0,
        dofXfix = 1,
        dofYfix = 2,
        dofZfix = 4,
        dofXXfix = 8,
        dofYYfix = 16,
        dofZZfix = 32,
        dofwfix = 64,
        /// <summary>
        /// Worked values: dofTrussAndMembraneXZ = 2|8|16|32 = 58, dofFrameXZ = 2|8|32 = 42,
        /// dofPlateXY = 1|2|32 = 35. No preset includes dofwfix.
        /// </summary>
        dofTrussAndMembraneXZ = dofYfix | dofXXfix | dofYYfix | dofZZfix,
        dofFrameXZ = dofYfix | dofXXfix | dofZZfix,
        dofPlateXY = dofXfix | dofYfix | dofZZfix,
        dofPlateXZ = dofXfix | dofZfix | dofYYfix,
        dofPlateYZ = dofYfix | dofZfix | dofXXfix,
        dofFrameXY = dofZfix | dofXXfix | dofYYfix,
        dofFrameYZ = dofXfix | dofYYfix | dofZZfix
    }
}
