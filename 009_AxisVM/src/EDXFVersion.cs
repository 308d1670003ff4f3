/*
 * Two DXF output versions, numbered 0 and 1 by position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("10832E9E-9ECB-4673-87EE-D3DE7836EB34")]
    public enum EDXFVersion
    {
        dxfR12,
        dxfR2000
    }
}
