/*
 * Negative error codes for section calls, running from -100001 to -100005. Other error enums in
 * this namespace reuse the same numbers with different meanings.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("A7B64DBB-E8C7-40FB-B166-4F5245CAF8A1")]
	public enum ESectionsError
	{
		seSegmentDefinitionError = -100001,
		seSectionTypeIsNotSegment = -100002,
		seLoadCaseIndexOutOfBounds = -100003,
		seLoadCombinationIndexOutOfBounds = -100004,
		seInvalidAnalysisType = -100005
	}
}
