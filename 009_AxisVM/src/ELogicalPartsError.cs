/*
 * Lists six logical-part error codes, running from -100001 down to -100006 with no gaps, under a
 * fixed COM Guid.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("232E983D-BD9C-4973-9AF1-B3E8288F3995")]
	public enum ELogicalPartsError
	{
		lpeMaterialIdOutOfBounds = -100001,
		lpeCrossSectionIdOutOfBounds = -100002,
		lpeInvalidLineType = -100003,
		lpeNotFound = -100004,
		lpeStoreyIdOutOfBounds = -100005,
		lpeStructuralGridLineUIDOutOfBounds = -100006
	}
}
