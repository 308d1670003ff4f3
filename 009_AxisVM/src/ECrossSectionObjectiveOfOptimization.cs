/*
 * Optimization goal with explicit values 0 to 2; the default value 0 is csooMinimumWeight.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("46967455-5568-4497-B8C0-2837E0F24965")]
    public enum ECrossSectionObjectiveOfOptimization
    {
        csooMinimumWeight = 0,
        csooMinimumHeight = 1,
        csooMinimumWidth = 2,
    }
}
