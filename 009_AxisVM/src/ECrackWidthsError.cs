/*
 * Lists the negative result codes a crack width query can report, -100001 through -100015 in steps
 * of one. The Guid attribute gives the type a fixed COM identity.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("F07136D8-5A16-4597-9ACC-850AEC6264CE")]
    public enum ECrackWidthsError
    {
        /// <summary>
        /// The same -100001 is deNodeIndexOutOfBounds in EDisplacementsError, so a raw code only
        /// has meaning alongside the enum it came from.
        /// </summary>
        cweCOMError = -100001,
        cweLoadCaseIdIndexOutOfBounds = -100002,
        cweLoadCombinationIdIndexOutOfBounds = -100003,
        cweInvalidAnalysisType = -100004,
        cweCombinationTypeNotValidForCurrentNationalDesignCode = -100005,
        cweInvalidCombinationOfLoadCaseAndLoadLevel = -100006,
        cweInvalidCombinationOfLoadCombinationAndLoadLevel = -100007,
        cweNotValidLoadCaseInActualStage = -100008,
        cweNotValidLoadCombinationInActualStage = -100009,
        cweNotValidEnvelopeUIDInActualStage = -100010,
        cweNotValidCriticalCombinationInActualStage = -100011,
        cweNoResultsInStages = -100012,
        cweNoStages = -100013,
        cweNoActualReinforcement = -100014,
        cweNoReinforcementParameters = -100015,
    }
}
