/*
 * Domain eccentricity options with explicit values 0 to 5; the default 0 is detNone.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("53D9C1A6-128D-4B0A-8134-B74FAED431BA")]
    public enum EDomainExcentricityType
    {
        detNone = 0,
        detConstant = 1,
        detOneDirection = 2,
        detTwoDirections = 3,
        detTopSurface = 4,
        detBottomSurface = 5,
    }
}
