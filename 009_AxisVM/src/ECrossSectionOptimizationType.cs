/*
 * Two optimization types with explicit values 0 and 1, so the default value is
 * csotPreDefinedShapes.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("4E7A48F4-1503-4446-887A-0F08048D61AB")]
    public enum ECrossSectionOptimizationType
    {
        csotPreDefinedShapes = 0,
        csotParametric = 1,
    }
}
