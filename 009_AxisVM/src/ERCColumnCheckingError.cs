/*
 * Lists RC column checking error codes from -100001 down to -100028, one per member with no gaps,
 * under a fixed COM Guid. Codes -100003 to -100006 carry the same names and values as in
 * ERCBeamDesignError, so rccceInvalidLoadCaseId and rcbdeInvalidLoadCaseId both equal -100003.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
	[Guid("7D65E38C-41A6-41C4-A024-C1971745791B")]
	public enum ERCColumnCheckingError
	{
		rccceInvalidLineId = -100001,
		rccceInvalidMemberId = -100002,
		rccceInvalidLoadCaseId = -100003,
		rccceInvalidLoadCombinationId = -100004,
		rccceInvalidCombinationOfLoadCaseAndLoadLevel = -100005,
		rccceInvalidCombinationOfLoadCombinationAndLoadLevel = -100006,
		rccceColumnReinforcementParametersNotSet = -100007,
		rccceCapacityCurveCannotBeGenerated = -100008,
		rccceInvalidRebarSteelGradeId = -100009,
		rccceInvalidConcreteMaterialId = -100010,
		rccceInvalidColumnRebarsId = -100011,
		rccceCapacityCurveNotYetGenerated = -100012,
		rccceDifferentColumnReinforcementParameters = -100013,
		rccceInvalidArrayLength = -100014,
		rccceInvalidAnalysisType = -100015,
		rccceExcentricity = -100016,
		rccceColumnReinforcementNoForces = -100017,
		rccceInvalidEnvelopeID = -100018,
		rccceInvalidDesignParameters = -100019,
		/// <summary>
		/// The shrinkage, stirrup and shear crack codes here sit at -100020, -100022 and -100023.
		/// They share names with EMembersError, where they are -100022, -100023 and -100024.
		/// </summary>
		rccceShrinkageEpsMustBePositive = -100020,
		rccceVTCheckIsNotSupported = -100021,
		rccceStirrupParametersAreInvalid = -100022,
		rccceShearCrackAngleIsInvalid = -100023,
		rccceVTCapacityDesignIsNotSupported = -100024,
		rccceInvalidSteelMaterialId = -100025,
		rccceColumnCheckingIsNotSupported = -100026,
		rccceMixedDesignSituation = -100027,
		rccceErrorInFireDesignCalculation = -100028
	}
}
