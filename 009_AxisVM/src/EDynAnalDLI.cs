/*
 * Two options with values 1 and 2 and no zero member.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("935682F8-7EF6-42A8-A90D-AF8B7DD3DCBE")]
    public enum EDynAnalDLI
    {
        dadli_Linear = 1,
        dadli_WhittakerShannon = 2,
    }
}
