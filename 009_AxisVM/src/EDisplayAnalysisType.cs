/*
 * Linear or nonlinear result display, with explicit values 0 and 1.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A99AA53F-2DF2-454E-8AD5-5FC1B900190B")]
    public enum EDisplayAnalysisType
    {
        datLinear = 0,
        datNonLinear = 1
    }
}
