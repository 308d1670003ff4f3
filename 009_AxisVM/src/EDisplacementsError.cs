/*
 * Lists the negative codes returned by displacement queries, from -100001 to -100027 with one step
 * per member. They cover out-of-range node, line, section, member and virtual beam indices, empty
 * models, invalid load case or combination settings, and stage checks.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("A4343A99-E6A8-4C5F-8F0A-D59786A42682")]
    public enum EDisplacementsError
    {
        deNodeIndexOutOfBounds = -100001,
        deLoadCaseIndexOutofBounds = -100002,
        deLoadCombinationIndexOutofBounds = -100003,
        deCombinationTypeNotValidForCurrentNationalDesignCode = -100004,
        deCOMError = -100005,
        deNoNodesInTheModel = -100006,
        deNoLoadCasesInTheModel = -100007,
        deNoLoadCombinationsInTheModel = -100008,
        deSectionIndexOutOfBounds = -100009,
        deLineIndexOutOfBounds = -100010,
        deLineHasNoSections = -100011,
        deNoValidLinesInTheModel = -100012,
        deInvalidAnalysisType = -100013,
        deInvalidCombinationOfLoadCaseAndLoadLevel = -100014,
        deInvalidCombinationOfLoadCombinationAndLoadLevel = -100015,
        deNoResultBlocksInTheModel = -100016,
        deInvalidLineType = -100017,
        deMemberIndexOutOfBounds = -100018,
        deVirtualBeamIndexOutOfBounds = -100019,
        deVirtualBeamChainIndexOutOfBounds = -100020,
        deVirtualBeamSectionIndexOutOfBounds = -100021,
        /// <summary>
        /// The four stage checks at -100022 to -100025 carry the same names as the cweNotValid
        /// codes in ECrackWidthsError, but those are -100008 to -100011.
        /// </summary>
        deNotValidLoadCaseInActualStage = -100022,
        deNotValidLoadCombinationInActualStage = -100023,
        deNotValidEnvelopeUIDInActualStage = -100024,
        deNotValidCriticalCombinationInActualStage = -100025,
        deNoResultsInStages = -100026,
        deNoStages = -100027,
    }
}
