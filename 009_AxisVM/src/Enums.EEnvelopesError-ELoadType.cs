/*
 * Defines integer enums that name options, element kinds, result components and error codes for
 * this COM interface. The types hold no state and call nothing, so their explicit values are the
 * whole contract. Option enums mostly count up from 0, and every error enum is negative. The
 * module error enums share one band; -100001, for instance, appears in EEnvelopesError,
 * EForcesError, ELineError and others, so a code is read against the enum of the call that
 * returned it. Several enums cover like subjects with different numbering, so values pass between
 * them only by name.
 */
namespace AxisVM {
    /// <summary>
    /// GUID attributes give each enum a fixed COM type identity, so changing one breaks clients
    /// bound to the old type. Member values cross the COM boundary as plain integers, so none may
    /// be renumbered.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E9A8B434-09BC-4C7F-B8AB-5A4A097B3748")]
    public enum EEnvelopesError {
        /// <summary>
        /// The seven codes run without gaps from -100001 to -100007 in declaration order, so the
        /// next free contiguous code is -100008.
        /// </summary>
        eeLoadCaseIdOutOfBounds = -100001,
        eeLoadCombinationIdOutOfBounds = -100002,
        eeErrorAddingEnvelope = -100003,
        eeErrorModifyingEnvelope = -100004,
        eeNotUserDefinedEnvelope = -100005,
        eeResultBlockIndexOutOfBounds = -100006,
        eeNotLinearStatic = -100007,
    }

    /// <summary>
    /// Numbered 0 to 24 in its own order, which differs from EExpClass_EC. For example, XS1 is 9
    /// here but 8 there, so cast between the two only through an explicit mapping.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("72893D6D-1373-4BE2-80AA-115ED8F8C644")]
    public enum EEnvironmentClass {
        /// <summary>
        /// Classes from XC to XA come in groups of four. A class n in group g (XC 0, XD 1, XS 2, XF
        /// 3, XA 4) has value 4g + n; for example XF3 is 4 * 3 + 3 = 15. ecClassX0 takes 0, below
        /// the first group.
        /// </summary>
        ecClassX0 = 0,
        ecClassXC1 = 1,
        ecClassXC2 = 2,
        ecClassXC3 = 3,
        ecClassXC4 = 4,
        ecClassXD1 = 5,
        ecClassXD2 = 6,
        ecClassXD3 = 7,
        ecClassXD4 = 8,
        ecClassXS1 = 9,
        ecClassXS2 = 10,
        ecClassXS3 = 11,
        ecClassXS4 = 12,
        ecClassXF1 = 13,
        ecClassXF2 = 14,
        ecClassXF3 = 15,
        ecClassXF4 = 16,
        ecClassXA1 = 17,
        ecClassXA2 = 18,
        ecClassXA3 = 19,
        ecClassXA4 = 20,
        /// <summary>
        /// The XM group has only three members, 21 to 23, so 24 is the slot that 4g + n would give
        /// a fourth XM class, and the member that follows takes it.
        /// </summary>
        ecClassXM1 = 21,
        ecClassXM2 = 22,
        ecClassXM3 = 23,
        /// <summary>
        /// XD2B sits at the end, after XM3, not beside XD2 (6), so ordering or range checks by
        /// value do not group it with the XD classes.
        /// </summary>
        ecClassXD2B = 24,
    }

    /// <summary>
    /// This set has no XD4, XS4, XA or XM classes, and its XD2b variant is 15. Values from
    /// EEnvironmentClass above 15 have no member here.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("85AFC832-42E2-4528-99CC-A1F7FA2736FF")]
    public enum EExpClass_EC {
        /// <summary>
        /// Values 0 to 7, ecX0 through ecXD3, match the same-named members of EEnvironmentClass.
        /// The match ends at XS1, because this set has no XD4.
        /// </summary>
        ecX0 = 0,
        ecXC1 = 1,
        ecXC2 = 2,
        ecXC3 = 3,
        ecXC4 = 4,
        ecXD1 = 5,
        ecXD2 = 6,
        ecXD3 = 7,
        /// <summary>
        /// XS takes three values, 8 to 10, and XF four, 11 to 14. Each group starts right after the
        /// previous one, with no spare slots.
        /// </summary>
        ecXS1 = 8,
        ecXS2 = 9,
        ecXS3 = 10,
        ecXF1 = 11,
        ecXF2 = 12,
        ecXF3 = 13,
        ecXF4 = 14,
        ecXD2b = 15,
    }

    /// <summary>
    /// fiaActualNodes is 0, so a zero or unset value selects it rather than fiaBackgroundLayer.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("63E55165-F780-4472-856E-2E5F8FFA9EB5")]
    public enum EFileImportAs {
        fiaActualNodes = 0,
        fiaBackgroundLayer = 1,
    }

    /// <summary>
    /// fimOverwrite is 0, so a zero or unset mode selects overwrite; fimAdd needs an explicit 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("2B568A28-F916-417F-9681-78BEC90A0E0A")]
    public enum EFileImportMode {
        fimOverwrite = 0,
        fimAdd = 1,
    }

    /// <summary>
    /// The three fixed planes use the same numbers as EGlobalWorkplaneType (XY 0, XZ 1, YZ 2).
    /// fipWorkPlane at 3 has no match there, so a cast from this type to that one holds only for
    /// values below 3.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("92087CAB-1C8E-4533-9F33-E5871139A7D3")]
    public enum EFileImportPlane {
        fipPlaneXY = 0,
        fipPlaneXZ = 1,
        fipPlaneYZ = 2,
        fipWorkPlane = 3,
    }

