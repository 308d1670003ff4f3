/*
 * Six member support error codes, from -100001 to -100006. msePadFootingNotDefined is -100002 here
 * but -100006 in ENodesSupportsError.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("20FFBAEF-02A7-46B3-AD7E-D5996CF1B25F")]
	public enum EMembersSupportsError
	{
		mseSectionIdOutOfBounds = -100001,
		msePadFootingNotDefined = -100002,
		mseInvalidType = -100003,
		mseStiffnessCalcParamsNotDefined = -100004,
		mseInvalidRefType = -100005,
		mseMaterialIndexOutOfBounds = -100006
	}
}
