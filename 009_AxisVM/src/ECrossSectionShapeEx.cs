/*
 * Cross-section shapes numbered from 0 to 44 rather than as bits, so one value names exactly one
 * shape and the list is not capped by a bit count.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("D02CE60D-9BAB-4A82-AC7C-C95AFB9150C1")]
    public enum ECrossSectionShapeEx
    {
        csseAll = 0,
        csseCustom = 1,
        csseRectangular = 2,
        /// <summary>
        /// For every name shared with ECrossSectionShape, the bit value there is 1 &lt;&lt; (this
        /// value - 1): csseI = 3 gives cssI = 1 &lt;&lt; 2 = 4. csseAll and cssAll are both 0.
        /// </summary>
        csseI = 3,
        csseDoubleI = 4,
        csseWedgedI = 5,
        csseAsymmetricI = 6,
        cssePipe = 7,
        csseRegularPolygon = 8,
        csseBox = 9,
        csseDoubleIBox = 10,
        csseU = 11,
        csseDoubleUOpened = 12,
        csseDoubleUClosed = 13,
        csseL = 14,
        csseDoubleL = 15,
        csseDoubleLFlange = 16,
        csseT = 17,
        csseZ = 18,
        csseC = 19,
        csseS = 20,
        csseJ = 21,
        csseCircle = 22,
        csseRectangleRounded = 23,
        csseRectangleHollow = 24,
        csseIHaunched = 25,
        csseTWallHaunched = 26,
        csseTTopHaunched = 27,
        csseCircleHollow = 28,
        csseTrapezoid = 29,
        csse2LX = 30,
        csse4L = 31,
        /// <summary>
        /// Members from csseCross = 32 onward have no ECrossSectionShape counterpart.
        /// </summary>
        csseCross = 32,
        csseCompositePipe = 33,
        csseCompositeBox = 34,
        csseCompositeRound = 35,
        csseCompositeRectangle = 36,
        csseDoubleWedgedI = 37,
        csseHSQ = 38,
        csseHSQA = 39,
        csse2IX = 40,
        csseComposite2IX = 41,
        csseIFB = 42,
        csseSFB = 43,
        csseDoubleLClosed = 44,
    }
}