    /// <summary>
    /// The four edge kinds take 1 to 4, and a zero value falls back to retNone.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B4B6A86E-B6CA-4D81-A94B-1FAA29A4B87F")]
    public enum EFlatRoofEdgeType {
        retNone = 0,
        retSharpEaves = 1,
        retWithParapetWall = 2,
        retRoundEaves = 3,
        retMansardEaves = 4,
    }

    /// <summary>
    /// The 45 codes run without gaps from -100001 to -100045, so the absolute value minus 100000
    /// gives the declaration position; feCOMError, -100007, is seventh.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B0CED9B9-039A-422C-AC6F-4BDAFA5F8CF2")]
    public enum EForcesError {
        feLineIndexOutOfBounds = -100001,
        feLoadCaseIndexOutofBounds = -100002,
        feLoadCombinationIndexOutofBounds = -100003,
        feNotValidLineType = -100004,
        feSectionIndexOutOfBounds = -100005,
        feCombinationTypeNotValidForCurrentNationalDesignCode = -100006,
        feCOMError = -100007,
        feLineHasNoSections = -100008,
        feNoValidLinesInTheModel = -100009,
        feSurfaceIndexOutOfBounds = -100010,
        feInvalidSurfaceVertexType = -100011,
        feInvalidAnalysisType = -100012,
        feInvalidCombinationOfLoadCaseAndLoadLevel = -100013,
        feInvalidCombinationOfLoadCombinationAndLoadLevel = -100014,
        feNoResultBlocksInTheModel = -100015,
        feNodeIndexOutOfBounds = -100016,
        feNoSurfacesInTheModel = -100017, 
        feNodalSupportIndexOutOfBounds = -100018,
        feLineSupportIndexOutOfBounds = -100019,
        feNoNodalSupportsInTheModel = -100020,
        feNoLineSupportsInTheModel = -100021,
        feSurfaceSupportIndexOutOfBounds = -100022,
        feNoSurfaceSupportsInTheModel = -100023,
        feInvalidLineType = -100024,
        feNoSpringsInTheModel = -100025, 
        feNoGapsInTheModel = -100026,
        feEdgeConnectionIndexOutOfBounds = -100027,
        feNoEdgeConnectionsInTheModel = -100028,
        feLinkElementIndexOutOfBounds = -100029,
        feNoLinkElementsInTheModel = -100030,
        feMemberIndexOutOfBounds = -100031,
        feInvalidEnvelopeUID = -100032,
        feZeroValidLineNumber = -100033,
        feVirtualBeamIndexOutOfBounds = -100034,
        feVirtualBeamChainIndexOutOfBounds = -100035,
        feVirtualBeamSectionIndexOutOfBounds = -100036,
        feWindowIdNotValid = -100037,
        feMembersSupportIndexOutOfBounds = -100038,
        feNotValidLoadCaseInActualStage = -100039,
        feNotValidLoadCombinationInActualStage = -100040,
        feNotValidEnvelopeUIDInActualStage = -100041,
        feNotValidCriticalCombinationInActualStage = -100042,
        feNoResultsInStages = -100043,
        feNoStages = -100044,
        feInvalidLineSupportForceComponent = -100045,
    }

    /// <summary>
    /// ftRollForming is 0, so an unset forming type reads as roll forming, with ftOther at 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9D6FB4A1-7324-4E3B-9F35-28862D8F2CD0")]
    public enum EFormingType {
        ftRollForming = 0,
        ftOther = 1,
    }

    /// <summary>
    /// Six codes, -100001 to -100006, without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7F1CC319-258D-4AAC-A8BB-72AA58E5D730")]
    public enum EFunctionsError {
        fuePointIndexOutOfBounds = -100001,
        fueFailedToModifyFunction = -100002,
        fueFileExists = -100003,
        fueFailedToAddFromFile = -100004,
        fueNameAlreadyExists = -100005,
        fueInvalidFunction = -100006,
    }

    /// <summary>
    /// agtActiveInTension is 0 here, while ELineNonLinearity puts lnlTensionOnly at 1 and
    /// tension-and-compression at 0. Values of these two types cannot be cast across.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("94B22188-40E0-4565-BBE6-652D87990F0E")]
    public enum EGapType {
        agtActiveInTension = 0,
        agtActiveInCompression = 1,
    }

    /// <summary>
    /// gahCenter is 2, after gahRight, so value order is not left-to-right order, and a value
    /// comparison cannot tell whether one alignment lies between two others.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("26E5B1A4-7460-4A16-8616-26474BD951DA")]
    public enum EGeneralAlignmentHorizontal {
        gahLeft = 0,
        gahRight = 1,
        gahCenter = 2,
    }

    /// <summary>
    /// Same layout as the horizontal alignment: gavCenter takes 2 after gavBottom, so top, bottom
    /// and center line up by value with left, right and center.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D829503A-BDD7-4552-89EC-7631979A3447")]
    public enum EGeneralAlignmentVertical {
        gavTop = 0,
        gavBottom = 1,
        gavCenter = 2,
    }

    /// <summary>
    /// General error codes sit in a separate band, -101 downward. They cannot collide with the
    /// module-specific codes, which start at -100001.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("782CC9FF-737C-43C2-B5E5-EB85CF218B28")]
    public enum EGeneralError {
        /// <summary>
        /// The 23 general codes run without gaps from -101 to -123, so the absolute value minus 100
        /// gives the declaration position; errIndexOutOfBounds, -103, is third.
        /// </summary>
        errDatabaseNotReady = -101,
        errNotFound = -102,
        errIndexOutOfBounds = -103,
        errReadOnly = -104,
        errInternalException = -105,
        errNotSupportedByNationalDesignCode = -106,
        errCOMServerInternalError = -107,
        errNotImplemented = -108,
        errEnvelopeIdOutOfBounds = -109,
        errMinMaxNotAllowed = -110,
        errNoLoadCaseInLoadGroups = -111,
        errNoResults = -112,
        errCriticalCombinationNotAllowed = -113,
        errInvalidName = -114,
        errCombinationTypeNotAllowed = -115,
        errInvalidEnvelopeUID = -116,
        errInvalidPosition = -117,
        errIndexDuplication = -118,
        errJSONpropertyMissing = -119,
        errMembersNotAllowed = -120,
        errCreepNotSupported = -121,
        errOutOfMemory = -122,
        errObsolete = -123,
    }

