/*
 * Domain element kinds 0 to 2; the default 0 is detMembrane.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("21DF3E56-C5DB-4806-BE3C-B8B01D855CAF")]
    public enum EDomainElementType
    {
        detMembrane = 0,
        detPlate = 1,
        detShell = 2,
    }
}
