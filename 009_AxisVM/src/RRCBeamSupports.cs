/*
 * Embeds two RRCBeamSupport records by value, StartSupport first, so EndSupport begins at an
 * offset equal to one RRCBeamSupport's size.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("2A7CEC63-ECAD-475A-8E7F-7C00EBF8074E")]
    public struct RRCBeamSupports
    {
        public RRCBeamSupport StartSupport;
        public RRCBeamSupport EndSupport;
    }
}