    /// <summary>
    /// Four unit kinds numbered 0 to 3 without gaps; gut_Geom_Distance at 0 is what an unset value
    /// reads as.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("94FD2D52-6106-41EF-ADB6-8374FD7CDEBA")]
    public enum EGeometryUnitType {
        gut_Geom_Distance = 0,
        gut_Geom_Angle = 1,
        gut_Geom_Struct_size = 2,
        gut_Geom_GeoDistance = 3,
    }

    /// <summary>
    /// Only the three global planes are listed, numbered 0 to 2 in the order XY, XZ, YZ.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F3172A64-4349-4C7B-A60B-2997798C5DE5")]
    public enum EGlobalWorkplaneType {
        gwptXY = 0,
        gwptXZ = 1,
        gwptYZ = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("A9E4CBB9-0C63-4DA2-821E-C2737553EB06")]
    public enum EGravityDirection {
        /// <summary>
        /// The positive axis directions come first (X, Y, Z = 0 to 2), and each negative direction
        /// is its positive one plus 3. For example, Zm = 2 + 3 = 5.
        /// </summary>
        gdXp = 0,
        gdYp = 1,
        gdZp = 2,
        /// <summary>
        /// Any direction flips to its opposite as (value + 3) mod 6. For example, gdZm 5 gives (5 +
        /// 3) mod 6 = 2, which is gdZp, and gdXp 0 gives 3, which is gdXm.
        /// </summary>
        gdXm = 3,
        gdYm = 4,
        gdZm = 5,
    }

    /// <summary>
    /// glsd_Other takes 2, after the X and Y spacing directions at 0 and 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("26F26573-3821-4AEF-9CA8-739DF9BBC97C")]
    public enum EGridLineSpacingDirection {
        glsd_X = 0,
        glsd_Y = 1,
        glsd_Other = 2,
    }

    /// <summary>
    /// gtGridLines is 0, so a default grid type is grid lines, with the dot grid at 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3EF48BF4-4BC8-4448-BE5A-31EAA4C17BA1")]
    public enum EGridType {
        gtGridLines = 0,
        gtDotGrid = 1,
    }

    [System.Runtime.InteropServices.GuidAttribute("24635288-4652-4B00-BA04-4A1D72967040")]
    public enum EGroupCombinationType {
        /// <summary>
        /// gctOld is 0, so a value left unset reads as gctOld, not as one of the explicit exclusive
        /// or additive modes.
        /// </summary>
        gctOld = 0,
        gctExclusive = 1,
        gctAdditive = 2,
    }

    /// <summary>
    /// Values start at 1, so 0, the default of any enum field, is not a defined hole type, and
    /// Enum.IsDefined returns false for it.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1629CDBE-0B62-4330-BBB4-066710D66601")]
    public enum EHollowHoleType {
        hht_Circular = 1,
        hht_Rectangular = 2,
    }

    /// <summary>
    /// idoSeparately is 0 and is what an unset value reads as; the other two options take 1 and 2.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E632A899-B29D-4046-9353-AE33F2BB755B")]
    public enum EIFCDomainOverlap {
        idoSeparately = 0,
        idoAnchored = 1,
        idoOverRun = 2,
    }

    /// <summary>
    /// idrltNone sits at 3, after the three link kinds, not at 0, so an unset value reads as
    /// idrltUbar rather than as no link.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CFC03AFE-62F7-4BFD-8286-C46FFAD70F48")]
    public enum EIFCDomainReinforcementLinkType {
        idrltUbar = 0,
        idrltOverlap = 1,
        idrltLbar = 2,
        idrltNone = 3,
    }

    /// <summary>
    /// iqdlNone is 0, so the zero value means iqdlNone, and iqdlReinforce at 1 is the only other
    /// option.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AC95D6D7-4D16-461C-BC69-F80F823BBDF2")]
    public enum EIFCQuestionableDomainLink {
        iqdlNone = 0,
        iqdlReinforce = 1,
    }

    /// <summary>
    /// The four versions are numbered 0 to 3 in the order listed, so comparing values orders ifc20
    /// before ifc2x, ifc2x2 and ifc2x3.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6FF8E841-276D-4164-BF83-EBCF0AA32C48")]
    public enum EIFCVersion {
        ifc20 = 0,
        ifc2x = 1,
        ifc2x2 = 2,
        ifc2x3 = 3,
    }

    /// <summary>
    /// iimStaticModel is 0 and is the default import method; iimArchitecturalModelObjects needs an
    /// explicit 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FD368F3F-29B6-49E6-9785-3296578DD090")]
    public enum EIFCimportMethod {
        iimStaticModel = 0,
        iimArchitecturalModelObjects = 1,
    }

    /// <summary>
    /// A zero value selects ioatdeImportAsOpenings; ioatdeAdjustTheDomain needs an explicit 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B317A1AF-1919-4156-BB8D-95516B822B3F")]
    public enum EIFCopeningsAlignedToDomainEdge {
        ioatdeImportAsOpenings = 0,
        ioatdeAdjustTheDomain = 1,
    }

