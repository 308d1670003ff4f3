/*
 * Dimension and annotation kinds with explicit values 0 to 16.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("30BDD977-B009-4958-8796-D8E71BE3F0FA")]
    public enum EDimensionType
    {
        dtOrtho = 0,
        dtAligned = 1,
        dtAngle = 2,
        dtArcLength = 3,
        dtCoordinate = 4,
        dtLevel = 5,
        dtElevation = 6,
        dtTextBox = 7,
        dtNodeAssoc = 8,
        dtLineAssoc = 9,
        dtDomainAssoc = 10,
        dtLineIntegrated = 11,
        dtLowLevel = 12,
        dtIsoLabel = 13,
        /// <summary>
        /// dtNone is 14, so a zero-initialised value means dtOrtho; dtInfoHint and dtRadius come
        /// after it at 15 and 16.
        /// </summary>
        dtNone = 14,
        dtInfoHint = 15,
        dtRadius = 16,
    }
}
