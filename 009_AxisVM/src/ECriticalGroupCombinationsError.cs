/*
 * Two error codes, 0 and 1, unlike the negative codes the other error enums here use.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("39C33C51-CED0-4EEC-AA15-40EE372C03B3")]
    public enum ECriticalGroupCombinationsError
    {
        cgceLoadGroupIdOutOfBounds = 0,
        cgceNotEditable = 1,
    }
}