    /// <summary>
    /// ipmtOther at 2 follows the two named material groups at 0 and 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("42FFE40A-11C0-469D-87AB-99E8EE5220D6")]
    public enum EImperfectionParMatType {
        ipmtConcSteel = 0,
        ipmtBrick = 1,
        ipmtOther = 2,
    }

    /// <summary>
    /// irvCustomVal takes 2, after the two absolute-maximum choices at 0 and 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("9FB9D119-B050-4243-B44B-F3B29D8EBFDF")]
    public enum EIntensityReferenceValue {
        irvAbsMaxModel = 0,
        irvAbsMaxParts = 1,
        irvCustomVal = 2,
    }

    /// <summary>
    /// Values start at 1, so 0 is not a defined stage change, and an uninitialised value matches no
    /// member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50A052D6-661A-477F-B680-F0228036FDAF")]
    public enum EItemStageChange {
        isc_Inherited = 1,
        isc_Activated = 2,
        isc_Inactivated = 3,
    }

    /// <summary>
    /// The nine points form a three by three grid in row-major order: value = row * 3 + column + 1,
    /// with rows top 0, center 1, bottom 2 and columns left 0, center 1, right 2. For example,
    /// leeap_BottomRight is 2 * 3 + 2 + 1 = 9, and leeap_CenterCenter is 1 * 3 + 1 + 1 = 5.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("39B26820-0C39-4509-B7F5-D8538FF88D4F")]
    public enum ELEEccAlignementPoint {
        leeap_TopLeft = 1,
        leeap_TopCenter = 2,
        leeap_TopRight = 3,
        leeap_CenterLeft = 4,
        leeap_CenterCenter = 5,
        leeap_CenterRight = 6,
        leeap_BottomLeft = 7,
        leeap_BottomCenter = 8,
        leeap_BottomRight = 9,
    }

    /// <summary>
    /// leet_None is 0, so a zero or unset value means leet_None, and the five other kinds take 1 to
    /// 5 without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("FFC89694-DEC5-460B-B89D-579C4691AF70")]
    public enum ELEEccType {
        leet_None = 0,
        leet_CustomOffset = 1,
        leet_AlignementPoint = 2,
        leet_Group = 3,
        leet_Ref = 4,
        leet_RibDomain = 5,
    }

    /// <summary>
    /// Twenty languages numbered 0 to 19 without gaps; lngEnglish is 0 and is what an unset value
    /// reads as.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D430A882-5545-4EDD-B27E-9E270EC595BC")]
    public enum ELanguage {
        lngEnglish = 0,
        lngHungarian = 1,
        lngGerman = 2,
        lngRomanian = 3,
        lngSpanish = 4,
        lngItalian = 5,
        lngRussian = 6,
        lngPortuguese = 7,
        lngSerbian = 8,
        lngDutch = 9,
        lngFrench = 10,
        lngHebrew = 11,
        lngArabic = 12,
        lngCzech = 13,
        lngSlovakian = 14,
        lngBrasilianPortuguese = 15,
        lngGreek = 16,
        lngCroatian = 17,
        lngPolish = 18,
        lngSlovenian = 19,
    }

    /// <summary>
    /// Values start at 1, so 0 is not a defined mode; the two modes are 1 and 2.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("23834575-C56A-478B-9D6A-E248F7CDB08A")]
    public enum ELargeRoofModeSIA {
        lrms_Value = 1,
        lrms_LoadPanel = 2,
    }

    /// <summary>
    /// Three codes, -100001 to -100003, without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EF5748E7-F597-471D-A1C7-A4D0BDCB47BE")]
    public enum ELayerError {
        laeInvalidName = -100001,
        laeInvalidPenWidth = -100002,
        laeInvalidFontName = -100003,
    }

    /// <summary>
    /// lpsSolid is 0 and is the default; lpsNoDraw takes the last value, 5, after the dash and dot
    /// patterns at 1 to 4.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C50BF12D-1D80-4F91-9C80-D649E4D7FE37")]
    public enum ELayerPenStyle {
        lpsSolid = 0,
        lpsDash = 1,
        lpsDot = 2,
        lpsDashDot = 3,
        lpsDashDotDot = 4,
        lpsNoDraw = 5,
    }

    /// <summary>
    /// The two polygon kinds follow the line kind at 0, with the filled polygon at 2 after the
    /// plain one at 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("19A14F99-53E8-4F00-AE1E-8A7D59936853")]
    public enum ELayerShapeType {
        lst3DLine = 0,
        lst3DPolygon = 1,
        lst3DPolygonFilled = 2,
    }

    /// <summary>
    /// ltAxisVM at 0 is the default layer type, ahead of ltDXF (1) and ltPDF (2).
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D3EEB040-5AC2-496E-9724-13A10196F381")]
    public enum ELayerType {
        ltAxisVM = 0,
        ltDXF = 1,
        ltPDF = 2,
    }

    /// <summary>
    /// Metric units come first, 0 to 3 from mm to m, then imperial units 4 to 6 from inch to yard.
    /// Value order follows size within each group but not across them, since lu_m (3) is larger
    /// than lu_inch (4).
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7366B6E6-0688-4543-A89C-96DD4D74675F")]
    public enum ELengthUnit {
        lu_mm = 0,
        lu_cm = 1,
        lu_dm = 2,
        lu_m = 3,
        lu_inch = 4,
        lu_foot = 5,
        lu_yard = 6,
    }

    /// <summary>
    /// The values 0 and 1 suit use as zero-based positions of the start and end points.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7A7EDF0D-66EE-4204-8D16-81412463A102")]
    public enum ELine2dPointIndex {
        piStart = 0,
        piEnd = 1,
    }

    [System.Runtime.InteropServices.GuidAttribute("AC71877B-793B-4612-9FA9-A67D05AA23D7")]
    public enum ELine2dType {
        ltStraightLine = 0,
        ltCircleArc = 1,
    }

