/*
 * Pairs an EReferenceType with an RRefData that holds storage for all five reference kinds at
 * once.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 8), Guid("3D11231F-371C-448C-8DCD-F76EA28B83D0")]
    public struct RReference
    {
        public EReferenceType ReferenceType;
        public RRefData ReferenceData;
    }
}
