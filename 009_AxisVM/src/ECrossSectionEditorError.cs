/*
 * Two negative codes reported by the cross-section editor, -100001 and -100002.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("E560E802-3F1D-4731-8EE3-1BAF42EB5E04")]
    public enum ECrossSectionEditorError
    {
        cseeEditorNotOpened = -100001,
        cseeEditorModeIsNotSolidCrossSection = -100002,
    }
}
