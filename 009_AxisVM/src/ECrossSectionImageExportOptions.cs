/*
 * Export options as bit flags that can be ORed, e.g. csieoFilled | csieoMainAxis = 9; csieoNone =
 * 0 sets none.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("54C3A408-7DE2-4A46-83D9-304F689A59CE")]
    public enum ECrossSectionImageExportOptions
    {
        csieoNone = 0,
        csieoFilled = 1,
        csieoStressPointsMarks = 2,
        csieoStressPointsLabels = 4,
        csieoMainAxis = 8,
        csieoMainAxisLabels = 16,
    }
}
