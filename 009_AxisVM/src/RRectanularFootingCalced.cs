/*
 * Matches RRectangularFootingCalced except for a StepMeasureSource field between y2 and dx1, so
 * the two records differ in size and one cannot be marshaled as the other.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A569EB7A-C07A-4526-AD1C-E686A73875F6")]
    public struct RRectanularFootingCalced
    {
        public ELongBoolean Calculated;
        public double x1;
        public double x2;
        public double y1;
        public double y2;
        public EPadFootingStepMeasureSource StepMeasureSource;
        public double dx1;
        public double dx2;
        public double dy1;
        public double dy2;
    }
}
