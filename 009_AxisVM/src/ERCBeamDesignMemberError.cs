/*
 * Lists RC beam design member error codes from -100001 down to -100023 with no gaps. Unlike the
 * other enums here, it has no Guid attribute and no using directives. Names shared with
 * ERCBeamDesignError carry different values, so InvalidThetaValue is -100019 here and -100023
 * there.
 */
namespace AxisVM
{
	public enum ERCBeamDesignMemberError
	{
		rcbdmeLineListIsEmpty = -100001,
		rcbdmeInvalidLineId = -100002,
		rcbdmeInvalidLines = -100003,
		rcbdmeNotConnectingLines = -100004,
		rcbdmePrestressedBeamsNotSupported = -100005,
		rcbdmeErrorSettingMembers = -100006,
		rcbdmeArrayLengthMismatch = -100007,
		rcbdmeInvalidDesignParameters = -100008,
		rcbdmeInvalidMaterialId = -100009,
		rcbdmeInvalidRebarMaterial = -100010,
		rcbdmeInvalidStirrupMaterial = -100011,
		rcbdmeInvalidStirrupDiameter = -100012,
		rcbdmeInvalidStirrupLegs = -100013,
		rcbdmeInvalidTopCover = -100014,
		rcbdmeInvalidLeftCover = -100015,
		rcbdmeInvalidRightCover = -100016,
		rcbdmeInvalidBottomCover = -100017,
		rcbdmeEnvironmentClassNotValidForUsedDesignCode = -100018,
		rcbdmeInvalidThetaValue = -100019,
		rcbdmeInvalidShrinkageValue = -100020,
		rcbdmeDesignCodeParametersNotValidForUsedDesignCode = -100021,
		rcbdmeInvalidThetaLCRValue = -100022,
		rcbdmeInvalidCrossSectionDimension = -100023
	}
}
