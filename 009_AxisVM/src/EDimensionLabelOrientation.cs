/*
 * Dimension label orientation choices with explicit values 0 to 8, so the default 0 is
 * dloAutomatic.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("470DB247-9D12-408E-A0AA-706FBDBFE721")]
    public enum EDimensionLabelOrientation
    {
        dloAutomatic = 0,
        dloHorizontal = 1,
        dloVertical = 2,
        dloAligned = 3,
        dloRadial = 4,
        dloTangential = 5,
        dloLeft = 6,
        dloCentre = 7,
        dloRight = 8,
    }
}
