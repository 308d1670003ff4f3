/*
 * Negative error codes from -100001 to -100008 for stage operations. They cover missing stages,
 * bad indices, too many stages, duplicate names and array length mismatches.
 */
using System;
using System.Runtime.InteropServices;
namespace AxisVM
{
	[Guid("DC53793B-4963-4A85-96E1-D84BB7C0A3BB")]
	public enum EStagesError
	{
		se_NoStages = -100001,
		se_StageIndexOutOfBounds = -100002,
		se_TooManyStages = -100003,
		se_NameAlreadyExists = -100004,
		se_NoValidLoadCase = -100005,
		se_ArrayLengthMismatch = -100006,
		se_StageAttrError = -100007,
		se_BeddedSupportNotAllowed = -100008
	}
}
