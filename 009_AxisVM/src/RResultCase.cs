/*
 * Groups analysis and case types, four int ids and indexes, and the Creep and Imperfection flags
 * in one record packed at 4.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [StructLayout(LayoutKind.Sequential, Pack = 4), Guid("81FD936F-5162-42E8-BD4D-C7A2E15325E5")]
    public struct RResultCase
    {
        public EAnalysisType AnalysisType;
        public EAnalysisCaseType CaseType;
        public int CaseID;
        public int CaseSubIndex;
        public int EnvelopeUID;
        public int CriticalIndex;
        public ELongBoolean Creep;
        public ELongBoolean Imperfection;
    }
}