    /// <summary>
    /// Matches ELine2dType value for value. ELineGeomType agrees on 0 and 1 and adds the ellipse
    /// arc at 2, which neither line type enum has.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E310DD35-DE7A-4CC5-BD8B-36E85523D57F")]
    public enum ELine3dType {
        ltStraightLine3d = 0,
        ltCircleArc3d = 1,
    }

    /// <summary>
    /// The 49 codes run without gaps from -100001 to -100049, so the absolute value minus 100000
    /// gives the declaration position; lneNotBeam, -100011, is eleventh.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("8333F935-8CA2-4DF2-A83B-8A75676C575B")]
    public enum ELineError {
        lneNodeIndexOutOfBounds = -100001,
        lneReferenceIndexOutOfBounds = -100002,
        lneReadOnlyPropertyForThisLineType = -100003,
        lnePropertyNotValidForThisLineType = -100004,
        lneMaterialIndexOutOfBounds = -100005,
        lneCrossSectionIndexOutOfBounds = -100006,
        lneNoLinesAreSelected = -100007,
        lneLineHasNoMidPoint = -100008,
        lneEmptyLineList = -100009,
        lneSectionIndexOutOfBounds = -100010,
        /// <summary>
        /// The five lneNot codes, -100011 to -100015, list beam, gap, rib, spring and truss
        /// alphabetically, not in the order ELineType numbers them (truss 0, beam 1, rib 2, spring
        /// 3, gap 4).
        /// </summary>
        lneNotBeam = -100011,
        lneNotGap = -100012,
        lneNotRib = -100013,
        lneNotSpring = -100014,
        lneNotTruss = -100015,
        lneNodeNotOnLine = -100016,
        lneErrorSplittingLine = -100017,
        lneNMustBeGreaterThan1 = -100018,
        lneIllegalServiceClassValue = -100019,
        lneDomainIndexOutOfBounds = -100020,
        lneStoreyIdOutOfBounds = -100021,
        lneInvalidLineType = -100022,
        lneReinforcementParametersNotExsist = -100023,
        lneInvalidColumnRebarsId = -100024,
        lneInvalidConcreteMaterialId = -100025,
        lneInvalidRebarSteelGradeId = -100026,
        lneInvalidRelease = -100027,
        lneInvalidLineTypeOrFEnumber = -100028,
        lneInvalidFunctionIDofRelease = -100029,
        lneReleaseInitAndLimitMustBe0 = -100030,
        lneFunctionIdMustBe0 = -100031,
        lneLinesNotContinuous = -100032,
        lneStartEndCrossSectionTypeIncompatible = -100033,
        lneInvalidRCCheckingParameters = -100034,
        lneRCShrinkageEpsMustBePositive = -100035,
        lneStirrupParametersAreInvalid = -100036,
        lneShearCrackAngleIsInvalid = -100037,
        lneInvalidSteelMaterialId = -100038,
        lneInvalidStiffnessReduction = -100039,
        lneStiffnessReductionNotAllowed = -100040,
        lneInvalidStiffnessReductionMat = -100041,
        lneReleaseFunctionIndexError = -100042,
        lneReleaseInvalidType = -100043,
        lneInvalidRefZ = -100044,
        lneReleaseInvalidMaterial = -100045,
        lneReleaseInvalidComponent = -100046,
        lneSpringTypeIncompatible = -100047,
        lneSpringIndexOutOfBounds = -100048,
        lneInvalidRefLine = -100049,
    }

    /// <summary>
    /// Values 0 to 5 match ELinkElementForce component by component (Nx, Vy, Vz, Tx, My, Mz). lfMyD
    /// at 6 has no counterpart there, so a cast from this type holds only below 6.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("56B19EDA-458B-4B26-A802-B3ADD7771124")]
    public enum ELineForce {
        lfNx = 0,
        lfVy = 1,
        lfVz = 2,
        lfTx = 3,
        lfMy = 4,
        lfMz = 5,
        lfMyD = 6,
    }

    [System.Runtime.InteropServices.GuidAttribute("67ED9DF0-2E66-4507-89F8-649054521A78")]
    public enum ELineGeomType {
        lgtStraightLine = 0,
        lgtCircleArc = 1,
        lgtEllipseArc = 2,
    }

    /// <summary>
    /// A zero value means lnlTensionAndCompression; the one-sided modes take 1 and 2.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("16CB26E6-08BB-444F-8C84-5AD665F971EC")]
    public enum ELineNonLinearity {
        lnlTensionAndCompression = 0,
        lnlTensionOnly = 1,
        lnlCompressionOnly = 2,
    }

    [System.Runtime.InteropServices.GuidAttribute("EE6475B9-3910-4389-B2E1-962048B49B8E")]
    public enum ELineStiffnessReduction {
        lsr_AX = 0,
        lsr_AY = 1,
        lsr_AZ = 2,
        lsr_IX = 3,
        lsr_IY = 4,
        lsr_IZ = 5,
    }

    /// <summary>
    /// The first six values form min/max pairs, with min even and max odd: lsVmin is 2 and lsVmax
    /// is 3. lsVymean (6) and lsVzmean (7) break the pattern, so parity tells min from max only
    /// below 6.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CF31D801-4C23-4484-88C0-26D62E69BF21")]
    public enum ELineStress {
        lsSmin = 0,
        lsSmax = 1,
        lsVmin = 2,
        lsVmax = 3,
        lsSomin = 4,
        lsSomax = 5,
        lsVymean = 6,
        lsVzmean = 7,
    }

