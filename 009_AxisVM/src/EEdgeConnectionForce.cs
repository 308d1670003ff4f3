/*
 * Six edge connection force components indexed 0 to 5, starting with ecfNx.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("014B0724-DDF2-4156-B49B-0D9BC3C119B9")]
    public enum EEdgeConnectionForce
    {
        ecfNx = 0,
        ecfVy = 1,
        ecfVz = 2,
        ecfTx = 3,
        ecfMy = 4,
        ecfMz = 5,
    }
}
