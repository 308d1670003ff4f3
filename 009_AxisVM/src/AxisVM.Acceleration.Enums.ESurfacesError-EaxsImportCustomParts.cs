/*
 * Declares COM interop types in the AxisVM namespace: a dispatch-only event interface with a
 * matching delegate, a dual interface that reads nodal acceleration results, and enums for option
 * values and error codes. The interfaces have no bodies. ComImport together with
 * MethodImplOptions.InternalCall means the runtime forwards each call to the COM object behind the
 * interface, which is identified by its Guid and DispId. Per-node results come back through a ref
 * RAccelerationValues record and a BSTR string. Bulk results come back as SAFEARRAYs marshalled to
 * System.Array. The error enums count down from -100001, so one number can mean different things
 * in different enums: -100001 is seLineCountCanBeOnly3Or4, teCanNotStartTask and
 * wleNoWindLoadDefined.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// InterfaceIsIDispatch means calls to this interface arrive through IDispatch.Invoke by DispId
	/// rather than through vtable slots. Its single Error method can therefore be matched by DispId
	/// 201 alone, whatever its position in the interface.
	/// </summary>
	[ComImport, Guid("DF22B26B-D088-4EFE-9B46-0830A94B22C3"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMAccelerationEvents
	{
		/// <summary>
		/// DispIds only need to be unique within one interface, so reusing 201 in
		/// IAxisVMAcceleration does not clash.
		/// </summary>
		[DispId(201)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Error([In] int Index, [In] int ErrCode);
	}

	/// <summary>
	/// Mirrors the Error signature so .NET handlers can be typed against it. ComVisible(false)
	/// keeps the delegate out of what COM clients see.
	/// </summary>
	[ComVisible(false)]
	public delegate void IAxisVMAccelerationEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);

	/// <summary>
	/// Neither InterfaceType nor PreserveSig is given, so the interface is treated as dual and each
	/// method's HRESULT is hidden: a failing HRESULT is raised as an exception, and the declared
	/// int is the retval. Because it is dual, vtable callers depend on the order of the members.
	/// Inserting or reordering methods shifts their slots even though the DispIds stay the same.
	/// </summary>
	[ComImport, Guid("3F70DFC9-A58B-44C3-BCB5-73278BD89BA7"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMAcceleration
	{
		/// <summary>
		/// AccelerationValues is [In, Out] by ref, so the caller's record is sent and then
		/// overwritten with the callee's values. Combination is returned as a BSTR and marshalled
		/// to a managed string.
		/// </summary>
		[DispId(201)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetNodalAccelerationByLoadCaseId([In] int NodeId, [In] int LoadCaseId, [In] int TimeStep, [In] EAnalysisType AnalysisType, [In, Out] ref RAccelerationValues AccelerationValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

		/// <summary>
		/// Takes no load case or time step. The row is chosen by MinMaxType applied to the single
		/// Component, within AnalysisType.
		/// </summary>
		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetEnvelopeNodalAcceleration([In] int NodeId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EAcceleration Component, [In, Out] ref RAccelerationValues AccelerationValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

		/// <summary>
		/// AccelerationValues is a SAFEARRAY of VT_RECORD whose element type is bound to
		/// RAccelerationValues, and Combinations is a SAFEARRAY of BSTR. Both arrive as untyped
		/// System.Array. The callee sets their length and lower bound, so read them with
		/// GetLowerBound and GetUpperBound rather than assuming zero.
		/// </summary>
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetAllNodalAccelerationsByLoadCaseId([In] int LoadCaseId, [In] int TimeStep, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RAccelerationValues))] out Array AccelerationValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);

		/// <summary>
		/// Returns the same pair of arrays as the per-load-case bulk call, but the rows are chosen
		/// by MinMaxType and Component instead of by load case and time step.
		/// </summary>
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int GetAllEnvelopeNodalAccelerations([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EAcceleration Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RAccelerationValues))] out Array AccelerationValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);

		/// <summary>
		/// Takes only NodeId, unlike the DispId 201 form. No load case, time step or analysis type
		/// is passed by the caller of this method.
		/// </summary>
		[DispId(210)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int NodalAccelerationByLoadCaseId([In] int NodeId, [In, Out] ref RAccelerationValues AccelerationValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

		/// <summary>
		/// Takes only NodeId. Unlike the DispId 202 form, no min/max type, analysis type or
		/// component is passed in.
		/// </summary>
		[DispId(211)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int EnvelopeNodalAcceleration([In] int NodeId, [In, Out] ref RAccelerationValues AccelerationValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

		/// <summary>
		/// Has no input parameters at all, only the two output arrays. These are marshalled the
		/// same way as in the DispId 203 form.
		/// </summary>
		[DispId(212)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AllNodalAccelerationsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RAccelerationValues))] out Array AccelerationValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);

		/// <summary>
		/// Has no input parameters. The output arrays are laid out as in the DispId 204 form.
		/// </summary>
		[DispId(213)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AllEnvelopeNodalAccelerations([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RAccelerationValues))] out Array AccelerationValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
	}

	/// <summary>
	/// Codes run contiguously from -100001 to -100037, one per failed check on surface input.
	/// </summary>
	[Guid("0EC43B1F-424F-4245-AC0A-30CFDEBA3BF5")]
	public enum ESurfacesError
	{
		seLineCountCanBeOnly3Or4 = -100001,
		seCannotModify = -100002,
		seCOMError = -100003,
		seReinforcementParametersNotExists = -100004,
		seConcreteIdIndexOutOfBounds = -100005,
		seRebarSteelGradeIdIndexOutOfBounds = -100006,
		seThicknessMustBePositive = -100007,
		seRebarPosMustBePositive = -100008,
		sePhiMustBePositiveOrZero = -100009,
		seNuMustBePositiveOrZero = -100010,
		seTauaMustBePositiveOrZero = -100011,
		seAggregateSizeMustBePositive = -100012,
		sePropertyNotValidForThisSurfaceType = -100013,
		sefseMustBePositive = -100014,
		seParametersRecordNotValidForUsedDesignCode = -100015,
		seConcreteCoverMustBePositive = -100016,
		seRebarDiameterMustBePositive = -100017,
		seEnvironmentClassNotValidForUsedDesignCode = -100018,
		seAlphaVRdmaxIsInvalid = -100019,
		seThetaVRdmaxIsInvalid = -100020,
		seShrinkageEpsMustBePositive = -100021,
		seRCNonlinearSurfTypeIsInvalid = -100022,
		seAlphaAngleIsInvalid = -100023,
		seBetaAngleIsInvalid = -100024,
		se_k_torsionIsInvalid = -100025,
		se_k_shearIsInvalid = -100026,
		se_k_bendingIsInvalid = -100027,
		seLimitingCrackWidthIsInvalid = -100028,
		seMaterialIndex = -100029,
		seSurfaceReferenceIndexOutOfBounds = -100030,
		seInvalidType = -100031,
		seElasticFoundationNegative = -100032,
		seInvalidCharacteristics = -100033,
		seInvalidStiffnessReduction = -100034,
		seStiffnessReductionNotAllowed = -100035,
		seInvalidStiffnessReductionMat = -100036,
		seInvalidReinfParamForTrapezoidal = -100037
	}

	/// <summary>
	/// The four axis directions take values 0 to 3. sdCustom, value 4, is the only member that is
	/// not one of those axis directions.
	/// </summary>
	[Guid("64A1C8E0-0E10-4A45-95B4-65B217BAF4A6")]
	public enum ESwayDirection
	{
		sdPlusX = 0,
		sdMinX = 1,
		sdPlusY = 2,
		sdMinY = 3,
		sdCustom = 4
	}

	/// <summary>
	/// Selects which coordinate system a value is expressed in: global, local or reference.
	/// </summary>
	[Guid("CB386AFC-FBC9-45E1-983E-C0704B05455F")]
	public enum ESystem
	{
		sysGlobal = 0,
		sysLocal = 1,
		sysReference = 2
	}

	/// <summary>
	/// Only two codes are defined. They overlap numerically with the first two ESurfacesError
	/// codes.
	/// </summary>
	[Guid("34C3B623-638A-4C05-A066-BC64C2AE1728")]
	public enum ETaskError
	{
		teCanNotStartTask = -100001,
		teCanNotChangeMainTab = -100002
	}

	[Guid("68D3EBDC-3744-4E56-8526-B77BEFDECDC1")]
	public enum ETempFolderType
	{
		tftModel = 0,
		tftSystem = 1,
		tftCustom = 2
	}

	/// <summary>
	/// Values 0 to 4 follow the order of the names, from tc0 through tcIV.
	/// </summary>
	[Guid("BAE26508-7C59-420E-A290-6CE70E0C2EEC")]
	public enum ETerrainCategory
	{
		tc0 = 0,
		tcI = 1,
		tcII = 2,
		tcIII = 3,
		tcIV = 4
	}

	[Guid("0F2570EE-F185-4FAA-A096-1C9DB40383C9")]
	public enum ETextHorizontalAlignment
	{
		thaLeft = 0,
		thaCenter = 1,
		thaRight = 2,
		thaAligned = 3,
		thaMiddle = 4,
		thaFit = 5
	}

	[Guid("B6B927C3-82B2-4DA0-95E7-422757EFF138")]
	public enum ETextVerticalAlignment
	{
		tvaBaseline = 0,
		tvaBottom = 1,
		tvaCenter = 2,
		tvaTop = 3
	}

	[Guid("AE287FC8-62AF-4DC6-AA69-7994A1D77BCE")]
	public enum ETimberDesignMemberError
	{
		tdmeLineListIsEmpty = -100001,
		tdmeNotConnectingLines = -100002,
		tdmeInvalidNationalDesignCode = -100003,
		tdmeInvalidLines = -100004,
		tdmeArrayLengthMismatch = -100005
	}

	[Guid("56E67CD4-6D5B-424A-8A26-8E97397E8936")]
	public enum ETimberDesignResultsError
	{
		tdreCOMError = -100001,
		tdreLoadCaseIdIndexOutOfBounds = -100002,
		tdreLoadCombinationIdIndexOutOfBounds = -100003,
		tdreInvalidAnalysisType = -100004,
		tdreCombinationTypeNotValidForCurrentNationalDesignCode = -100005
	}

	/// <summary>
	/// tdut_Check_components, value 0, is the only member, so default(ETimberDesignUnitType) is
	/// that member.
	/// </summary>
	[Guid("33B449BE-A7C9-4FD9-891A-B08888CF1FAD")]
	public enum ETimberDesignUnitType
	{
		tdut_Check_components = 0
	}

	[Guid("98199AC6-F4DE-43F2-AFD6-44524DF2CF8A")]
	public enum ETimberGrain
	{
		tgTopEdge = 0,
		tgBottomEdge = 1
	}

	[Guid("F525B1EF-1D4D-452E-B23B-E75816377910")]
	public enum ETimberSLSDesignCreepMode
	{
		tslsdcm_Code = 0,
		tslsdcm_User = 1,
		tslsdcm_CodeNotConditioned = 2
	}

	[Guid("3A776378-C325-431D-B5DB-21F92A9A5FFF")]
	public enum ETimberSLSEMethod
	{
		tslsem_No = 0,
		tslsem_2 = 1,
		tslsem_Left = 2,
		tslsem_Right = 3
	}

	[Guid("9DAA5310-ABB8-455A-883A-B823CACCD087")]
	public enum ETimberSLSFinalCalcMode
	{
		tslsfcm_None = 0,
		tslsfcm_DefCorrected = 1,
		tslsfcm_DefApprox = 2
	}

	[Guid("F78A1D31-E236-4AF9-8F2F-BA8E72D3180E")]
	public enum ETimberSLSLMethod
	{
		tslslm_Member = 0,
		tslslm_Custom = 1,
		tslslm_Conn = 2
	}

	[Guid("54167F91-44AA-4CDF-8D89-42B0E5B9388E")]
	public enum ETimberSLSPreCamberCurve
	{
		tslspcc_Quadratic = 0,
		tslslm_Linear = 1
	}

	[Guid("92D4D755-717F-4052-A281-25FB1F7B07FC")]
	public enum ETimberType
	{
		ttHardwood = 0,
		ttGLULAM = 1,
		ttLVL = 2,
		ttSoftWood = 3,
		ttOther = 4,
		ttCLT = 5
	}

	/// <summary>
	/// Numbering starts at 1, so default(ETopographicCategory), which is 0, is not a named member.
	/// Check for it before passing the value on.
	/// </summary>
	[Guid("8C927E4C-F85E-4A33-902E-F6A1722362DB")]
	public enum ETopographicCategory
	{
		tcT1 = 1,
		tcT2 = 2,
		tcT3 = 3,
		tcT4 = 4
	}

	[Guid("B1EDEC28-0F5F-4602-81F8-B1A646FB0F3C")]
	public enum ETorsion
	{
		tFree = 0,
		tPartial = 1,
		tFixed = 2
	}

	[Guid("3E27C5E1-69DB-4B48-8037-029E31260E79")]
	public enum ETransverseForceType
	{
		tftSingleLoad = 0,
		tftOpposingLoads = 1,
		tftPrevRotAndSingleLoad = 2,
		tftPrevRotAndOpposingLoads = 3
	}

	[Guid("EC195951-ACB4-4E4A-8EB3-6F5287B9FFCB")]
	public enum EVBDefinitionType
	{
		vbdtCentroid = 0,
		vbdtStraight = 1,
		vbdt1PAndV = 2,
		vbdt2P = 3
	}

	/// <summary>
	/// Values 0 to 2 pick how duplicates are handled: raise an error, skip duplication, or
	/// duplicate.
	/// </summary>
	[Guid("39694772-8CE6-4355-A45A-C09C4D28E775")]
	public enum EVBDomainsDuplicateMode
	{
		ddmDuplicationError = 0,
		ddmNoDuplication = 1,
		ddmDuplication = 2
	}

	[Guid("EA525938-C187-46DD-8073-24DE160562B2")]
	public enum EVSDefinitionType
	{
		vsdtCentroid = 0,
		vsdtEccentric = 1
	}

	/// <summary>
	/// Values 0 to 5 are veX, veY, veZ, veXX, veYY and veZZ. veR and veRR follow as 6 and 7.
	/// </summary>
	[Guid("35FAF499-8569-4392-9255-E049A09F0823")]
	public enum EVelocity
	{
		veX = 0,
		veY = 1,
		veZ = 2,
		veXX = 3,
		veYY = 4,
		veZZ = 5,
		veR = 6,
		veRR = 7
	}

	/// <summary>
	/// veeInvalidCombinationOfLoadCaseAndTimeStep is -100002. It is raised for a pair of inputs
	/// rather than for one out-of-range id.
	/// </summary>
	[Guid("86D5B458-06CE-4F2D-AD05-8BCB97325AA2")]
	public enum EVelocityError
	{
		veeLoadCaseIdIndexOutOfBounds = -100001,
		veeInvalidCombinationOfLoadCaseAndTimeStep = -100002,
		veeInvalidAnalysisType = -100003,
		veeLoadCombinationHasNoDynamicResult = -100004
	}

	/// <summary>
	/// Starts at 1 like ETopographicCategory, so the zero default is not a named member.
	/// </summary>
	[Guid("B4DB51F4-A388-43F5-91C1-61151FD99115")]
	public enum EVerticalDisplacement
	{
		vd_w1 = 1,
		vd_w2 = 2,
		vd_w3 = 3,
		vd_wtot = 4,
		vd_wbij = 5
	}

	[Guid("3555062F-A389-4CDD-AAD4-205A7E7C04CE")]
	public enum EVerticalDisplacementsError
	{
		vdeNoNonlinearResults = -100001,
		vdeNoVerticalDisplacements = -100002,
		vdeNotValidEnvelopeUIDInActualStage = -100003,
		vdeNoStages = -100004
	}

	[Guid("A3F6BA49-F64F-4B44-AB33-FBA1766C900F")]
	public enum EVibrationType
	{
		vtFirstOrder = 0,
		vtSecondOrder = 1
	}

	[Guid("315BB8FD-59A8-45F1-A302-BB6F2224A19B")]
	public enum EView
	{
		vFront = 0,
		vTop = 1,
		vSide = 2,
		vPerspective = 3
	}

	/// <summary>
	/// The nine codes run from -100001 to -100009. They cover domain, chain, duplication, parameter
	/// and section checks.
	/// </summary>
	[Guid("AD9BB392-5269-4091-A0A3-3B2F898FDB25")]
	public enum EVirtualBeamError
	{
		vbeDomainIndexOutOfBounds = -100001,
		vbeDomainIndexIsInvalid = -100002,
		vbeDomainListIsEmpty = -100003,
		vbeChainIndexIsInvalid = -100004,
		vbeDuplication = -100005,
		vbeInvalidParameters = -100006,
		vbeInvalidReferenceParams = -100007,
		vbeVirtualBeamNoSection = -100008,
		vbeInvalidSections = -100009
	}

	/// <summary>
	/// Six force components are numbered 0 to 5 in the order Nx, Vy, Vz, Tx, My, Mz. Code that
	/// indexes arrays by this enum depends on that order.
	/// </summary>
	[Guid("5DA05CC3-2034-4F45-951D-E3050571E44F")]
	public enum EVirtualBeamForce
	{
		vbfNx = 0,
		vbfVy = 1,
		vbfVz = 2,
		vbfTx = 3,
		vbfMy = 4,
		vbfMz = 5
	}

	[Guid("F457149E-B3C5-4FC8-BABA-72A942A1C73B")]
	public enum EVirtualBeamType
	{
		vbtVirtualBeam = 0,
		vbtVirtualStrip = 1
	}

	[Guid("41D14051-AE7A-4557-94CE-64D9ED3DFEC0")]
	public enum EWindLoadError
	{
		wleNoWindLoadDefined = -100001
	}

	/// <summary>
	/// wsrtUndefined is 0, so an unset field of this type reads as undefined rather than as flat.
	/// </summary>
	[Guid("F70B209B-33F3-4A6A-92D2-17449005AD05")]
	public enum EWindStructureRoofType
	{
		wsrtUndefined = 0,
		wsrtFlat = 1,
		wsrtMonopitch = 2,
		wsrtDuopitch = 3,
		wsrtHip = 4,
		wsrtBarrel = 5,
		wsrtMonopitchCanopy = 6,
		wsrtDuopitchCanopy = 7,
		wsrtFreestandingWall = 8,
		wsrtSignBoard = 9
	}

	[Guid("28258698-353B-4DAC-910A-DA84403A4323")]
	public enum EWindowColourMode
	{
		wcmColour = 0,
		wcmGreyScale = 1,
		wcmBlackAndWhite = 2
	}

	[Guid("42BF6C42-0894-4E56-BE2A-147A73227E22")]
	public enum EWindowSplit
	{
		wsHorizontal = 0,
		wsVertical = 1
	}

	[Guid("5E3E7DBC-F9E2-4504-838D-1F734BEDF06E")]
	public enum EWindowState
	{
		wsMaximized = 0,
		wsMinimized = 1,
		wsNormal = 2
	}

	[Guid("F2C45FCE-9FAA-4A04-83C8-9A1E255743F0")]
	public enum EWindowsError
	{
		weLoadCaseIdOutOfBounds = -100001,
		weLoadCombinationIdOutOfBounds = -100002,
		weEnvelopeIdOutOfBounds = -100003
	}

	[Guid("019AC901-4E9D-4F33-8FB7-CC1E5E680897")]
	public enum EWorkplaneType
	{
		wptGlobal = 0,
		wptSmart = 1,
		wptGeneral = 2
	}

	[Guid("981AE11E-0F66-4D13-A98B-131F6C194047")]
	public enum EWorkplanesError
	{
		wpeInvalidName = -100001,
		wpeNameAlreadyExists = -100002,
		wpeInvalidWorkPlaneParameters = -100003,
		wpeWorkplaneIsNotGlobal = -100004,
		wpeWorkplaneIsNotSmart = -100005,
		wpeWorkplaneIsNotGeneral = -100006
	}

	/// <summary>
	/// Only values 1 and 2 are named. The zero default falls outside the enum.
	/// </summary>
	[Guid("B9A8AB2E-EBB3-48BF-8DF2-1158CB07282A")]
	public enum EXLAMServiceClass
	{
		xlscClass1 = 1,
		xlscClass2 = 2
	}

	[Guid("7795A4E3-60E6-47FC-8676-4BBBBB9605EA")]
	public enum EXLAMSurfaceEfficiency
	{
		xse_M_N_0 = 0,
		xse_M_N_90 = 1,
		xse_V_T = 2,
		xse_Vr_N = 3,
		xse_Max = 4
	}

	[Guid("4F7B8C21-27A2-48DB-A16E-BB21BAD81B5D")]
	public enum EXLAMSurfaceStress
	{
		xssSxx_m_T = 0,
		xssSyy_m_T = 1,
		xssSxx_m_B = 2,
		xssSyy_m_B = 3,
		xssSxx_n = 4,
		xssSyy_n = 5,
		xssSxy_max = 6,
		xssSxz_max = 7,
		xssSrx_max = 8,
		xssSry_max = 9,
		xssSxy_m_T = 10,
		xssSxy_m_B = 11,
		xssSxy_n = 12,
		xssSyz_max = 13
	}

	[Guid("E1CA2F57-841E-475B-B966-B7F575D7FA0F")]
	public enum EXLAMTopLayerDirection
	{
		xtldLocalX = 0,
		xtldLocalY = 1
	}

	[Guid("AA3F9236-DA3D-42FC-9171-0EEE185708B1")]
	public enum EXLAMpanelsError
	{
		xpeInvalidLayers = -100001,
		xpeLayersNotSymmetric = -100002,
		xpeThicknessesMustBePositive = -100003
	}

	/// <summary>
	/// Starts at 1. default(EXYDirection) is 0 and is not named.
	/// </summary>
	[Guid("AD69CE88-B630-454D-9212-BD2B0F582331")]
	public enum EXYDirection
	{
		xyd_x = 1,
		xyd_y = 2
	}

	[Guid("9849063A-9F33-42ED-A853-2B14867AD4F7")]
	public enum EXYchartFillType
	{
		xycftNone = 0,
		xycftSolid = 1,
		xycftGradient = 2
	}

	[Guid("B204DF6D-A7A1-4DE3-9F18-53D773E9A531")]
	public enum EXYchartLabelingStyle
	{
		xyclsArrange = 0,
		xyclsOverlapFilter = 1
	}

	/// <summary>
	/// Values 0 to 2 select where imported custom parts go: into the active custom parts, with
	/// their names preserved, or not imported at all.
	/// </summary>
	[Guid("F181FBB1-057D-4797-9A8F-3945A4F00FE2")]
	public enum EaxsImportCustomParts
	{
		aicpToActiveCustomParts = 0,
		aicpPreserveNames = 1,
		aicpNoCustomParts = 2
	}
}
