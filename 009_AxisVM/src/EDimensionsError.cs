/*
 * Negative codes -100001 to -100005 for invalid dimension input; the de prefix and the values
 * overlap EDisplacementsError and EDomainsError.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A9D0CAC7-5E90-48C0-B2CD-5D18F469B5B1")]
    public enum EDimensionsError
    {
        deInvalidText = -100001,
        deInvalidType = -100002,
        deInvalidMarkType = -100003,
        deInvalidLayerID = -100004,
        deInvalidNodeID = -100005,
    }
}
