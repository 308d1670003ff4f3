/*
 * Negative codes -100001 to -100004 for edge connection errors: line or domain index, adding, or
 * spring settings.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("B77A875B-3E4A-4828-89C7-50D645261ED0")]
    public enum EEdgeConnectionError
    {
        eceLineIndexOutOfBounds = -100001,
        eceDomainIndexOutOfBounds = -100002,
        eceErrorAdding = -100003,
        eceSpringError = -100004,
    }
}