    /// <summary>
    /// Rxx, Ryy and Rzz are Rx, Ry and Rz plus 3 in the same axis order, so lsfRyy = 1 + 3 = 4.
    /// lsfRr (6) and lsfRrr (7) fall outside that pairing.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F6A4C50E-ECF9-4F66-8D92-FA71E553E8F5")]
    public enum ELineSupportForce {
        lsfRx = 0,
        lsfRy = 1,
        lsfRz = 2,
        lsfRxx = 3,
        lsfRyy = 4,
        lsfRzz = 5,
        lsfRr = 6,
        lsfRrr = 7,
    }

    /// <summary>
    /// lstEdgeGlobal is 0 and is the default; the five kinds run 0 to 4 without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("7BB8EFEA-8B01-4AFB-8B70-31028A3ED053")]
    public enum ELineSupportType {
        lstEdgeGlobal = 0,
        lstEdgeRelative = 1,
        lstBeamElasticFoundation = 2,
        lstRibElasticFoundation = 3,
        lstEdgeReference = 4,
    }

    /// <summary>
    /// Three codes, -100001 to -100003. lseMaterialIndexOutOfBounds shares -100003 with codes from
    /// other enums, such as feLoadCombinationIndexOutofBounds.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("67053B9A-2622-4192-ABFB-71F035B58CCA")]
    public enum ELineSupportsError {
        lseSectionIdOutOfBounds = -100001,
        lsePadFootingNotDefined = -100002,
        lseMaterialIndexOutOfBounds = -100003,
    }

    /// <summary>
    /// ltTruss is 0, so an unset line type reads as truss. The two link kinds at 8 and 9 each equal
    /// their ELinkElementType value plus 8; for example letLL 1 + 8 = 9, which is ltLLLink.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("4BDAC5FA-2544-445E-9ECF-81D05D3D1C6A")]
    public enum ELineType {
        ltTruss = 0,
        ltBeam = 1,
        ltRib = 2,
        ltSpring = 3,
        ltGap = 4,
        ltEdge = 5,
        ltHole = 6,
        ltSimpleLine = 7,
        ltNNLink = 8,
        ltLLLink = 9,
    }

    /// <summary>
    /// The last four codes cover each pairing of master or slave line with master start or end
    /// link, -100007 to -100010, in the order master-start, master-end, slave-start, slave-end.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("8B2DE6CC-B038-41D7-9822-FA2373A67B6F")]
    public enum ELinkElementError {
        leeLineIndexOutOfBounds = -100001,
        leeInvalidSystemType = -100002,
        leeReferenceIndexOutOfBounds = -100003,
        leeErrorAddingNN = -100004,
        leeErrorAddingLL = -100005,
        leeInvalidLinkElementType = -100006,
        leeNotConnectingMasterLineAndMasterStartLink = -100007,
        leeNotConnectingMasterLineAndMasterEndLink = -100008,
        leeNotConnectingSlaveLineAndMasterStartLink = -100009,
        leeNotConnectingSlaveLineAndMasterEndLink = -100010,
    }

    [System.Runtime.InteropServices.GuidAttribute("B459833E-2E4C-470F-A204-4B333284DBB7")]
    public enum ELinkElementForce {
        lefNx = 0,
        lefVy = 1,
        lefVz = 2,
        lefTx = 3,
        lefMy = 4,
        lefMz = 5,
    }

    /// <summary>
    /// letNN is 0 and is the default; ELineType holds the same two kinds at 8 and 9.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("6EC0441B-E5F9-4FD3-BBA7-0CEDA761803E")]
    public enum ELinkElementType {
        letNN = 0,
        letLL = 1,
    }

    /// <summary>
    /// Numbering differs from ELoadGroupType for like-named kinds: lctSnow is 9 but lgtSnow is 7,
    /// and lctWind is 11 but lgtWind is 9, so a case type is not a group type by cast.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5322C641-4C15-4247-B1C8-EFE9DC4662A2")]
    public enum ELoadCaseType {
        lctStandard = 0,
        lctInfluenceLine = 1,
        lctSeismic = 2,
        lctVibration = 3,
        lctPreStress = 4,
        lctMoving = 5,
        lctDynamic = 6,
        lctPushOver = 7,
        lctImperfection = 8,
        lctSnow = 9,
        lctSnowExcept = 10,
        lctWind = 11,
        lctManualSeismic = 12,
        lctManualPreStress = 13,
        lctFire = 14,
        lctLocalImperfection = 15,
        lctCFD = 16,
        /// <summary>
        /// lctSelfWeight (17) and lctWater (18) have no like-named member in ELoadGroupType, which
        /// ends at lgtFatigue, 14.
        /// </summary>
        lctSelfWeight = 17,
        lctWater = 18,
    }

