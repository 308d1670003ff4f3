/*
 * Four dimensioning unit kinds numbered 0 to 3 by position, so their order fixes each value.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A7B3B5C8-67DB-4AD8-9080-9B9FC96D862D")]
    public enum EDimensioningUnitType
    {
        dut_Dim_Distance,
        dut_Dim_Angle,
        dut_Level_symobol,
        dut_Graphics_size,
    }
}
