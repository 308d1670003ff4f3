/*
 * Negative codes from -100001 to -100005 for steel design result queries. The first five codes of
 * EShearCapacitiesError use the same numbers for the same named conditions.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("1BF0E027-941B-4924-A8E1-B84832641D4B")]
	public enum ESteelDesignResultsError
	{
		sdreCOMError = -100001,
		sdreLoadCaseIdIndexOutOfBounds = -100002,
		sdreLoadCombinationIdIndexOutOfBounds = -100003,
		sdreInvalidAnalysisType = -100004,
		sdreCombinationTypeNotValidForCurrentNationalDesignCode = -100005
	}
}
