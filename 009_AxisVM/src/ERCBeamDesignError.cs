/*
 * Lists RC beam design error codes from -100001 down to -100029, one per member with no gaps,
 * under a fixed COM Guid. Many names match ERCBeamDesignMemberError, but the values differ; for
 * example, the prestressed beam code is -100001 here and -100005 there.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("E26F8C87-0D81-4A43-A028-DD27BA73D044")]
	public enum ERCBeamDesignError
	{
		rcbdePrestressedBeamsNotSupported = -100001,
		rcbdeErrorSettingLines = -100002,
		rcbdeInvalidLoadCaseId = -100003,
		rcbdeInvalidLoadCombinationId = -100004,
		rcbdeInvalidCombinationOfLoadCaseAndLoadLevel = -100005,
		rcbdeInvalidCombinationOfLoadCombinationAndLoadLevel = -100006,
		rcbdeInvalidMaterialId = -100007,
		rcbdeInvalidArrayLength = -100008,
		rcbdeInvalidAnalysisType = -100009,
		/// <summary>
		/// The four InvalidValue codes, from -100010 to -100013, cover bw, h, hf and beff in that
		/// order.
		/// </summary>
		rcbdeInvalidValue_bw = -100010,
		rcbdeInvalidValue_h = -100011,
		rcbdeInvalidValue_hf = -100012,
		rcbdeInvalidValue_beff = -100013,
		rcbdeInvalidRebarMaterial = -100014,
		rcbdeInvalidStirrupMaterial = -100015,
		rcbdeInvalidStirrupDiameter = -100016,
		rcbdeInvalidStirrupLegs = -100017,
		rcbdeInvalidBottomPos = -100018,
		rcbdeInvalidTopPos = -100019,
		rcbdeInvalidAst_min = -100020,
		rcbdeInvalidAsb_min = -100021,
		rcbdeErrorSettingMembers = -100022,
		rcbdeInvalidThetaValue = -100023,
		rcbdeDesignCodeParametersNotValidForUsedDesignCode = -100024,
		rcbdeEnvironmentClassNotValidForUsedDesignCode = -100025,
		rcbdeInvalidEnvelopeID = -100026,
		rcbdeInvalidShrinkageValue = -100027,
		rcbdeInvalidDesignParameters = -100028,
		rcbdeInvalidPlasticHingeParams = -100029
	}
}
