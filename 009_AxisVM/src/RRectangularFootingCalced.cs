/*
 * Holds a Calculated flag and then eight doubles; it lacks the StepMeasureSource field of
 * RRectanularFootingCalced, so dx1 to dy2 sit at different offsets in the two records.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("BBF8BCB8-0F76-4E90-B675-610FB92684F3")]
    public struct RRectangularFootingCalced
    {
        public ELongBoolean Calculated;
        public double x1;
        public double x2;
        public double y1;
        public double y2;
        public double dx1;
        public double dx2;
        public double dy1;
        public double dy2;
    }
}
