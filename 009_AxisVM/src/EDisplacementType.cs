/*
 * Translation or rotation, numbered 0 and 1 by position.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("9B35D1D7-4C82-4F3E-AB79-8A246A648E4D")]
    public enum EDisplacementType
    {
        dtTranslation,
        dtRotation,
    }
}
