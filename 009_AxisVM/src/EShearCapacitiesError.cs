/*
 * Negative error codes from -100001 to -100014 for shear capacity queries. They cover COM failure,
 * index bounds, analysis and combination type, stage validity and missing reinforcement
 * parameters.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("A4683BA6-DD78-4503-A439-57A9BF438597")]
	public enum EShearCapacitiesError
	{
		sceCOMError = -100001,
		sceLoadCaseIdIndexOutOfBounds = -100002,
		sceLoadCombinationIdIndexOutOfBounds = -100003,
		sceInvalidAnalysisType = -100004,
		sceCombinationTypeNotValidForCurrentNationalDesignCode = -100005,
		sceInvalidCombinationOfLoadCaseAndLoadLevel = -100006,
		sceInvalidCombinationOfLoadCombinationAndLoadLevel = -100007,
		/// <summary>
		/// The stage codes from -100008 to -100013 come in the same order as EStressesError's
		/// -100025 to -100030.
		/// </summary>
		sceNotValidLoadCaseInActualStage = -100008,
		sceNotValidLoadCombinationInActualStage = -100009,
		sceNotValidEnvelopeUIDInActualStage = -100010,
		sceNotValidCriticalCombinationInActualStage = -100011,
		sceNoResultsInStages = -100012,
		sceNoStages = -100013,
		sceNoReinforcementParameters = -100014
	}
}