    [System.Runtime.InteropServices.GuidAttribute("FA0A55A8-D054-4375-9FC0-AA5B16859E55")]
    public enum ELoadCasesError {
        lcaePropertyNotValidForThisType = -100001,
        lcaeNameExists = -100002,
        lcaeErrorCreatingStandardSeismicCases = -100003,
        lcaeGroupIdOutOfBounds = -100004,
        lcaeErrorCreatingPushOverCases = -100005,
        /// <summary>
        /// The direction X and Y codes come in matched triples, each Y code being its X code minus
        /// 3; lcaeLoadCaseIndexOutOfBoundsDirX, -100007, gives lcaeLoadCaseIndexOutOfBoundsDirY,
        /// -100010.
        /// </summary>
        lcaeInvalidAnalysisTypeDirX = -100006,
        lcaeLoadCaseIndexOutOfBoundsDirX = -100007,
        lcaeVibrationModeIndexOfOutBoundsDirX = -100008,
        lcaeInvalidAnalysisTypeDirY = -100009,
        lcaeLoadCaseIndexOutOfBoundsDirY = -100010,
        lcaeVibrationModeIndexOfOutBoundsDirY = -100011,
        lcaeErrorCreatingPreStressCases = -100012,
        lcaeNoPushOverCases = -100013,
        lcaeInvalidLoadCaseType = -100014,
        /// <summary>
        /// The mode-shape codes pair X before Y, first per load case (-100015, -100016), then
        /// overall (-100017, -100018).
        /// </summary>
        lcaeNoModeShapesForLoadCaseInDirectionX = -100015,
        lcaeNoModeShapesForLoadCaseInDirectionY = -100016,
        lcaeNoModeShapesInDirectionX = -100017,
        lcaeNoModeShapesInDirectionY = -100018,
        lcaeInvalidLoadGroupType = -100019,
        lcaeSWGmoduleNotAvailable = -100020,
        lcaeNoSnowLoadCases = -100021,
        lcaeNoWindLoadCases = -100022,
        lcaeInvalidName = -100023,
        lcaeNoSeismicLoadCases = -100024,
        lcaeSE1moduleNotAvailable = -100025,
        lcaeErrorSetingSeismicParams = -100026,
        lcaeLoadCaseLoadCombinationNotFound = -100027,
        /// <summary>
        /// This member has the same value as lcaeErrorCreatingStandardSeismicCases (-100003). A
        /// returned -100003 cannot tell the two apart, a switch cannot have both as case labels,
        /// and ToString may print either name.
        /// </summary>
        lcaeErrorTooManySeismicGroups = -100003,
        /// <summary>
        /// The numbering resumes at -100028 after the repeated -100003 above, so code values are
        /// not contiguous with declaration order.
        /// </summary>
        lcaeSeismicInvalidGroupID = -100028,
        lcaeLoadGroupAndLoadTypeIncompatible = -100029,
    }

    /// <summary>
    /// Five codes, -100001 to -100005, without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("873A5F94-A833-4F31-9C68-308CD80441B2")]
    public enum ELoadCombinationsError {
        lcoeDifferentFactorsAndCaseIdsCount = -100001,
        lcoeNameExists = -100002,
        lcoeAutoGenerationFailed = -100003,
        lcoeAutoGenerationFailedNoCriticalGroup = -100004,
        lcoeInvalidCombinationTypesValue = -100005,
    }

    [System.Runtime.InteropServices.GuidAttribute("C14BC6F9-A94E-4758-B899-44E123FDF8DE")]
    public enum ELoadDistributionType {
        ldtConst = 0,
        ldtLinear = 1,
    }

    /// <summary>
    /// ldplitDomain is 0; the four item kinds run 0 to 3 without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("222B2E6A-98E8-4749-9EAA-31F47F85199C")]
    public enum ELoadDomainPolyLineItemType {
        ldplitDomain = 0,
        ldplitSurface = 1,
        ldplitBlankLine = 2,
        ldplitLoadPanel = 3,
    }

    /// <summary>
    /// Values 1 to 5 run from ldcPermanent to ldcInstant, and ldcOther sits apart at 0, so
    /// comparisons by value that assume this order must leave out 0.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AB9D8D0E-B45D-4032-947F-2CC949322325")]
    public enum ELoadDurationClass {
        ldcOther = 0,
        ldcPermanent = 1,
        ldcLong = 2,
        ldcMedium = 3,
        ldcShort = 4,
        ldcInstant = 5,
    }

    /// <summary>
    /// lgtPermanent is 0, so an unset group type reads as permanent; the fifteen types run 0 to 14
    /// without gaps.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("57F366EF-BD4D-42FF-9429-276FB6F2EA78")]
    public enum ELoadGroupType {
        lgtPermanent = 0,
        lgtIncidental = 1,
        lgtExceptional = 2,
        lgtSeismic = 3,
        lgtPrestress = 4,
        lgtMoving = 5,
        lgtImperfection = 6,
        lgtSnow = 7,
        lgtSnowExcept = 8,
        lgtWind = 9,
        lgtManualSeismic = 10,
        lgtManualPreStress = 11,
        lgtFire = 12,
        lgtCFD = 13,
        lgtFatigue = 14,
    }

    /// <summary>
    /// lgeNameExists shares -100002 with lcaeNameExists and lcoeNameExists, so the value alone does
    /// not say which kind of name clashed.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("B0BCAFEA-9D32-4019-8C31-3661E2E964BC")]
    public enum ELoadGroupsError {
        lgePropertyNotValidForThisType = -100001,
        lgeNameExists = -100002,
        lgeInvalidType = -100003,
    }

    /// <summary>
    /// lpctUserDefined is 0, so a zero or unset contour type means user defined; lpctAssociated is
    /// 1.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E1DD9857-532E-4B6F-BA13-8CFCDBE7B91B")]
    public enum ELoadPanelContourType {
        lpctUserDefined = 0,
        lpctAssociated = 1,

    }

    /// <summary>
    /// A zero value means lpetNone; the four edge kinds take 1 to 4.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("A1C296CB-C963-4C1C-8C91-94A12B53EFCF")]
    public enum ELoadPanelEdgeType {
        lpetNone = 0,
        lpetParapet = 1,
        lpetWall = 2,
        lpetOverhangingSnow = 3,
        lpetWallWithReturnCorner = 4,
    }

