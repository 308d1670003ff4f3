/*
 * Object kinds for direct drawing, numbered 0 to 7 by position from dodt_Column to dodt_Hole.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("DB51F297-7BFD-4F0C-9C23-9D7A2964CDC1")]
    public enum EDirectObjectDrawType
    {
        dodt_Column,
        dodt_BeamHorizontal,
        dodt_Beam,
        dodt_Wall,
        dodt_Slab,
        dodt_SlabVoids,
        dodt_Domain,
        dodt_Hole,
    }
}
