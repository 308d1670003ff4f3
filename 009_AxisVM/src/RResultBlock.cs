/*
 * Packed at 4 with no double fields, it combines a result type, case and combination ids, a load
 * level, analysis, min-max and combination types and an envelope id.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("11667714-717B-4B85-A3CA-91A7775458DE")]
    public struct RResultBlock
    {
        public EResultType ResultType;
        public int LoadCaseId;
        public int LoadCombinationId;
        public int LoadLevel;
        public EAnalysisType AnalysisType;
        public EMinMaxType MinMaxType;
        public int EnvelopeUID;
        public ECombinationType CombinationType;
    }
}
