/*
 * Undeformed or deformed shape display, with explicit values 0 and 1.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("1AAD32EA-61AA-4FAE-9B98-8DD9ABDEE51B")]
    public enum EDisplayShape
    {
        dsUndeformed = 0,
        dsDeformed = 1
    }
}
