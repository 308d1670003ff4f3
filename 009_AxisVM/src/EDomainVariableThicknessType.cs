/*
 * Variable thickness options 0 to 2, where the default 0 is dvtvNone.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A2070006-9438-459F-9A18-97C6F2695EBC")]
    public enum EDomainVariableThicknessType
    {
        dvtvNone = 0,
        dvtvOneDirection = 1,
        dvtvTwoDirections = 2,
    }
}
