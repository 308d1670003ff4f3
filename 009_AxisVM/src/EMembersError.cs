/*
 * Lists member error codes as negative integers from -100001 down to -100040, one per member with
 * no gaps. The nth member is -(100000 + n), so mbeMembersNotContinuous, the 19th, is -100019. The
 * Guid attribute fixes the type for COM interop.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("06165158-E63B-40C9-B2CA-8D5030B1E8BF")]
	public enum EMembersError
	{
		mbeEmptyLineList = -100001,
		mbePropertyNotValidForThisLineType = -100002,
		mbeNotBeam = -100003,
		mbeNotRib = -100004,
		mbeIllegalServiceClassValue = -100005,
		mbeDomainIndexOutOfBounds = -100006,
		mbeStoreyIdOutOfBounds = -100007,
		mbeMustBeBeamOrRibOrTuss = -100008,
		mbeInvalidMemberType = -100009,
		mbeReinforcementParametersNotExsist = -100010,
		mbeInvalidColumnRebarsId = -100011,
		mbeInvalidConcreteMaterialId = -100012,
		mbeInvalidRebarSteelGradeId = -100013,
		mbeNotTruss = -100014,
		/// <summary>
		/// Release codes are not contiguous: they sit at -100015 to -100017, then at -100030,
		/// -100031, -100034 and -100035, with mbeEccReleaseAutoPosNotAllowed at -100038.
		/// </summary>
		mbeInvalidRelease = -100015,
		mbeInvalidFunctionIDofRelease = -100016,
		mbeReleaseInitAndLimitMustBe0 = -100017,
		mbeFunctionIdMustBe0 = -100018,
		mbeMembersNotContinuous = -100019,
		mbeStartEndCrossSectionTypeIncompatible = -100020,
		mbeInvalidRCCheckingParameters = -100021,
		mbeRCShrinkageEpsMustBePositive = -100022,
		mbeStirrupParametersAreInvalid = -100023,
		mbeShearCrackAngleIsInvalid = -100024,
		mbeInvalidSteelMaterialId = -100025,
		mbeInvalidStiffnessReduction = -100026,
		mbeStiffnessReductionNotAllowed = -100027,
		mbeInvalidStiffnessReductionMat = -100028,
		mbeRibEccTypeUsedOnBeam = -100029,
		mbeReleaseFunctionIndexError = -100030,
		mbeReleaseInvalidType = -100031,
		mbeInvalidRefZ = -100032,
		mbeInvalidLineType = -100033,
		mbeReleaseInvalidMaterial = -100034,
		mbeReleaseInvalidComponent = -100035,
		mbeSpringTypeIncompatible = -100036,
		mbeSpringIndexOutOfBounds = -100037,
		mbeEccReleaseAutoPosNotAllowed = -100038,
		mbeInvalidRefLine = -100039,
		/// <summary>
		/// mbeArrayLengthMismatch, at -100040, is the lowest code in this enum.
		/// </summary>
		mbeArrayLengthMismatch = -100040
	}
}
