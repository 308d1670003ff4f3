/*
 * Model display styles with explicit values 0 to 4; the default 0 is dWireframe.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("173D3D7A-EC9F-4DD5-84F0-85263552A63D")]
    public enum EDisplay
    {
        dWireframe = 0,
        dHidden = 1,
        dRendered = 2,
        dTextured = 3,
        dSolidResult = 4,
    }
}