    [System.Runtime.InteropServices.GuidAttribute("28296FAE-200B-4FF6-AED2-8198E195BD2D")]
    public enum ELoadPanelsError {
        lopeInvalidContourParams = -100001,
        /// <summary>
        /// The empty-list codes for lines (-100002) and members (-100006) each sit just before the
        /// out-of-bounds code for the same kind (-100003, -100007). The node code at -100009 has no
        /// such partner.
        /// </summary>
        lopeLineIndexlListEmpty = -100002,
        lopeLineIndexOutOfBounds = -100003,
        lopeInvalidContour = -100004,
        lopeSameLoadPanelExists = -100005,
        lopeMemberIndexlListEmpty = -100006,
        lopeMemberIndexOutOfBounds = -100007,
        lopeInvalidContourType = -100008,
        lopeNodeIndexlListEmpty = -100009,
        /// <summary>
        /// This value, -1000010, has seven zeros, unlike the -10000xx pattern of its neighbours, so
        /// range checks assuming codes in -100001..-100099 will not include it.
        /// </summary>
        lopeDomainIndexlListEmpty = -1000010,
    }

    /// <summary>
    /// lptAxis at 1 lies between lptUpper 0 and lptLower 2, so value order follows the listed
    /// upper-to-lower order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("1191697D-0B27-46D5-97F0-A55227ED7EDC")]
    public enum ELoadPositionType {
        lptUpper = 0,
        lptAxis = 1,
        lptLower = 2,
    }

    /// <summary>
    /// Element families interleave rather than forming ranges. Rib loads take 23 to 26 after domain
    /// loads 18 to 22, and domain loads come back at 28, 33, 34, 36 and 40, so the element a load
    /// acts on cannot be read from a value range.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C199CCB0-92FB-41C3-A899-7CBE0A57ACF8")]
    public enum ELoadType {
        /// <summary>
        /// ltNodalForce is 0, so an unset load type reads as a nodal force, not as ltNone.
        /// </summary>
        ltNodalForce = 0,
        ltBeamConcentrated = 1,
        ltBeamDistributed = 2,
        ltBeamThermal = 3,
        ltBeamStress = 4,
        ltBeamFault = 5,
        ltBeamEnd = 6,
        ltBeamSelfWeight = 7,
        /// <summary>
        /// Truss loads keep the beam order of thermal, stress and fault, each being the beam value
        /// plus 5 (ltTrussFault = 5 + 5 = 10), then self weight at 11.
        /// </summary>
        ltTrussThermal = 8,
        ltTrussStress = 9,
        ltTrussFault = 10,
        ltTrussSelfWeight = 11,
        /// <summary>
        /// Surface loads 12 to 16 and domain loads 18 to 22 list self weight, distributed, edge,
        /// thermal and stress in one order, each domain value being the surface value plus 6.
        /// ltBeamInfluence at 17 sits between the two runs.
        /// </summary>
        ltSurfaceSelfWeight = 12,
        ltSurfaceDistributed = 13,
        ltSurfaceEdge = 14,
        ltSurfaceThermal = 15,
        ltSurfaceStress = 16,
        ltBeamInfluence = 17,
        ltDomainSelfWeight = 18,
        ltDomainDistributed = 19,
        /// <summary>
        /// This member has the same value as ltDomainDistributed (19). The two names are
        /// interchangeable, they cannot both be switch labels, and converting 19 to text yields
        /// only one of them.
        /// </summary>
        ltDomainConstant = 19,
        ltDomainEdge = 20,
        ltDomainThermal = 21,
        ltDomainStress = 22,
        ltRibSelfWeight = 23,
        ltRibThermal = 24,
        ltRibConcentrated = 25,
        ltRibDistributed = 26,
        ltSupportDisplacement = 27,
        ltDomainConcentrated = 28,
        /// <summary>
        /// Values skip 29, so 29 is not a defined load type. Enum.IsDefined returns false for it.
        /// </summary>
        ltSurfaceConcentrated = 30,
        /// <summary>
        /// Values skip 31 and 32 here and 35 below. Iterating 0 to the maximum value would hit
        /// undefined load types.
        /// </summary>
        ltDomainPolyArea = 33,
        ltDomainLinear = 34,
        ltDomainFluid = 36,
        ltSurfaceFluid = 37,
        ltLoadDomainPolyLine = 38,
        /// <summary>
        /// ltSurfaceToBeam (39) and ltSurfaceToBeamAssoc (41) are not adjacent, because
        /// ltDomainPolyAssoc takes 40 between them.
        /// </summary>
        ltSurfaceToBeam = 39,
        ltDomainPolyAssoc = 40,
        ltSurfaceToBeamAssoc = 41,
        /// <summary>
        /// -1 marks no load type. Because it is negative, a check such as value &gt;= 0 separates
        /// it from every real load type.
        /// </summary>
        ltNone = -1,
        /// <summary>
        /// Values from 42 upward continue after ltSurfaceToBeamAssoc (41). Their placement after
        /// ltNone in the list does not affect their numbers.
        /// </summary>
        ltDynamicNodalForce = 42,
        /// <summary>
        /// The three dynamic nodal kinds take 42 to 44 without gaps.
        /// </summary>
        ltDynamicNodalAcceleration = 43,
        ltDynamicNodalSupportAcceleration = 44,
        /// <summary>
        /// The member kinds, 45 to 50, come in pairs for beam, rib and plain member, with
        /// concentrated odd and distributed even; for example ltRibMemberConcentrated is 47 and its
        /// distributed partner is 48.
        /// </summary>
        ltBeamMemberConcentrated = 45,
        ltBeamMemberDistributed = 46,
        ltRibMemberConcentrated = 47,
        ltRibMemberDistributed = 48,
        ltMemberConcentrated = 49,
        ltMemberDistributed = 50,
        /// <summary>
        /// ltLoadPanelConcentrated (51) and the two load panel poly kinds (53, 54) are split by
        /// ltMemberSelfWeight at 52.
        /// </summary>
        ltLoadPanelConcentrated = 51,
        ltMemberSelfWeight = 52,
        ltLoadPanelPolyLine = 53,
        ltLoadPanelPolyArea = 54,
    }
}
