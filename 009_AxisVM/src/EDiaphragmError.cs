/*
 * Negative codes -100001 to -100004 for diaphragm errors covering the line list, selection, line
 * index and DOF value.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("BE2E981E-2CA5-4D0A-9F3B-EB383BB25F22")]
    public enum EDiaphragmError
    {
        dpheLineListIsEmpty = -100001,
        dpheNoLinesAreSelected = -100002,
        dpheLineIndexOutOfBounds = -100003,
        dpheIllegalDOFValue = -100004,
    }
}
