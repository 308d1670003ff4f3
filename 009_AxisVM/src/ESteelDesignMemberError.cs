/*
 * Negative error codes from -100001 to -100008 for steel design member calls that take lines. They
 * cover empty or non-connecting lines, array length mismatches and the Fse positivity check.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("D64CED3C-67FB-4DC0-8250-2B89BB2837C5")]
	public enum ESteelDesignMemberError
	{
		sdmeCOMError = -100001,
		sdmeLineListIsEmpty = -100002,
		sdmeInvalidNationalDesignCode = -100003,
		sdmeNotConnectingLines = -100004,
		sdmeDesignParametersNotValidForUsedDesignCode = -100005,
		sdmeInvalidLines = -100006,
		sdmeArrayLengthMismatch = -100007,
		sdmeFseMustBePositive = -100008
	}
}
