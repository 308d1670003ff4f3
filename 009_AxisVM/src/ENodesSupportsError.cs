/*
 * Ten node support error codes, from -100001 to -100010, under a COM Guid. Their values do not
 * line up with EMembersSupportsError: pad footing is -100006 here but -100002 there.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("07E8CAD8-366A-436E-BB33-39830DEB2235")]
	public enum ENodesSupportsError
	{
		nsePropertyNotValidForThisType = -100001,
		nseNodeIndexOutOfBounds = -100002,
		nseMemberIndexOutOfBounds = -100003,
		nseReferenceIndexOutOfBounds = -100004,
		nseInvalidType = -100005,
		nsePadFootingNotDefined = -100006,
		nseInvalidMemberAndNodeCombination = -100007,
		nseStiffnessCalcParamsNotDefined = -100008,
		nseMaterialIndexOutOfBounds = -100009,
		nseCrossSectionIndexOutOfBounds = -100010
	}
}
