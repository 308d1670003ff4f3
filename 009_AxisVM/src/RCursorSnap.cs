/*
 * Holds cursor snap settings: an ELongBoolean MouseSnap flag followed by four doubles, DeltaX,
 * DeltaY, DeltaZ and CtrlX, in sequential 8-byte-packed layout.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[StructLayout(LayoutKind.Sequential, CharSet = CharSet.Auto, Pack = 8)]
    [GuidAttribute("888C4197-B77A-4877-B91B-00F199E43BB4")]

    public struct RCursorSnap
    {
        public
    global::AxisVM.ELongBoolean MouseSnap;
        public
    System.Double DeltaX;
        public
    System.Double DeltaY;
        public
    System.Double DeltaZ;
        public
    System.Double CtrlX;
    }
}
