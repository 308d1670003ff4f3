/*
 * Two design approaches with explicit values; the default 0 is daClass.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("DC3FA6ED-06A1-4212-A224-D28C5F3FD82F")]
    public enum EDesignApproach
    {
        daClass = 0,
        daElastic = 1
    }
}
