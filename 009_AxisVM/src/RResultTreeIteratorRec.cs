/*
 * Four fields packed at 4; ResultCase is an int as in RResultBlockInfo, here joined by
 * AnalysisType, LoadLevelOrTimeStep and a Creep flag.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("B6E491A4-329C-4C2F-9803-D0EF63CB2322")]
    public struct RResultTreeIteratorRec
    {
        public EAnalysisType AnalysisType;
        public int ResultCase;
        public int LoadLevelOrTimeStep;
        public ELongBoolean Creep;
    }
}
