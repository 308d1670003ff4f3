/*
 * Lists FixedX1, FixedX2, x1 and x2, then the same four for Y, then StepMeasureSource and dx1 to
 * dy2; each Fixed flag pairs by name with the value that has the same suffix.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("A8976962-F90A-45B9-9C81-C1B562C43512")]
    public struct RRectangularFootingSpec
    {
        public ELongBoolean FixedX1;
        public ELongBoolean FixedX2;
        public double x1;
        public double x2;
        public ELongBoolean FixedY1;
        public ELongBoolean FixedY2;
        public double y1;
        public double y2;
        public EPadFootingStepMeasureSource StepMeasureSource;
        public double dx1;
        public double dx2;
        public double dy1;
        public double dy2;
    }
}
