/*
 * Lists the negative codes returned when a domain's geometry, materials, reinforcement or special
 * slab settings fail validation. Codes run from -100001 to -100088, one step per member in
 * declaration order, so the last declared member has the most negative code. Related checks mostly
 * sit together: hollow core at -100052 to -100057, trapezoidal at -100058 to -100069, composite
 * rib at -100070 to -100074, ribbed at -100075 to -100083 and XLAM at -100084 to -100086.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    [Guid("E711C853-FEE4-429F-92D0-7AD253D2C694")]
    public enum EDomainsError
    {
        /// <summary>
        /// -100001 is also deInvalidText in EDimensionsError and deNodeIndexOutOfBounds in
        /// EDisplacementsError, all with the de prefix, so the prefix alone does not identify the
        /// source enum.
        /// </summary>
        deEmptyContour = -100001,
        deMoreThanOneCountourFound = -100002,
        deEmptyHole = -100003,
        deMoreThanOneHoleFound = -100004,
        /// <summary>
        /// doeCOMError uses a different prefix but stays in the numeric run at -100005.
        /// </summary>
        doeCOMError = -100005,
        deConcreteIdIndexOutOfBounds = -100006,
        deRebarSteelGradeIdIndexOutOfBounds = -100007,
        deThicknessMustBePositive = -100008,
        deRebarPosMustBePositive = -100009,
        dePhiMustBePositiveOrZero = -100010,
        deNuMustBePositiveOrZero = -100011,
        deTauaMustBePositiveOrZero = -100012,
        deAggregateSizeMustBePositive = -100013,
        deStoreyIdOutOfBounds = -100014,
        deReinforcementParametersNotExists = -100015,
        deHoleNotInDomainPlane = -100016,
        dePropertyNotValidForThisDomainSurfaceType = -100017,
        defseMustBePositive = -100018,
        deParametersRecordNotValidForUsedDesignCode = -100019,
        deConcreteCoverMustBePositive = -100020,
        deRebarDiameterMustBePositive = -100021,
        deInvalidGroupID = -100022,
        deXLMmoduleNotAvailable = -100023,
        deEnvironmentClassNotValidForUsedDesignCode = -100024,
        deDomainIsNotMeshed = -100025,
        deAlphaVRdmaxIsInvalid = -100026,
        deThetaVRdmaxIsInvalid = -100027,
        deShrinkageEpsMustBePositive = -100028,
        deRCNonlinearSurfTypeIsInvalid = -100029,
        deAlphaAngleIsInvalid = -100030,
        deBetaAngleIsInvalid = -100031,
        de_k_torsionIsInvalid = -100032,
        de_k_shearIsInvalid = -100033,
        de_k_bendingIsInvalid = -100034,
        /// <summary>
        /// The three custom stiffness matrix checks (-100035 to -100037) report the undefined,
        /// NonSymetric and NonPositiveDefine cases as separate codes.
        /// </summary>
        deCustomStiffnessMatrixUndefined = -100035,
        deCustomStiffnessMatrixNonSymetric = -100036,
        deCustomStiffnessMatrixNonPositiveDefine = -100037,
        deLimitingCrackWidthIsInvalid = -100038,
        dePolyLineIsNotContinuous = -100039,
        deLineDoesNotReachDomainEdge = -100040,
        deNoSelectedLine = -100041,
        deNoSelectedLineAndDomain = -100042,
        deMaterialIndex = -100043,
        deReferenceIndexOutOfBounds = -100044,
        deDomainInvalidType = -100045,
        deElasticFoundationNegative = -100046,
        deInvalidCharacteristics = -100047,
        deInvalidStiffnessReduction = -100048,
        deStiffnessReductionNotAllowed = -100049,
        deInvalidStiffnessReductionMat = -100050,
        deInvalidReinfParamForTrapezoidal = -100051,
        deInvalidHollowCoreDirection = -100052,
        deInvalidHollowCoreHoletype = -100053,
        deHollowCoreDMustBePositive = -100054,
        deHollowCoreFiMustBePositive = -100055,
        deHollowCoreBMustBePositive = -100056,
        deHollowCoreHMustBePositive = -100057,
        deTrapezoidalInvalidDirection = -100058,
        deTrapezoidalInvalidMaterial = -100059,
        deTrapezoidal_h_MustBePositive = -100060,
        deTrapezoidal_t_MustBePositive = -100061,
        deTrapezoidal_v_MustBePositive = -100062,
        deTrapezoidal_d_MustBePositive = -100063,
        deTrapezoidal_b_MustBePositive = -100064,
        deTrapezoidal_w_MustBePositive = -100065,
        deTrapezoidal_p_MustNotBeNegative = -100066,
        deTrapezoidal_eta_OutOfRange = -100067,
        deTrapezoidal_ht_Mismatch = -100068,
        deTrapezoidal_dbw_Mismatch = -100069,
        deCompositeRibInvalidMaterial = -100070,
        deCompositeRibInvalidCrossSection = -100071,
        deCompositeRibInvalidDirection = -100072,
        deCompositeRib_d_TooSmall = -100073,
        deCompositeRibInvalidEccType = -100074,
        deNotARibbedDomain = -100075,
        deRibbedNotUniformThickness = -100076,
        deRibbedRibHTooSmall = -100077,
        deRibbed_w_MustBePositive = -100078,
        deRibbed_OverlappingRibs = -100079,
        deRibbed_ExcTooLarge = -100080,
        deRibbed_EC_ThicknessTooSmall = -100081,
        deRibbed_EC_h_TooLarge = -100082,
        deRibbed_EC_d_TooLarge = -100083,
        deXLAM_NotTimber = -100084,
        deXLAM_DesignCodeConflict = -100085,
        deXLAM_InvalidKDEF = -100086,
        /// <summary>
        /// This trapezoidal h check is -100087, outside the -100058 to -100069 trapezoidal run and
        /// distinct from deTrapezoidal_h_MustBePositive at -100060, so matching trapezoidal errors
        /// by range misses it.
        /// </summary>
        deTrapezoidal_h_MustNotBeNegative = -100087,
        /// <summary>
        /// This is the last code, -100088; every member has an explicit value, so a new member
        /// needs its own number.
        /// </summary>
        deHoleContourExceedsDomainContour = -100088,
    }
}
