namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Error codes start at -100001 and count down, so they cannot collide with zero or with
    /// positive return values. The same numbers are reused across the error enums here, which means
    /// a code is only meaningful together with the enum of the call that returned it.
    /// </summary>
    [Guid("131231B7-3C7A-4533-9C58-9495D4F2261A")]
    public enum ERCDesignMemberError
    {
        /// <summary>
        /// The specified line list is empty.
        /// </summary>
        rcbdmeLineListIsEmpty = -100001,
        /// <summary>
        /// The specified line id does not exist.
        /// </summary>
        rcbdmeInvalidLineId = -100002,
        /// <summary>
        /// The design member could not be created from the specified line.
        /// </summary>
        rcbdmeInvalidLines = -100003,
        /// <summary>
        /// Beams, columns cannot be handled together with walls or slabs.
        /// </summary>
        rcbdmeNotConnectingLines = -100004,
        /// <summary>
        /// Prestressed beams are not supported by the module.
        /// </summary>
        rcbdmePrestressedBeamsNotSupported = -100005,
        /// <summary>
        /// The member could not be created.
        /// </summary>
        rcbdmeErrorSettingMembers = -100006,
        /// <summary>
        /// The length of the input arrays do not correspond.
        /// </summary>
        rcbdmeArrayLengthMismatch = -100007,
        /// <summary>
        /// The design parameters contain invalid values.
        /// </summary>
        rcbdmeInvalidDesignParameters = -100008,
        /// <summary>
        /// The concrete material is invalid.
        /// </summary>
        rcbdmeInvalidMaterialId = -100009,
        /// <summary>
        /// The longitudal rebar material is invalid for bars.
        /// </summary>
        rcbdmeInvalidRebarMaterial = -100010,
        /// <summary>
        /// The stirrup rebar material is invalid.
        /// </summary>
        rcbdmeInvalidStirrupMaterial = -100011,
        /// <summary>
        /// The stirrup diameter is invalid for the longitudal reinforcement of bars.
        /// </summary>
        rcbdmeInvalidStirrupDiameter = -100012,
        /// <summary>
        /// The number of legs is invalid.
        /// </summary>
        rcbdmeInvalidStirrupLegs = -100013,
        /// <summary>
        /// The top concrete cover is invalid.
        /// </summary>
        rcbdmeInvalidTopCover = -100014,
        /// <summary>
        /// The left concrete cover is invalid.
        /// </summary>
        rcbdmeInvalidLeftCover = -100015,
        /// <summary>
        /// The right concrete cover is invalid.
        /// </summary>
        rcbdmeInvalidRightCover = -100016,
        /// <summary>
        /// The bottom concrete cover is invalid.
        /// </summary>
        rcbdmeInvalidBottomCover = -100017,
        /// <summary>
        /// The environment class does not match with the Eurocode parameters.
        /// </summary>
        rcbdmeEnvironmentClassNotValidForUsedDesignCode = -100018,
        /// <summary>
        /// The angular distance of vertical stirrup legs is invalid.
        /// </summary>
        rcbdmeInvalidThetaValue = -100019,
        /// <summary>
        /// The shrinkage value is invalid.
        /// </summary>
        rcbdmeInvalidShrinkageValue = -100020,
        /// <summary>
        /// The parameters does not match with the SIA 262 design code.
        /// </summary>
        rcbdmeDesignCodeParametersNotValidForUsedDesignCode = -100021,
        /// <summary>
        /// The minimal cotangent value is invalid.
        /// </summary>
        rcbdmeInvalidThetaLCRValue = -100022,
        /// <summary>
        /// One or more cross section dimensions are invalid.
        /// </summary>
        rcbdmeInvalidCrossSectionDimension = -100023,
    }

    /// <summary>
    /// Values are sequential from 0. The order matters to callers that store the raw integer.
    /// </summary>
    [Guid("3D3F652D-955F-4F6C-8BFB-6648966809E3")]
    public enum ERCDesignUnitType
    {
        rcdut_RebarDia = 0,
        rcdut_RebarDistance = 1,
        rcdut_ReinfArea = 2,
        rcdut_ShearReinfArea = 3,
        rcdut_Cracking = 4,
        rcdut_Eccentricity = 5,
    }

    /// <summary>
    /// Element types that can take part in nonlinear surface material
    /// </summary>
    [Guid("E95C2933-06A6-4BF8-8F50-E7A4ED1A22FB")]
    public enum ERCNonlinearSurfType
    {
        /// <summary>
        /// Element is a Shell
        /// </summary>
        rcnlst_Shell = 0,
        /// <summary>
        /// Element is a Wall
        /// </summary>
        rcnlst_Wall = 1,
        /// <summary>
        /// Element is a Slab
        /// </summary>
        rcnlst_Slab = 2,
    }

    /// <summary>
    /// The numbers here overlap ERCDesignMemberError, EReinforcementCheckError and the other error
    /// enums, so a returned code has to be read against this enum specifically.
    /// </summary>
    [Guid("28356964-316F-4D60-B9E2-0C324BD22174")]
    public enum ERebarSteelGradesError
    {
        /// <summary>
        /// National Design Code for rebar material not valid
        /// </summary>
        rsgeIllegalNationalDesignCode = -100001,
        /// <summary>
        /// Non-positive modulus of elasticity
        /// </summary>
        rsgeNonPositive_E = -100002,
        /// <summary>
        /// Non-positive strain (ssh) in parabola-rectangle stress strain diagram
        /// </summary>
        rsgeNonPositive_ssh = -100003,
        /// <summary>
        /// Non-positive strain (es0) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_es0 = -100004,
        /// <summary>
        /// Non-positive strain (esh) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_esh = -100005,
        /// <summary>
        /// Non-positive design limit value of steel yield strength
        /// </summary>
        rsgeNonPositive_fyd = -100006,
        /// <summary>
        /// Non-positive strain (es1) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_es1 = -100007,
        /// <summary>
        /// Non-positive strain (esu) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_esu = -100008,
        /// <summary>
        /// Non-positive steel material strain relative to yield stress (Ra) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_Ra = -100009,
        /// <summary>
        /// Non-positive multiplicator (mat) in bilinear stress-strain diagram
        /// </summary>
        rsgeNonPositive_mat = -100010,
        /// <summary>
        /// Non-positive value of steel yield strength in hardened state (fsrep) in specific diagram for stressed tendons
        /// </summary>
        rsgeNonPositive_fsrep = -100011,
        /// <summary>
        /// Non-positive value of steel yield strength (fs) in specific diagram for stressed tendons
        /// </summary>
        rsgeNonPositive_fs = -100012,
        /// <summary>
        /// Non-positive characteristic steel yield strength (fyk) in diagram without plateau
        /// </summary>
        rsgeNonPositive_fyk = -100013,
        /// <summary>
        /// Non-positive characteristic steel material strain at max. strength (Epsuk) in diagram without plateau
        /// </summary>
        rsgeNonPositive_Epsuk = -100014,
        /// <summary>
        /// Non-positive partial factor of reinforcement
        /// </summary>
        rsgeNonPositive_GammaS = -100015,
        /// <summary>
        /// Non-positive characteristic yield strength (fsk) in diagram with plateau
        /// </summary>
        rsgeNonPositive_fsk = -100016,
        /// <summary>
        /// Non-positive characteristic strength ratio (ks) in diagram with plateau
        /// </summary>
        rsgeNonPositive_ks = -100017,
        /// <summary>
        /// Non-positive design steel material strain at max. strength (Epsud) in diagram with plateau
        /// </summary>
        rsgeNonPositive_Epsud = -100018,
        /// <summary>
        /// Steel stress-strain diagram with given parameters not found
        /// </summary>
        rsgeNotFound = -100019,
    }

    /// <summary>
    /// The member comments limit these values to one setter only.
    /// </summary>
    [Guid("FB452659-9763-46F4-8D83-29280EECE26E")]
    public enum ERebarType
    {
        /// <summary>
        /// The rebar is a ribbed reinforcing steel. (`AxisVM::IRebarSteelGrade::SetType` only)
        /// </summary>
        rtRibbed = 0,
        /// <summary>
        /// The rebar is a welded reinforcing steel. (`AxisVM::IRebarSteelGrade::SetType` only)
        /// </summary>
        rtWelded = 1,
        /// <summary>
        /// The rebar is a smooth reinforcing steel. (`AxisVM::IRebarSteelGrade::SetType` only)
        /// </summary>
        rtSmooth = 2,
    }

    /// <summary>
    /// rtNone is last, at 5, rather than 0, so a zero value means rtPoint, not "no reference".
    /// </summary>
    [Guid("4C444CE5-9DA3-4583-A46D-9A4FF92FE442")]
    public enum EReferenceType
    {
        rtPoint = 0,
        rtVector = 1,
        rtAxis = 2,
        rtPlane = 3,
        rtBeta = 4,
        rtNone = 5,
    }

    /// <summary>
    /// These four values run 0 to 3 in the same order as rc_rAsbx through rc_rAsty in
    /// EResultComponent, which start at 1200, so each EResultComponent value is the EReinforcement
    /// value plus 1200.
    /// </summary>
    [Guid("82BA0D82-6624-44FA-8142-B3189D7CFE96")]
    public enum EReinforcement
    {
        rAsbx = 0,
        rAsby = 1,
        rAstx = 2,
        rAsty = 3,
    }

    /// <summary>
    /// rcActualAndCalculated = 2 is a separate mode of its own and not a bitwise combination of the
    /// other two, so the values must not be OR-ed together.
    /// </summary>
    [Guid("2ABFE191-CE13-4B20-A63B-70AC61163D70")]
    public enum EReinforcementCalculation
    {
        /// <summary>
        /// Actual reinforcement is calculated.
        /// </summary>
        rcActual = 0,
        /// <summary>
        /// Calculated  reinforcement is calculated.
        /// </summary>
        rcCalculated = 1,
        /// <summary>
        /// A combination of actual and calculated reinforcement is calculated.
        /// </summary>
        rcActualAndCalculated = 2,
    }

    /// <summary>
    /// The values run from -100001 down to -100013 without gaps. A new code should take the next
    /// lower number rather than reuse one, because clients compare the raw integers.
    /// </summary>
    [Guid("51FE6164-EAD5-4B00-93D0-0A99AFC90A9B")]
    public enum EReinforcementCheckError
    {
        /// <summary>
        /// Internal COM error.
        /// </summary>
        rceCOMError = -100001,
        /// <summary>
        /// Load case index out of bounds.
        /// </summary>
        rceLoadCaseIdIndexOutOfBounds = -100002,
        /// <summary>
        /// Load combination index out of bounds.
        /// </summary>
        rceLoadCombinationIdIndexOutOfBounds = -100003,
        /// <summary>
        /// The analysis type is not supported by the current algorithm.
        /// </summary>
        rceInvalidAnalysisType = -100004,
        /// <summary>
        /// A load combination type can be rejected here by the current national design code even
        /// when it is valid under another code.
        /// </summary>
        rceCombinationTypeNotValidForCurrentNationalDesignCode = -100005,
        /// <summary>
        /// When the results are based on constructional stages, the use of LoadCaseId
        /// and LoadLevelIndex together is prohibited.
        /// </summary>
        rceInvalidCombinationOfLoadCaseAndLoadLevel = -100006,
        /// <summary>
        /// When the results are based on constructional stages, the use of LoadCombinationId
        /// and LoadLevelIndex together is prohibited.
        /// </summary>
        rceInvalidCombinationOfLoadCombinationAndLoadLevel = -100007,
        /// <summary>
        /// The five codes from -100008 to -100013 cover results read for a particular construction
        /// stage or for staged analysis as a whole.
        /// </summary>
        rceNotValidLoadCaseInActualStage = -100008,
        rceNotValidLoadCombinationInActualStage = -100009,
        rceNotValidEnvelopeUIDInActualStage = -100010,
        rceNotValidCriticalCombinationInActualStage = -100011,
        rceNoResultsInStages = -100012,
        rceNoStages = -100013,
    }

    /// <summary>
    /// Enumeration of all possible dimension check results.
    /// </summary>
    [Guid("34451198-1B48-4304-9A8C-B03CE8BAC846")]
    public enum EReinforcementCheckStatus
    {
        /// <summary>
        /// scsNotAvailable is 0, so an uninitialised status reads as "no result" and not as a pass.
        /// </summary>
        scsNotAvailable = 0,
        scsOK = 1,
        scsFail = 2
    }

    /// <summary>
    /// rdNone is 2, not 0, so a zero value means the X direction.
    /// </summary>
    [Guid("042DC5A4-10F8-4F21-B2F5-4724EDBE23EC")]
    public enum EReinforcementDirection
    {
        rdX = 0,
        rdY = 1,
        rdNone = 2,
    }

    /// <summary>
    /// Enumeration of all available check results for unreinforced concrete nodes.
    /// </summary>
    [Guid("C5114A70-B81B-44D2-BD79-906398856A25")]
    public enum EReinforcementStatus
    {
        /// <summary>
        /// rsOK is 0. The X and Y variants of each condition are distinct values and are not flags
        /// that can be combined.
        /// </summary>
        rsOK = 0,
        rsComprReinforcementNeededX = 1,
        rsComprReinforcementNeededY = 2,
        rsCannotBeReinforcedX = 3,
        rsCannotBeReinforcedY = 4
    }

    /// <summary>
    /// Enumeration of reinforcement types.
    /// </summary>
    [Guid("03C9E4AB-7844-4C8D-9B4B-3E77123794C2")]
    public enum EReinforcementType
    {
        rtyp_Ortho = 0,
        rtyp_Skew = 1
    }

    /// <summary>
    /// rptRatio takes a position relative to the element length, while rptLength takes an absolute
    /// length, so the same number means different things under each.
    /// </summary>
    [Guid("44418894-94D0-4E07-8ECF-6EDD0B7810A5")]
    public enum EReleasePosType
    {
        /// <summary>
        /// Positioning is done automatically with respect to the complete structure
        /// </summary>
        rptAuto = 0,
        /// <summary>
        /// Positioning relative to the length of the element
        /// </summary>
        rptRatio = 1,
        /// <summary>
        /// Positioning by absolute length
        /// </summary>
        rptLength = 2
    }

    /// <summary>
    /// rtRigid is 0, so a default-initialised value means a rigid release.
    /// </summary>
    [Guid("DC2F1A96-6729-4367-98EA-0AF9587E70AC")]
    public enum EReleaseType
    {
        rtRigid = 0,
        rtHinged = 1,
        rtSemiRigid = 2,
        rtPlastic = 3,
        rtPushover = 4
    }

    /// <summary>
    /// These values must not be confused with ERenamerTarget, whose members are positive and use
    /// the same rnmr_ prefix.
    /// </summary>
    [Guid("18478B4A-FF2E-4853-B418-C84952735611")]
    public enum ERenamerError
    {
        /// <summary>
        /// Internal error.
        /// </summary>
        rnmr_InternalError = -100001,
        /// <summary>
        /// Invalid name template.
        /// </summary>
        rnmr_InvalidNameTemplate = -100002,
        /// <summary>
        /// Invalid first number or order position.
        /// </summary>
        rnmr_InvalidFirstIndex = -100003
    }

    /// <summary>
    /// Numbering starts at 1, not 0, so a default-initialised variable of this enum (which holds 0)
    /// names no target.
    /// </summary>
    [Guid("96F72450-CCD7-420C-9A65-70758E59141E")]
    public enum ERenamerTarget
    {
        /// <summary>
        /// Rename nodes.
        /// </summary>
        rnmr_Node = 1,
        /// <summary>
        /// Rename trusses.
        /// </summary>
        rnmr_Truss = 2,
        /// <summary>
        /// Rename beams.
        /// </summary>
        rnmr_Beam = 3,
        /// <summary>
        /// Rename ribs.
        /// </summary>
        rnmr_Rib = 4,
        /// <summary>
        /// Rename domains.
        /// </summary>
        rnmr_Domain = 5,
        /// <summary>
        /// Rename nodal supports.
        /// </summary>
        rnmr_NodeSupport = 6,
        /// <summary>
        /// Rename member supports.
        /// </summary>
        rnmr_MemberSupport = 7,
        /// <summary>
        /// Rename domain supports.
        /// </summary>
        rnmr_DomainSupport = 8,
        /// <summary>
        /// Rename steel design members.
        /// </summary>
        rnmr_SteelDesignMember = 9,
        /// <summary>
        /// Rename timber design members.
        /// </summary>
        rnmr_TimberDesignMember = 10,
        /// <summary>
        /// Rename RC beam design members.
        /// </summary>
        rnmr_RCBeamDesignMember = 11
    }

    /// <summary>
    /// Each component is sent to the program as a plain integer, so renumbering or reusing an
    /// existing value silently changes which result a client reads. Values are grouped by hundreds
    /// (1xx, 2xx, 3xx and so on, and 100xx and 101xx at the end), and gaps inside a group, such as
    /// 317, 318 and 703, are left unassigned.
    /// </summary>
    [Guid("A946B80F-F96A-4FD9-B912-4374FF26597D")]
    public enum EResultComponent
    {
        rc_lsSmin = 0,
        rc_lsSmax = 1,
        rc_lsVmin = 2,
        rc_lsVmax = 3,
        rc_lsSomin = 4,
        rc_lsSomax = 5,
        rc_lsVymean = 6,
        rc_lsVzmean = 7,
        rc_lsSminMax = 8,
        rc_lsVminMax = 9,
        rc_lsSominMax = 10,
        rc_lsSeffMin = 11,
        rc_lsSeffMax = 12,
        rc_lsSeffMinMax = 13,
        rc_lsfyMin = 14,
        rc_lsfyMax = 15,
        rc_lsfyMinMax = 16,
        rc_lsUMin = 17,
        rc_lsUMax = 18,
        rc_lsUMinMax = 19,
        rc_lsBMin = 20,
        rc_lsBMax = 21,
        rc_lsBMinMax = 22,
        /// <summary>
        /// Top, middle and bottom stress values share a layout. The last digit picks the component
        /// and the tens digit picks the layer: for example rc_ssSxx_Top = 100, rc_ssSxx_Middle =
        /// 110 and rc_ssSxx_Bottom = 120.
        /// </summary>
        rc_ssSxx_Top = 100,
        rc_ssSyy_Top = 101,
        rc_ssSxy_Top = 102,
        rc_ssSxz_Top = 103,
        rc_ssSyz_Top = 104,
        rc_ssSVM_Top = 105,
        rc_ssS1_Top = 106,
        rc_ssS2_Top = 107,
        rc_ssAs_Top = 108,
        rc_ssSxx_Middle = 110,
        rc_ssSyy_Middle = 111,
        rc_ssSxy_Middle = 112,
        rc_ssSxz_Middle = 113,
        rc_ssSyz_Middle = 114,
        rc_ssSVM_Middle = 115,
        rc_ssS1_Middle = 116,
        rc_ssS2_Middle = 117,
        rc_ssAs_Middle = 118,
        rc_ssSxx_Bottom = 120,
        rc_ssSyy_Bottom = 121,
        rc_ssSxy_Bottom = 122,
        rc_ssSxz_Bottom = 123,
        rc_ssSyz_Bottom = 124,
        rc_ssSVM_Bottom = 125,
        rc_ssS1_Bottom = 126,
        rc_ssS2_Bottom = 127,
        rc_ssAs_Bottom = 128,
        /// <summary>
        /// The components added from 129 onward follow a second pattern of eight values per layer
        /// instead of the base-plus-ten rule above. For example rc_ssSzz_Top = 129, rc_ssSzz_Middle
        /// = 137 and rc_ssSzz_Bottom = 145, each 8 apart.
        /// </summary>
        rc_ssSzz_Top = 129,
        rc_ssSeff_Top = 130,
        rc_ssfy_Top = 131,
        rc_ssU_Top = 132,
        rc_ssState_Top = 133,
        rc_ssByy_Top = 134,
        rc_ssBzz_Top = 135,
        rc_ssBxy_Top = 136,
        rc_ssSzz_Middle = 137,
        rc_ssSeff_Middle = 138,
        rc_ssfy_Middle = 139,
        rc_ssU_Middle = 140,
        rc_ssState_Middle = 141,
        rc_ssByy_Middle = 142,
        rc_ssBzz_Middle = 143,
        rc_ssBxy_Middle = 144,
        rc_ssSzz_Bottom = 145,
        rc_ssSeff_Bottom = 146,
        rc_ssfy_Bottom = 147,
        rc_ssU_Bottom = 148,
        rc_ssState_Bottom = 149,
        rc_ssByy_Bottom = 150,
        rc_ssBzz_Bottom = 151,
        rc_ssBxy_Bottom = 152,
        rc_lfNx = 200,
        rc_lfVy = 201,
        rc_lfVz = 202,
        rc_lfTx = 203,
        rc_lfMy = 204,
        rc_lfMz = 205,
        rc_lfMyD = 206,
        rc_lfVxz = 207,
        rc_sfNx = 300,
        rc_sfNy = 301,
        rc_sfNxy = 302,
        rc_sfMx = 303,
        rc_sfMy = 304,
        rc_sfMxy = 305,
        rc_sfVxz = 306,
        rc_sfVyz = 307,
        rc_sfvSz = 308,
        rc_sfN1 = 309,
        rc_sfN2 = 310,
        rc_sfAn = 311,
        rc_sfM1 = 312,
        rc_sfM2 = 313,
        rc_sfAm = 314,
        rc_sfNxD = 315,
        rc_sfNyD = 316,
        rc_sfMxDp = 319,
        rc_sfMxDm = 320,
        rc_sfMyDp = 321,
        rc_sfMyDm = 322,
        rc_sfAvRz = 323,
        rc_sfAn1 = 324,
        rc_sfAn2 = 325,
        rc_sfAm1 = 326,
        rc_sfAm2 = 327,
        rc_nsfRx = 400,
        rc_nsfRy = 401,
        rc_nsfRz = 402,
        rc_nsfRxx = 403,
        rc_nsfRyy = 404,
        rc_nsfRzz = 405,
        rc_nsfRr = 406,
        rc_nsfRrr = 407,
        rc_nsfRxyz = 408,
        rc_nsfRxxyyzz = 409,
        rc_nsfRalpha = 410,
        rc_lsfRx = 500,
        rc_lsfRy = 501,
        rc_lsfRz = 502,
        rc_lsfRxx = 503,
        rc_lsfRyy = 504,
        rc_lsfRzz = 505,
        rc_lsfRr = 506,
        rc_lsfRrr = 507,
        rc_ssfRx = 600,
        rc_ssfRy = 601,
        rc_ssfRz = 602,
        rc_ssfRr = 603,
        rc_sfRx = 700,
        rc_sfRy = 701,
        rc_sfRz = 702,
        rc_sfRxx = 704,
        rc_sfRyy = 705,
        rc_sfRzz = 706,
        rc_gfNx = 800,
        rc_ecfNx = 900,
        rc_ecfVy = 901,
        rc_ecfVz = 902,
        rc_ecfTx = 903,
        rc_ecfMy = 904,
        rc_ecfMz = 905,
        /// <summary>
        /// The _NN and _LL families differ by exactly 10 for the same component, for example
        /// rc_lefNx_NN = 1000 and rc_lefNx_LL = 1010.
        /// </summary>
        rc_lefNx_NN = 1000,
        rc_lefVy_NN = 1001,
        rc_lefVz_NN = 1002,
        rc_lefTx_NN = 1003,
        rc_lefMy_NN = 1004,
        rc_lefMz_NN = 1005,
        rc_lefNx_LL = 1010,
        rc_lefVy_LL = 1011,
        rc_lefVz_LL = 1012,
        rc_lefTx_LL = 1013,
        rc_lefMy_LL = 1014,
        rc_lefMz_LL = 1015,
        rc_d_eX = 1101,
        rc_d_eY = 1102,
        rc_d_eZ = 1103,
        rc_d_fX = 1104,
        rc_d_fY = 1105,
        rc_d_fZ = 1106,
        rc_d_eR = 1107,
        rc_d_fR = 1108,
        rc_rAsbx = 1200,
        rc_rAsby = 1201,
        rc_rAstx = 1202,
        rc_rAsty = 1203,
        rc_rAsxbt = 1204,
        rc_rAsybt = 1205,
        rc_rAsxyb = 1206,
        rc_rAsxyt = 1207,
        rc_scVRdc = 1300,
        rc_scVEdMinusVRdc = 1301,
        rc_scVRdmax = 1302,
        rc_scVEdDivVRdmax = 1303,
        rc_scaVEd = 1304,
        rc_scAsw = 1305,
        /// <summary>
        /// rc_coBottom and rc_cw_wkb share the value 1400, so a switch over EResultComponent cannot
        /// list both as case labels, and converting 1400 back to a name yields only one of them.
        /// </summary>
        rc_coBottom = 1400,
        rc_cw_wkb = 1400,
        /// <summary>
        /// rc_coTop and rc_cw_wkt share the value 1401, which gives the same round-trip and
        /// switch-label limits as the 1400 pair above.
        /// </summary>
        rc_coTop = 1401,
        rc_cw_wkt = 1401,
        rc_cw_wk2b = 1402,
        rc_cw_wk2t = 1403,
        rc_cw_wRb = 1404,
        rc_cw_wRt = 1405,
        rc_cw_wS2b = 1406,
        rc_cw_wS2t = 1407,
        rc_veX = 1500,
        rc_veY = 1501,
        rc_veZ = 1502,
        rc_veXX = 1503,
        rc_veYY = 1504,
        rc_veZZ = 1505,
        rc_veR = 1506,
        rc_veRR = 1507,
        rc_acX = 1600,
        rc_acY = 1601,
        rc_acZ = 1602,
        rc_acXX = 1603,
        rc_acYY = 1604,
        rc_acZZ = 1605,
        rc_acR = 1606,
        rc_acRR = 1607,
        rc_arAsxb = 1700,
        rc_arAsyb = 1701,
        rc_arAsxt = 1702,
        rc_arAsyt = 1703,
        rc_arAsxbt = 1704,
        rc_arAsybt = 1705,
        rc_rdAsxb = 1800,
        rc_rdAsyb = 1801,
        rc_rdAsxt = 1802,
        rc_rdAsyt = 1803,
        rc_ilPx1 = 1900,
        rc_ilPy1 = 1901,
        rc_ilPz1 = 1902,
        rc_sstExx = 2000,
        rc_sstEyy = 2001,
        rc_sstExy = 2002,
        rc_sstFzz = 2003,
        rc_sstKxx = 2004,
        rc_sstKyy = 2005,
        rc_sstKxy = 2006,
        rc_sstExz = 2007,
        rc_sstEyz = 2008,
        rc_sstEsz = 2009,
        rc_sstE1 = 2010,
        rc_sstE2 = 2011,
        rc_sstAe = 2012,
        rc_sstK1 = 2013,
        rc_sstK2 = 2014,
        rc_sstAk = 2015,
        rc_ivDnx = 2100,
        rc_ivDny = 2101,
        rc_ivDnxy = 2102,
        rc_ivDmx = 2103,
        rc_ivDmy = 2104,
        rc_ivDmxy = 2105,
        rc_ivDqx = 2106,
        rc_ivDqy = 2107,
        rc_bd_eX = 2200,
        rc_bd_eY = 2201,
        rc_bd_eZ = 2202,
        rc_bd_fX = 2203,
        rc_bd_fY = 2204,
        rc_bd_fZ = 2205,
        rc_bd_eR = 2206,
        rc_bd_fR = 2207,
        rc_rsSxb = 2300,
        rc_rsSyb = 2301,
        rc_rsSxt = 2302,
        rc_rsSyt = 2303,
        rc_rsSxbt = 2304,
        rc_rsSybt = 2305,
        rc_rReinfCheck = 2400,
        rc_ymEx = 2500,
        rc_ymEy = 2501,
        rc_vd_eX = 2600,
        rc_vd_eY = 2601,
        rc_vd_eZ = 2602,
        rc_vd_fX = 2603,
        rc_vd_fY = 2604,
        rc_vd_fZ = 2605,
        rc_vd_eR = 2606,
        rc_vd_fR = 2607,
        rc_sfMxD = 2700,
        rc_sfMyD = 2701,
        rc_sfMxU = 2702,
        rc_sfMyU = 2703,
        rc_sfMxDU = 2704,
        rc_sfMyDU = 2705,
        rc_sfMxDcr = 2800,
        rc_sfMyDcr = 2801,
        rc_sfMxUcr = 2802,
        rc_sfMyUcr = 2803,
        rc_sfMxDUcr = 2804,
        rc_sfMyDUcr = 2805,
        rc_arcrUtil = 2901,
        rc_arcrAvgUtil = 2902,
        rc_arcrVx = 3000,
        rc_arcrN = 3001,
        rc_arcrVz = 3002,
        rc_arcrM = 3003,
        rc_arcrDez = 3004,
        rc_berrdEx = 3100,
        rc_berrdEy = 3101,
        rc_berrdEz = 3102,
        rc_berrdFx = 3103,
        rc_berrdFy = 3104,
        rc_berrdFz = 3105,
        rc_berrdEr = 3106,
        rc_berrdFr = 3107,
        rc_bstExx = 3200,
        rc_bstKyy = 3201,
        rc_bstKzz = 3202,
        rc_bstEyz = 3203,
        rc_bstExy = 3204,
        rc_bstExz = 3205,
        rc_vbifNx = 3300,
        rc_vbifVy = 3301,
        rc_vbifVz = 3302,
        rc_vbifTx = 3303,
        rc_vbifMy = 3304,
        rc_vbifMz = 3305,
        rc_bstspExxTMin = 3400,
        rc_bstspExxTMax = 3401,
        rc_bstspExxTMinMax = 3402,
        rc_bstspExxEMin = 3403,
        rc_bstspExxEMax = 3404,
        rc_bstspExxEMinMax = 3405,
        rc_bstspExxPMin = 3406,
        rc_bstspExxPMax = 3407,
        rc_bstspExxPMinMax = 3408,
        rc_bstspEeffMin = 3409,
        rc_bstspEeffMax = 3410,
        rc_bstspEeffMinMax = 3411,
        rc_bstspDeeffMin = 3412,
        rc_bstspDeeffMax = 3413,
        rc_bstspDeeffMinMax = 3414,
        rc_bstspLeeffMin = 3415,
        rc_bstspLeeffMax = 3416,
        rc_bstspLeeffMinMax = 3417,
        rc_vrfaRSelf = 3500,
        rc_vrfaRExtr = 3501,
        rc_vrfaRFull = 3502,
        rc_vbdEx = 3600,
        rc_vbdEy = 3601,
        rc_vbdEz = 3602,
        rc_vbdFx = 3603,
        rc_vbdFy = 3604,
        rc_vbdFz = 3605,
        rc_vbdEr = 3606,
        rc_vbdFr = 3607,
        rc_sstspExxTT = 3700,
        rc_sstspEyyTT = 3701,
        rc_sstspExyTT = 3702,
        rc_sstspE1TT = 3703,
        rc_sstspE2TT = 3704,
        rc_sstspAeTT = 3705,
        rc_sstspExxET = 3706,
        rc_sstspEyyET = 3707,
        rc_sstspExyET = 3708,
        rc_sstspE1ET = 3709,
        rc_sstspE2ET = 3710,
        rc_sstspAeET = 3711,
        rc_sstspExxPT = 3712,
        rc_sstspEyyPT = 3713,
        rc_sstspExyPT = 3714,
        rc_sstspE1PT = 3715,
        rc_sstspE2PT = 3716,
        rc_sstspAePT = 3717,
        rc_sstspEeffPT = 3718,
        rc_sstspDeeffPT = 3719,
        rc_sstspExxTC = 3720,
        rc_sstspEyyTC = 3721,
        rc_sstspExyTC = 3722,
        rc_sstspE1TC = 3723,
        rc_sstspE2TC = 3724,
        rc_sstspAeTC = 3725,
        rc_sstspExxEC = 3726,
        rc_sstspEyyEC = 3727,
        rc_sstspExyEC = 3728,
        rc_sstspE1EC = 3729,
        rc_sstspE2EC = 3730,
        rc_sstspAeEC = 3731,
        rc_sstspExxPC = 3732,
        rc_sstspEyyPC = 3733,
        rc_sstspExyPC = 3734,
        rc_sstspE1PC = 3735,
        rc_sstspE2PC = 3736,
        rc_sstspAePC = 3737,
        rc_sstspEeffPC = 3738,
        rc_sstspDeeffPC = 3739,
        rc_sstspExxTB = 3740,
        rc_sstspEyyTB = 3741,
        rc_sstspExyTB = 3742,
        rc_sstspE1TB = 3743,
        rc_sstspE2TB = 3744,
        rc_sstspAeTB = 3745,
        rc_sstspExxEB = 3746,
        rc_sstspEyyEB = 3747,
        rc_sstspExyEB = 3748,
        rc_sstspE1EB = 3749,
        rc_sstspE2EB = 3750,
        rc_sstspAeEB = 3751,
        rc_sstspExxPB = 3752,
        rc_sstspEyyPB = 3753,
        rc_sstspExyPB = 3754,
        rc_sstspE1PB = 3755,
        rc_sstspE2PB = 3756,
        rc_sstspAePB = 3757,
        rc_sstspEeffPB = 3758,
        rc_sstspDeeffPB = 3759,
        rc_sstspLeeffT = 3760,
        rc_sstspLeeffC = 3761,
        rc_sstspLeeffB = 3762,
        rc_vdW1 = 3800,
        rc_vdW2 = 3801,
        rc_vdW3 = 3802,
        rc_vdWTot = 3803,
        rc_vdWbij = 3804,
        rc_rccwUBeam = 3900,
        rc_rccwUStrip = 3901,
        rc_rccwUOverall = 3902,
        rc_rsdEx = 4000,
        rc_rsdEy = 4001,
        rc_rsdEz = 4002,
        rc_rsdFx = 4003,
        rc_rsdFy = 4004,
        rc_rsdFz = 4005,
        rc_snlFyx = 4100,
        rc_snlUx = 4101,
        rc_snlEEx = 4102,
        rc_snlPEx = 4103,
        rc_snlPEeffx = 4104,
        rc_snlPdeeffx = 4105,
        rc_snlBx = 4106,
        rc_snlFyy = 4107,
        rc_snlUy = 4108,
        rc_snlEEy = 4109,
        rc_snlPEy = 4110,
        rc_snlPEeffy = 4111,
        rc_snlPdeeffy = 4112,
        rc_snlBy = 4113,
        rc_snlFyz = 4114,
        rc_snlUz = 4115,
        rc_snlEEz = 4116,
        rc_snlPEz = 4117,
        rc_snlPEeffz = 4118,
        rc_snlPdeeffz = 4119,
        rc_snlBz = 4120,
        rc_snlMyxx = 4121,
        rc_snlUxx = 4122,
        rc_snlEExx = 4123,
        rc_snlPExx = 4124,
        rc_snlPEeffxx = 4125,
        rc_snlPdeeffxx = 4126,
        rc_snlBxx = 4127,
        rc_snlMyyy = 4128,
        rc_snlUyy = 4129,
        rc_snlEEyy = 4130,
        rc_snlPEyy = 4131,
        rc_snlPEeffyy = 4132,
        rc_snlPdeeffyy = 4133,
        rc_snlByy = 4134,
        rc_snlMyzz = 4135,
        rc_snlUzz = 4136,
        rc_snlEEzz = 4137,
        rc_snlPEzz = 4138,
        rc_snlPEeffzz = 4139,
        rc_snlPdeeffzz = 4140,
        rc_snlBzz = 4141,
        rc_xsSxxmT = 4200,
        rc_xsSyymT = 4201,
        rc_xsSxymT = 4202,
        rc_xsSxxmB = 4203,
        rc_xsSyymB = 4204,
        rc_xsSxymB = 4205,
        rc_xsSxxn = 4206,
        rc_xsSyyn = 4207,
        rc_xsSxyn = 4208,
        rc_xsSxzmax = 4209,
        rc_xsSyzmax = 4210,
        rc_xsSrxmax = 4211,
        rc_xsSrymax = 4212,
        rc_xuMN0 = 4300,
        rc_xuMN90 = 4301,
        rc_xuVt = 4302,
        rc_xuVrN = 4303,
        rc_xuMax = 4304,
        rc_dcmwU = 4400,
        rc_sdrVx = 4500,
        rc_sdrRDx = 4501,
        rc_sdrRSx = 4502,
        rc_sdrVy = 4503,
        rc_sdrRDy = 4504,
        rc_sdrRSy = 4505,
        rc_sdrVz = 4506,
        rc_sdrRDz = 4507,
        rc_sdrRSz = 4508,
        rc_sdrVxx = 4509,
        rc_sdrRDxx = 4510,
        rc_sdrRSxx = 4511,
        rc_sdrVyy = 4512,
        rc_sdrRDyy = 4513,
        rc_sdrRSyy = 4514,
        rc_sdrVzz = 4515,
        rc_sdrRDzz = 4516,
        rc_sdrRSzz = 4517,
        rc_rccolUNM = 4518,
        rc_rccolUVT = 4519,
        rc_rccolAsl = 4520,
        rc_rccolUSum = 4521,
        /// <summary>
        /// These two values continue the 45xx run rather than sitting in the 14xx crack-width group
        /// with the other rc_cw_ members, so a range test on 1400 to 1499 will not catch them.
        /// </summary>
        rc_cw_wkbt = 4522,
        rc_cw_wk2bt = 4523,
        /// <summary>
        /// From 10000 on, the offset from the group base is the index: rc_sd_n = 10000 + n and
        /// rc_td_n = 10100 + n. The util entries sit at base + 90 and above, for example
        /// rc_sd_util_SLS = 10091.
        /// </summary>
        rc_sd_eff = 10000,
        rc_sd_1 = 10001,
        rc_sd_2 = 10002,
        rc_sd_3 = 10003,
        rc_sd_4 = 10004,
        rc_sd_5 = 10005,
        rc_sd_6 = 10006,
        rc_sd_7 = 10007,
        rc_sd_8 = 10008,
        rc_sd_9 = 10009,
        rc_sd_10 = 10010,
        rc_sd_11 = 10011,
        rc_sd_12 = 10012,
        rc_sd_13 = 10013,
        rc_sd_14 = 10014,
        rc_sd_15 = 10015,
        rc_sd_16 = 10016,
        rc_sd_17 = 10017,
        rc_sd_18 = 10018,
        rc_sd_19 = 10019,
        rc_sd_20 = 10020,
        rc_sd_21 = 10021,
        rc_sd_22 = 10022,
        rc_sd_23 = 10023,
        rc_sd_24 = 10024,
        rc_sd_25 = 10025,
        rc_sd_26 = 10026,
        rc_sd_27 = 10027,
        rc_sd_28 = 10028,
        rc_sd_29 = 10029,
        rc_sd_30 = 10030,
        rc_sd_31 = 10031,
        rc_sd_util_ULS = 10090,
        rc_sd_util_SLS = 10091,
        rc_td_eff = 10100,
        rc_td_1 = 10101,
        rc_td_2 = 10102,
        rc_td_3 = 10103,
        rc_td_4 = 10104,
        rc_td_5 = 10105,
        rc_td_6 = 10106,
        rc_td_7 = 10107,
        rc_td_8 = 10108,
        rc_td_9 = 10109,
        rc_td_10 = 10110,
        rc_td_11 = 10111,
        rc_td_12 = 10112,
        rc_td_13 = 10113,
        rc_td_14 = 10114,
        rc_td_15 = 10115,
        rc_td_util_ULS = 10190,
        rc_td_util_SLS = 10191,
        rc_td_util = 10192,
    }

    /// <summary>
    /// These values are 0 to 3 with no "none" member, so a default-initialised value selects
    /// rtLoadCase.
    /// </summary>
    [Guid("139544B9-14B4-4E91-B9EB-067408F5C1CB")]
    public enum EResultType
    {
        rtLoadCase = 0,
        rtLoadCombination = 1,
        rtEnvelope = 2,
        rtCritical = 3
    }

    /// <summary>
    /// The codes -100019 to -100024 report a module or package that is not available rather than
    /// bad input, so the same call can succeed on another installation.
    /// </summary>
    [Guid("2605C176-2D4A-4A15-BEF0-B4E36697AFF2")]
    public enum EResultsError
    {
        /// <summary>
        /// Invalid analysis type.
        /// </summary>
        reInvalidAnalysisType = -100001,
        /// <summary>
        /// Result case index is out of bounds.
        /// </summary>
        reResultCaseIndexOutOfBounds = -100002,
        /// <summary>
        /// Result case is not of loadcase type.
        /// </summary>
        reResultCaseIsNotLoadCase = -100003,
        /// <summary>
        /// Result case is not of load combination type.
        /// </summary>
        reResultCaseIsNotLoadCombination = -100004,
        /// <summary>
        /// Load case is out of bounds.
        /// </summary>
        reLoadCaseIsOutOfBounds = -100005,
        /// <summary>
        /// Load combination is out of bounds.
        /// </summary>
        reLoadCombinationIsOutOfBounds = -100006,
        /// <summary>
        /// Frequency index is out of bounds.
        /// </summary>
        reFrequencyIndexOutOfBounds = -100007,
        /// <summary>
        /// Mode shape index is out of bounds.
        /// </summary>
        reModeShapeIndexOutOfBounds = -100008,
        /// <summary>
        /// Load level index is out of bounds.
        /// </summary>
        reLoadLevelIndexOutOfBounds = -100009,
        /// <summary>
        /// Length of input array does not correspond to the number of items being checked.
        /// </summary>
        reInvalidArrayLength = -100010,
        /// <summary>
        /// Invalid load case type to be set for the analysis.
        /// </summary>
        reInvalidLoadCaseType = -100011,
        /// <summary>
        /// National Desig  Code is not vaild.
        /// </summary>
        reInvalidNationalDesignCode = -100012,
        /// <summary>
        /// Invalid spectrum parameter
        /// </summary>
        reInvalidResponseSpectraParam = -100013,
        /// <summary>
        /// Eigenfrequency check on ITA-KTH basis is not satisfied
        /// </summary>
        reITAReductionCriterionNotSatisfied = -100014,
        /// <summary>
        /// AxisVM::IResults::GetSteelDesignResults is disabled.
        /// </summary>
        reSteelDesignResultsDisabled = -100015,
        /// <summary>
        /// AxisVM::IResults::GetCalculatedReinforcement is disabled.
        /// </summary>
        reCalculatedReinforcementDisabled = -100016,
        /// <summary>
        /// Reinforcement check is disabled.
        /// </summary>
        reReinforcementCheckDisabled = -100017,
        /// <summary>
        /// Analysis results missing.
        /// </summary>
        reMissingAnalysisResults = -100018,
        /// <summary>
        /// Required modul RC3 (2nd gen.: RC_CSM_DES) not available.
        /// </summary>
        reRC3moduleNotAvailable = -100019,
        /// <summary>
        /// Required modul RC1 (2nd gen.: RC_FRM_DES) not available.
        /// </summary>
        reRC1moduleNotAvailable = -100020,
        /// <summary>
        /// Required modul TD1 not available.
        /// </summary>
        reTD1moduleNotAvailable = -100021,
        /// <summary>
        /// Required modul DYN not available.
        /// </summary>
        reDYNmoduleNotAvailable = -100022,
        /// <summary>
        /// Required modul SE2 not available.
        /// </summary>
        reSE2moduleNotAvailable = -100023,
        /// <summary>
        /// Required package DYN_NWG.AXP (2nd gen.: DYN_NL.AXP) not available.
        /// </summary>
        reNLpackageNotAvailable = -100024,
        /// <summary>
        /// Pushover spectrum data not valid. Spectrum curve data should be monotone increasing and the first values should be zero.
        /// </summary>
        rePushoverSpectrumIsNotValid = -100025,
        /// <summary>
        /// Pushover spectrum not valid. Values of parametric spectrum data valid range from 0.005 to 1 (inclusive) and the given curve values are linearly spaced.
        /// </summary>
        rePushoverSpectrumIsNotParametric = -100026
    }

    /// <summary>
    /// This enum shares the -100001 to -100003 values with the other error enums, so identical
    /// numbers here mean different failures.
    /// </summary>
    [Guid("78094EB1-AA6B-4EA9-A1E6-6CC1EBD21934")]
    public enum ERigidBodiesError
    {
        /// <summary>
        /// The input line array has not been set.
        /// </summary>
        rbeLineListIsEmpty = -100001,
        /// <summary>
        /// There are no lines selected.
        /// </summary>
        rbeNoLinesAreSelected = -100002,
        /// <summary>
        /// The input line index is out of bounds.
        /// </summary>
        rbeLineIndexOutOfBounds = -100003
    }

    /// <summary>
    /// Numbering starts at 1, so the default 0 is not a defined member. rfeCustom is the only
    /// member not tied to a fixed surface class.
    /// </summary>
    [Guid("A00F1B2C-EA37-495D-A93D-5A450AD60180")]
    public enum ERoofFrictionEffect
    {
        rfeSmooth = 1,
        rfeRough = 2,
        rfeVeryRough = 3,
        rfeCustom = 4
    }

    /// <summary>
    /// Unlike the other roof enums, 0 is defined here, as ripUndefined, so a default-initialised
    /// value reads as undefined rather than as an out-of-range value.
    /// </summary>
    [Guid("31CC535E-4254-4ADF-AB73-8CC63D87F43A")]
    public enum ERoofInternalPressure
    {
        ripUndefined = 0,
        ripAuto = 1,
        ripOpeningAreaBased = 2,
        ripInternalCoeff = 3,
        ripOff = 4
    }

    /// <summary>
    /// Numbering starts at 1, so 0 is not a valid direction.
    /// </summary>
    [Guid("8E828E4D-4483-4EAF-86E7-F670A09181FB")]
    public enum ERoofMultiSpanDir
    {
        rmsdX = 1,
        rmsdY = 2,
    }

    /// <summary>
    /// Numbering starts at 1, so 0 is not a valid position.
    /// </summary>
    [Guid("C55DBBEF-FEBF-4485-A779-A643BE2992F5")]
    public enum ERoofMultiSpanPos
    {
        rmspFirst = 1,
        rmspSecond = 2,
        rmspInner = 3,
    }
}
