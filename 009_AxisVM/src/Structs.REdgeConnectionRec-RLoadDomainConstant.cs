namespace AxisVM
{
	using System;
	using System.Runtime.InteropServices;

	/// <summary>
	/// A lineelemt rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("6495255E-AB9E-49AA-B881-F5590D21F7F1")]
	public struct REdgeConnectionRec
	{
		/// <summary>
		/// Line index
		/// </summary>
		public Int32 LineId;
		/// <summary>
		/// Domain index
		/// </summary>
		public Int32 DomainId;
		/// <summary>
		/// A domain merevsege.
		/// </summary>
		public RStiffnesses Stiffnesses;
		/// <summary>
		/// A domain ellenallasa.
		/// </summary>
		public RResistances Resistances;
	}
	/// <summary>
	/// EdgeConnection data AxisVM v17.2.0 -> AxisVM v18.1
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4), Guid("42DFDDC0-181E-4A0B-8991-60F30346F1BF")]
	public struct REdgeConnectionRec_V172
	{
		/// <summary>
		/// Line index
		/// </summary>
		public Int32 LineId;
		/// <summary>
		/// Domain index
		/// </summary>
		public Int32 DomainId;
		/// <summary>
		/// A domain merevsege.
		/// </summary>
		public RSpringParamIndexes SpringParamIndexes;
	}
	/// <summary>
	/// The field order and Pack value define the binary layout shared with the application across
	/// the COM boundary. Do not reorder, insert or retype fields, because the other side reads them
	/// at fixed offsets.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("E76189AA-2F62-4BEE-AEFE-0937F06EB587")]
	public struct REditingOptions
	{
		/// <summary>
		/// Three doubles with no smaller fields in between, so the offsets are 0, 8 and 16 and the
		/// record is 24 bytes with no padding.
		/// </summary>
		public Double ConstAngle_DeltaAlpha;
		public Double ConstAngle_CustomAlpha;
		public Double EditingToler;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("2240FDB7-C7DE-4DFD-A5A6-C04C67D1213F")]
	public struct RElasticFoundationXYZ
	{
		/// <summary>
		/// The fields must stay in x, y, z order. Code on the other side of the interface finds
		/// each component by its position, not by its name.
		/// </summary>
		public Double x;
		public Double y;
		public Double z;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("EE1E2C5F-1F87-4EFB-BD1B-224A0A69FCDE")]
	public struct RElementStiffnessParams
	{
		/// <summary>
		/// Under Pack=8 the Int32 takes offsets 0 to 3 and Height is aligned to offset 8. That
		/// leaves four padding bytes, so changing MaterialId to a 64-bit type would shift every
		/// later field.
		/// </summary>
		public Int32 MaterialId;
		public Double Height;
		public ELongBoolean EndReleaseXTop;
		public ELongBoolean EndReleaseXBottom;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("FD66245C-85C2-41CF-AC02-7C8CD6AC23C2")]
	public struct REllipseArcGeomData
	{
		/// <summary>
		/// Three RPoint3d values and four doubles are held by value. The nested points are laid out
		/// inline, so any change to RPoint3d also moves Alfa, Ratio, StartAlfa and EndAlfa.
		/// </summary>
		public RPoint3d Center;
		public RPoint3d NormalVector;
		public Double Alfa;
		public RPoint3d MajorEndPoint;
		public Double Ratio;
		public Double StartAlfa;
		public Double EndAlfa;
	}
	/// <summary>
	/// Pack=4 differs from most records here. It contains only flags, so adding a Double would get
	/// 4-byte rather than 8-byte alignment, and the other side must use the same packing.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4), Guid("E97A7B9B-27FC-478D-8A68-3529EEECA4F2")]
	public struct REnabledLogicalParts
	{
		/// <summary>
		/// The eight flags are read positionally. A new criterion can only be added at the end, and
		/// only if the other side expects the longer record.
		/// </summary>
		public ELongBoolean By_Material;
		public ELongBoolean By_CrossSection;
		public ELongBoolean By_CrossSection_LineType;
		public ELongBoolean By_CrossSection_ArchitecturalLineElementType;
		public ELongBoolean By_DomainType_Thickness;
		public ELongBoolean By_ArchitecturalDomainElementType_Thickness;
		public ELongBoolean By_Stories;
		public ELongBoolean By_StructuralGridLines;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("1D11D877-E3F1-40D0-930D-52A5B82BFC91")]
	public struct RExtendedDisplayParameters
	{
		/// <summary>
		/// The whole nested display-parameter record is embedded inline. This variant differs from
		/// the _V153 and _V181 ones in the type of this first field, so the three layouts are not
		/// interchangeable.
		/// </summary>
		public RBasicDisplayParameters BasicDispParams;
		public EDisplayAnalysisType DisplayAnalysisType;
		public EResultType ResultsType;
		public EMinMaxType MinMaxType;
		public ECombinationType CriticalResCombinationType;
		public ELongBoolean SectPlaneContour;
		public EDisplayedEnvelopes DisplayedEnvelopes;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("83D8A9F3-D54C-43A7-B447-51BE0D4575C6")]
	public struct RExtendedDisplayParameters_V153
	{
		/// <summary>
		/// Same fields as RExtendedDisplayParameters, except that BasicDispParams uses the _V153
		/// record. Every later offset therefore depends on the size of that nested record.
		/// </summary>
		public RBasicDisplayParameters_V153 BasicDispParams;
		public EDisplayAnalysisType DisplayAnalysisType;
		public EResultType ResultsType;
		public EMinMaxType MinMaxType;
		public ECombinationType CriticalResCombinationType;
		public ELongBoolean SectPlaneContour;
		public EDisplayedEnvelopes DisplayedEnvelopes;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("5D347482-21DB-49D2-8297-1FB6CB45E3F4")]
	public struct RExtendedDisplayParameters_V181
	{
		/// <summary>
		/// Identical to RExtendedDisplayParameters_V153 up to DisplayedEnvelopes. The only
		/// difference is the trailing StageIndex, so the shorter layout can be read as a prefix of
		/// this one.
		/// </summary>
		public RBasicDisplayParameters_V153 BasicDispParams;
		public EDisplayAnalysisType DisplayAnalysisType;
		public EResultType ResultsType;
		public EMinMaxType MinMaxType;
		public ECombinationType CriticalResCombinationType;
		public ELongBoolean SectPlaneContour;
		public EDisplayedEnvelopes DisplayedEnvelopes;
		/// <summary>
		/// Appended after all fields shared with the _V153 layout. Putting it anywhere else would
		/// shift the existing fields for callers that use the shorter layout.
		/// </summary>
		public Int32 StageIndex;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("46A18F0E-6A7E-4A2F-AB73-7F65FDF4A2A3")]
	public struct RFrequencyParameters
	{
		/// <summary>
		/// Five doubles fill offsets 0 to 39 and Iteration sits at 40. Pack=8 rounds the record
		/// size from 44 up to 48, so arrays of this record step by 48 bytes.
		/// </summary>
		public Double Frequency;
		public Double EigenValConv;
		public Double EigenVecConv;
		public Double EigenValConvLimit;
		public Double EigenVecConvLimit;
		public Int32 Iteration;
	}
	/// <summary>
	/// Globalis eroredmeny.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("2D9EDF8C-5681-4AA9-85F9-07D8023D76AA")]
	public struct RGlobalForces
	{
		/// <summary>
		/// x iranyu ero.
		/// </summary>
		public Double Fx;
		/// <summary>
		/// y iranyu ero.
		/// </summary>
		public Double Fy;
		/// <summary>
		/// z iranyu ero.
		/// </summary>
		public Double Fz;
		/// <summary>
		/// x iranyu forgatonyomatek.
		/// </summary>
		public Double Mx;
		/// <summary>
		/// y iranyu forgatonyomatek.
		/// </summary>
		public Double My;
		/// <summary>
		/// z iranyu forgatonyomatek.
		/// </summary>
		public Double Mz;
	}
	/// <summary>
	/// DisplayGrid comes first, but DeltaX is still aligned to offset 8 under Pack=8. The deltas
	/// then follow at 8, 16 and 24, and GridType starts at 32.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("C526B7FF-D2AC-4DDB-8FD2-4F13E69A4E1A")]
	public struct RGridOptions
	{
		/// <summary>
		/// The grids are displayed
		/// </summary>
		public ELongBoolean DisplayGrid;
		/// <summary>
		/// X Grid distance.
		/// </summary>
		public Double DeltaX;
		/// <summary>
		/// Y grid distance.
		/// </summary>
		public Double DeltaY;
		/// <summary>
		/// Z grid distance.
		/// </summary>
		public Double DeltaZ;
		/// <summary>
		/// The grid type
		/// </summary>
		public EGridType GridType;
	}
	/// <summary>
	/// The flags, doubles and enums are interleaved, so padding appears before each Double that
	/// follows a 4-byte field. Keep the exact order when editing.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("76368222-EA62-4EC2-9D8F-8015C832C113")]
	public struct RIFCExportReinforcementParams
	{
		/// <summary>
		/// Consider additional reinforcement around the openings
		/// </summary>
		public ELongBoolean EdgeReinforcementNeeded;
		/// <summary>
		/// Consider additional reinforcement around the holes
		/// </summary>
		public ELongBoolean AdditionalHoleReinforcement;
		/// <summary>
		/// Program calculated development / lap length is TRUE
		/// </summary>
		public ELongBoolean TypicalLapLengthByDesignCode;
		/// <summary>
		/// Program calculated development / lap length is TRUE
		/// </summary>
		public ELongBoolean ConcaveCornerLapLengthByDesignCode;
		/// <summary>
		/// Development / lap length by user value
		/// </summary>
		public Double TypicalLapLengthByUser;
		/// <summary>
		/// Development / lap length by user value
		/// </summary>
		public Double ConcaveCornerLapLengthByUser;
		/// <summary>
		/// Hole reinforcement diameter
		/// </summary>
		public Double AdditionalHoleRebarDiameter;
		/// <summary>
		/// RIFC Domain reinforcement link type
		/// </summary>
		public EIFCDomainReinforcementLinkType DomainReinforcementLinkType;
		/// <summary>
		/// Questionable Domain handling on reinforcement export
		/// </summary>
		public EIFCQuestionableDomainLink QuestionableDomainLink;
		/// <summary>
		/// Questionable IfcSlab-IfcSlab as subelement overlap handling (OK - redundant check could be turned off, but internal consistency is also checked)
		/// </summary>
		public EIFCDomainOverlap DomainOverlap_Larger;
		/// <summary>
		/// Questionable IfcSlab-IfcSlab as subelement overlap handling (OK - redundant check could be turned off, but internal consistency is also checked)
		/// </summary>
		public EIFCDomainOverlap DomainOverlap_Smaller;
		/// <summary>
		/// True - delete links on the opening edge created by the BIM to FE, False - They keep them
		/// </summary>
		public ELongBoolean ModifyClosedLinks;
		/// <summary>
		/// Ratio boundary value (0-0.5) for separator between closed link and the not only fully covered opening edges
		/// </summary>
		public Double ClosedLinkRatio;
	}
	/// <summary>
	/// Opcionak az IFC import beallitasahoz.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("C6021814-BD51-46FB-BD5D-05079416FD6D")]
	public struct RIFCimportParameters
	{
		/// <summary>
		/// Enums and doubles alternate here. Under Pack=8 each Double after an enum is aligned to
		/// the next multiple of 8, so the field order fixes where padding falls.
		/// </summary>
		public EFileImportMode ImportMode;
		public EIFCimportMethod ImportMethod;
		public Double MaxDeviation;
		public Double ByAngle;
		public Double JoinIfObjectsAreCloserThan;
		public EFileImportAs ImportAs;
		public EIFCopeningsAlignedToDomainEdge OpeningsAlignedToDomainEdge;
	}
	/// <summary>
	/// Options to set initial/residual imperfections.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("65E5A89D-C605-44A2-BC57-90089A816DA8")]
	public struct RImperfectionParams
	{
		/// <summary>
		/// The sway direction.
		/// </summary>
		public ESwayDirection SwayDirection;
		/// <summary>
		/// 0-horizontal displacement, other value - rot angle around global 'z' axis.
		/// </summary>
		public Double SwayAngle;
		/// <summary>
		/// The base height type.
		/// </summary>
		public EBaseHeightType BaseHeightType;
		/// <summary>
		/// If EBaseHeightType.Const is set, base height will be fixed to this value.
		/// </summary>
		public Double BaseHeight;
		/// <summary>
		/// Calculated height will be used (-1)-all, 0-no, 1-regardless of the sign.
		/// </summary>
		public ELongBoolean StructureAutoHeight;
		/// <summary>
		/// A calculated height (or an other value, if StructureAutoHeight is false).
		/// </summary>
		public Double StructureHeight;
		/// <summary>
		/// -1 ... all, 0 ... only vertical columns, 1 ... columns in plane.
		/// </summary>
		public Int32 ColumnsInvolved;
		/// <summary>
		/// Only for regulations sEN1992_1_1_05_NA_2013, see help.
		/// </summary>
		public Double Alpha_h;
		/// <summary>
		/// Only for regulations sEN1992_1_1_05_NA_2013, see help.
		/// </summary>
		public Double Alpha_m;
		/// <summary>
		/// base angle value to calculate initial imperfection
		/// </summary>
		public Double Phi0;
	}
	/// <summary>
	/// Options to set initial/residual imperfections.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("20101424-E161-4929-AAC2-53EF07AA808D")]
	public struct RImperfectionParams_V153
	{
		/// <summary>
		/// The sway direction.
		/// </summary>
		public ESwayDirection SwayDirection;
		/// <summary>
		/// 0-horizontal displacement, other value - rot angle around global 'z' axis.
		/// </summary>
		public Double SwayAngle;
		/// <summary>
		/// The base height type.
		/// </summary>
		public EBaseHeightType BaseHeightType;
		/// <summary>
		/// If EBaseHeightType.Const is set, base height will be fixed to this value.
		/// </summary>
		public Double BaseHeight;
		/// <summary>
		/// Calculated height will be used (-1)-all, 0-no, 1-regardless of the sign.
		/// </summary>
		public ELongBoolean StructureAutoHeight;
		/// <summary>
		/// A calculated height (or an other value, if StructureAutoHeight is false).
		/// </summary>
		public Double StructureHeight;
		/// <summary>
		/// The truth deformation depends on sway direction and initial/residual.
		/// </summary>
		public ELongBoolean Def;
		/// <summary>
		/// Calc basis.
		/// </summary>
		public EImperfectionParMatType MaterialType;
		/// <summary>
		/// -1 ... all, 0 ... only vertical columns, 1 ... columns in plane.
		/// </summary>
		public Int32 ColumnsInvolved;
		/// <summary>
		/// Only for regulations sEN1992_1_1_05_NA_2013, see help.
		/// </summary>
		public Double Alpha_h;
		/// <summary>
		/// Only for regulations sEN1992_1_1_05_NA_2013, see help.
		/// </summary>
		public Double Alpha_m;
		/// <summary>
		/// Base angle value to calculate initial imperfection. [rad]
		/// </summary>
		public Double Phi0;
		/// <summary>
		/// Euler member imperfection ratio
		/// </summary>
		public Double phi;
	}
	/// <summary>
	/// Switches values of the information window.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4), Guid("DA568509-4058-4EA2-AFE4-E7150905A4F2")]
	public struct RInfoWindowSwitch
	{
		/// <summary>
		/// Four flags under Pack=4 with no padding. The record size is simply four times the size
		/// of ELongBoolean.
		/// </summary>
		public ELongBoolean Coordinates;
		public ELongBoolean Info;
		public ELongBoolean ColourCoding;
		public ELongBoolean ColourLegend;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("680468B0-8169-469C-BEAF-F4AF9EF24E10")]
	public struct RLLLinkElementRec
	{
		/// <summary>
		/// The master and slave line ids and the start and end link ids are plain Int32 indexes.
		/// The record does not check whether they exist.
		/// </summary>
		public Int32 MasterLine;
		public Int32 SlaveLine;
		public Int32 MasterStartLink;
		public Int32 MasterEndLink;
		/// <summary>
		/// PositionType and Position travel together. Position is a Double, so under Pack=8 it is
		/// aligned to 8 after the enum.
		/// </summary>
		public EBeamRibDistributionType PositionType;
		public Double Position;
		/// <summary>
		/// Stiffnesses, Resistances and NonLinearity are embedded by value at the end. A size
		/// change in any of them changes the total size of this record and of RLinkElementRec,
		/// which contains it.
		/// </summary>
		public RStiffnesses Stiffnesses;
		public RResistances Resistances;
		public RNonLinearity NonLinearity;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("7DEAFF74-36E3-4C64-ACE4-2E47ABA15395")]
	public struct RLayerShapeAttributes
	{
		/// <summary>
		/// Shares its first four fields, in the same order, with RLayerTextParams. Keep the two
		/// prefixes aligned if either one changes.
		/// </summary>
		public Int32 LayerIndex;
		public Int32 Colour;
		public ELayerPenStyle PenStyle;
		public Double PenWidth;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("21B9D33F-A700-48D6-89F1-9D0091D7030B")]
	public struct RLayerTextParams
	{
		/// <summary>
		/// The first four fields match RLayerShapeAttributes. The text-specific fields follow,
		/// starting with FontSize at the next 8-byte boundary after PenWidth.
		/// </summary>
		public Int32 LayerIndex;
		public Int32 Colour;
		public ELayerPenStyle PenStyle;
		public Double PenWidth;
		public Double FontSize;
		public Double Angle;
		/// <summary>
		/// Two alignment points and a normal vector are embedded inline as RPoint3d. The alignment
		/// enums come after them.
		/// </summary>
		public RPoint3d AlignmentPoint1;
		public RPoint3d AlignmentPoint2;
		public RPoint3d NormalVector;
		public ETextHorizontalAlignment HorizontalAlignment;
		public ETextVerticalAlignment VerticalAlignment;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("30C56CB3-7270-4C20-95E5-D655C17F1B66")]
	public struct RLine2D
	{
		/// <summary>
		/// CircleArcCenter and ArcAngleOrientation are always present in the layout. They occupy
		/// space even when Line2DType describes a straight segment.
		/// </summary>
		public RPoint2d StartPoint;
		public RPoint2d EndPoint;
		public ELine2dType Line2DType;
		public RPoint2d CircleArcCenter;
		public EArcAngleOrientation ArcAngleOrientation;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("667ECED6-6B33-438B-A9AC-4B5CA5B30FB6")]
	public struct RLine3d
	{
		/// <summary>
		/// The type enum comes first, so P1 starts at the next 8-byte boundary. ArcCenter,
		/// ArcOrientation and NormVect are always present, whatever the line type.
		/// </summary>
		public ELine3dType LineType;
		public RPoint3d P1;
		public RPoint3d P2;
		public RPoint3d ArcCenter;
		public EArcAngleOrientation ArcOrientation;
		public RPoint3d NormVect;
	}
	/// <summary>
	/// An attributumok.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("9B667525-B614-440A-932A-69E735D6EC77")]
	public struct RLineAttr
	{
		/// <summary>
		/// This layout has no release, reference-curve or alignment fields, unlike RLineAttr_V161.
		/// The two are separate records with different offsets after EndCrossSectionIndex.
		/// </summary>
		public ELineType LineType;
		/// <summary>
		/// A vonal anyagindex.
		/// </summary>
		public Int32 MaterialIndex;
		public Int32 StartCrossSectionIndex;
		public Int32 EndCrossSectionIndex;
		public EAutoExcentricityType AutoEccentricityType;
		public RPoint3d StartEccentricity;
		public RPoint3d EndEccentricity;
		/// <summary>
		/// A vonal csak huzasra dolgozo elem-e.
		/// </summary>
		public ELineNonLinearity TrussType;
		/// <summary>
		/// A vonal ellenallas-e.
		/// </summary>
		public Double Resistance;
		/// <summary>
		/// ServiceClass is an Int32 placed between two doubles. Under Pack=8 it is followed by four
		/// padding bytes before kdef.
		/// </summary>
		public Int32 ServiceClass;
		public Double kdef;
		public Double kx;
		public Int32 Domain1;
		public Int32 Domain2;
		public EGapType GapType;
		public Double ActiveStiffness;
		public Double InactiveStiffness;
		public Double InitialOpening;
		public Double MinPenetration;
		public Double MaxPenetration;
		public Double AdjustmentRatio;
		public ESpringDirection SpringDirection;
		/// <summary>
		/// Stiffnesses is embedded by value as the last field, so its size determines the tail of
		/// the record.
		/// </summary>
		public RStiffnesses Stiffnesses;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("B4606C9B-0316-4166-A1DA-CF856AA678FC")]
	public struct RLineAttr_V161
	{
		/// <summary>
		/// This layout shares its field order with RLineAttr_V27 up to IsolatorD2. Edits must keep
		/// the two identical there.
		/// </summary>
		public ELineType LineType;
		/// <summary>
		/// A vonal anyagindex.
		/// </summary>
		public Int32 MaterialIndex;
		public Int32 StartCrossSectionIndex;
		public Int32 EndCrossSectionIndex;
		public EMemberLocXOrientation LocalXOrientation;
		/// <summary>
		/// StartRelease and EndRelease are embedded RReleases_V161 records, so their size moves
		/// every field after them, starting with Reference.
		/// </summary>
		public RReleases_V161 StartRelease;
		public RReleases_V161 EndRelease;
		/// <summary>
		/// Reference curve index. Local x axes of beams derived from base curve
		/// are oriented parallel to local x axis of referenced curve.
		/// </summary>
		public Int32 Reference;
		public EAutoExcentricityType RibAutoEccentricityType;
		public RPoint3d StartEccentricity;
		public RPoint3d EndEccentricity;
		public ELEEccType StartEccentricityType;
		public ELEEccType EndEccentricityType;
		/// <summary>
		/// Beam alignment for start point of full beam.
		/// </summary>
		public ELEEccAlignementPoint StartAlignementPoint;
		/// <summary>
		/// Beam alignment for end point of full beam.
		/// </summary>
		public ELEEccAlignementPoint EndAlignementPoint;
		/// <summary>
		/// The group index and the start and end reference-line indexes are Int32 values stored
		/// next to each other with no Double in between, so no padding falls between them.
		/// </summary>
		public Int32 EccGroupIndex;
		public Int32 StartRefLine;
		public Int32 EndRefLine;
		public ELEEccAlignementPoint RefStartAlignementPoint;
		public ELEEccAlignementPoint RefEndAlignementPoint;
		public REccReleases StartEccRelease;
		public REccReleases EndEccRelease;
		public ELineNonLinearity TrussType;
		public Double Resistance;
		public Int32 ServiceClass;
		public Double kdef;
		public Double kx;
		public Int32 Domain1;
		public Int32 Domain2;
		public ELongBoolean Beam7DOF;
		public Int32 MaterialColor;
		public Int32 ContourColor;
		public EGapType GapType;
		public Double ActiveStiffness;
		public Double InactiveStiffness;
		public Double InitialOpening;
		public Double MinPenetration;
		public Double MaxPenetration;
		public Double AdjustmentRatio;
		/// <summary>
		/// This field is named SpringType here but uses the ESpringDirection type, which RLineAttr
		/// names SpringDirection. It is the same enum under a different field name.
		/// </summary>
		public ESpringDirection SpringType;
		public RSpringCharacteristics SpringCharacteristics;
		public Int32 SeismicIsolatorIndex;
		public Double IsolatorD2;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("02F40DD1-A04C-4FC3-A34D-BED61AEEC71B")]
	public struct RLineAttr_V27
	{
		/// <summary>
		/// Same fields in the same order as RLineAttr_V161. The V27 layout differs only by
		/// PurlinAttr appended at the end.
		/// </summary>
		public ELineType LineType;
		/// <summary>
		/// A vonal anyagindex.
		/// </summary>
		public Int32 MaterialIndex;
		public Int32 StartCrossSectionIndex;
		public Int32 EndCrossSectionIndex;
		public EMemberLocXOrientation LocalXOrientation;
		public RReleases_V161 StartRelease;
		public RReleases_V161 EndRelease;
		/// <summary>
		/// Reference curve index. Local x axes of beams derived from base curve
		/// are oriented parallel to local x axis of referenced curve.
		/// </summary>
		public Int32 Reference;
		public EAutoExcentricityType RibAutoEccentricityType;
		public RPoint3d StartEccentricity;
		public RPoint3d EndEccentricity;
		public ELEEccType StartEccentricityType;
		public ELEEccType EndEccentricityType;
		/// <summary>
		/// Beam alignment for start point of full beam.
		/// </summary>
		public ELEEccAlignementPoint StartAlignementPoint;
		/// <summary>
		/// Beam alignment for end point of full beam.
		/// </summary>
		public ELEEccAlignementPoint EndAlignementPoint;
		public Int32 EccGroupIndex;
		public Int32 StartRefLine;
		public Int32 EndRefLine;
		public ELEEccAlignementPoint RefStartAlignementPoint;
		public ELEEccAlignementPoint RefEndAlignementPoint;
		public REccReleases StartEccRelease;
		public REccReleases EndEccRelease;
		public ELineNonLinearity TrussType;
		public Double Resistance;
		public Int32 ServiceClass;
		public Double kdef;
		public Double kx;
		public Int32 Domain1;
		public Int32 Domain2;
		public ELongBoolean Beam7DOF;
		public Int32 MaterialColor;
		public Int32 ContourColor;
		public EGapType GapType;
		public Double ActiveStiffness;
		public Double InactiveStiffness;
		public Double InitialOpening;
		public Double MinPenetration;
		public Double MaxPenetration;
		public Double AdjustmentRatio;
		public ESpringDirection SpringType;
		public RSpringCharacteristics SpringCharacteristics;
		public Int32 SeismicIsolatorIndex;
		public Double IsolatorD2;
		/// <summary>
		/// Appended after IsolatorD2. This keeps every earlier offset equal to RLineAttr_V161.
		/// </summary>
		public RPurlinAttr PurlinAttr;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("401D7EEC-EE6D-44B8-B9C0-40A3CA8C12B9")]
	public struct RLineData
	{
		/// <summary>
		/// The two node ids come first, then the geometry type, then both arc descriptions. Both
		/// CircleArc and EllipseArc are stored inline whatever GeomType holds.
		/// </summary>
		public Int32 NodeId1;
		public Int32 NodeId2;
		public ELineGeomType GeomType;
		/// <summary>
		/// The circle and ellipse records are embedded in sequence, so the record size is their sum
		/// plus the leading fields and padding.
		/// </summary>
		public RCircleArcGeomData CircleArc;
		public REllipseArcGeomData EllipseArc;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("A6FDC197-267C-48DE-9D0E-A0F2E760C588")]
	public struct RLineForceValues
	{
		/// <summary>
		/// The line type enum precedes seven doubles. lfvNx is aligned to offset 8, and the doubles
		/// then run contiguously to offset 63.
		/// </summary>
		public ELineType lfvLineType;
		public Double lfvNx;
		public Double lfvVy;
		public Double lfvVz;
		public Double lfvTx;
		public Double lfvMy;
		public Double lfvMz;
		public Double lfvMyD;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("B750F1DF-F935-49C8-8506-BD0EF3DDF52C")]
	public struct RLineGeomData
	{
		/// <summary>
		/// Circle/arc geometry data
		/// </summary>
		public RCircleArcGeomData CircleArc;
		/// <summary>
		/// Ellipse/elliptic arc data
		/// </summary>
		public REllipseArcGeomData EllipseArc;
	}
	/// <summary>
	/// atributumok megvaltoztatasa
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4), Guid("7ADA20A8-77DD-4F5F-B4E7-097D2FEEF95C")]
	public struct RLineStageAttr
	{
		/// <summary>
		/// Line material modification - it is necessary to re-analyse.
		/// </summary>
		public ELongBoolean MaterialDef;
		/// <summary>
		/// Line material ID - material have been changed with it.
		/// </summary>
		public Int32 MaterialId;
		/// <summary>
		/// Line cross-section modification - it is necessary to re-analyse.
		/// </summary>
		public ELongBoolean CrossSectionIndexDef;
		/// <summary>
		/// Line cross-section ID - cross-section have been changed with it.
		/// </summary>
		public Int32 CrossSectionIndex;
		/// <summary>
		/// Release modification - it is necessary to re-analyse.
		/// </summary>
		public ELongBoolean ReleaseDef;
		/// <summary>
		/// Line start releases have been changed with these values
		/// </summary>
		public RReleases_V161 StartRelease;
		/// <summary>
		/// Line end releases have been changed with these values
		/// </summary>
		public RReleases_V161 EndRelease;
		/// <summary>
		/// Modification on a rib's activity value - it is necessary to re-analyse.
		/// </summary>
		public ELongBoolean ActiveRibDef;
		/// <summary>
		/// The record uses Pack=4, so any 8-byte members inside the embedded RReleases_V161 records
		/// get only 4-byte alignment here. That can differ from their placement in Pack=8 records.
		/// </summary>
		public ELongBoolean ActiveRib;
	}
	/// <summary>
	/// Az egyes rudak eroertekei.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("E55FB3DF-DCE6-482E-967B-0C4316E9570D")]
	public struct RLineStressValues
	{
		/// <summary>
		/// Each quantity has exactly nine fixed slots because a sequentially marshalled struct
		/// cannot carry a variable-length array. Extending past nine would require new fields and a
		/// new layout.
		/// </summary>
		public ELineType lsvLineType;
		/// <summary>
		/// lsvPointCount follows the type enum, and lsvS1 is aligned to offset 8. The nine-slot
		/// groups then follow in the order S, V, So, Seff, fy, Kih.
		/// </summary>
		public Int32 lsvPointCount;
		public Double lsvS1;
		public Double lsvS2;
		public Double lsvS3;
		public Double lsvS4;
		public Double lsvS5;
		public Double lsvS6;
		public Double lsvS7;
		public Double lsvS8;
		public Double lsvS9;
		public Double lsvV1;
		public Double lsvV2;
		public Double lsvV3;
		public Double lsvV4;
		public Double lsvV5;
		public Double lsvV6;
		public Double lsvV7;
		public Double lsvV8;
		public Double lsvV9;
		public Double lsvSo1;
		public Double lsvSo2;
		public Double lsvSo3;
		public Double lsvSo4;
		public Double lsvSo5;
		public Double lsvSo6;
		public Double lsvSo7;
		public Double lsvSo8;
		public Double lsvSo9;
		public Double lsvSeff1;
		public Double lsvSeff2;
		public Double lsvSeff3;
		public Double lsvSeff4;
		public Double lsvSeff5;
		public Double lsvSeff6;
		public Double lsvSeff7;
		public Double lsvSeff8;
		public Double lsvSeff9;
		public Double lsvfy1;
		public Double lsvfy2;
		public Double lsvfy3;
		public Double lsvfy4;
		public Double lsvfy5;
		public Double lsvfy6;
		public Double lsvfy7;
		public Double lsvfy8;
		public Double lsvfy9;
		public Double lsvKih1;
		public Double lsvKih2;
		public Double lsvKih3;
		public Double lsvKih4;
		public Double lsvKih5;
		public Double lsvKih6;
		public Double lsvKih7;
		public Double lsvKih8;
		public Double lsvKih9;
		/// <summary>
		/// The two mean values sit between the nine-slot groups and the trailing Int32 fields.
		/// Reordering them would move the six Int32 fields.
		/// </summary>
		public Double lsvVymean;
		public Double lsvVzmean;
		/// <summary>
		/// These six fields are Int32, not Double. After the last one the record is padded up to
		/// the next multiple of 8.
		/// </summary>
		public Int32 lsvSmin;
		public Int32 lsvSmax;
		public Int32 lsvVmin;
		public Int32 lsvVmax;
		public Int32 lsvSomin;
		public Int32 lsvSomax;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("F25ECC13-D83E-4C54-847E-510DDEDEFEC4")]
	public struct RLineSupportForceValues
	{
		/// <summary>
		/// Eight doubles with no smaller fields, so the offsets run 0, 8, and so on up to 56, and
		/// the record is exactly 64 bytes.
		/// </summary>
		public Double Rx;
		public Double Ry;
		public Double Rz;
		public Double Rxx;
		public Double Ryy;
		public Double Rzz;
		public Double Rr;
		public Double Rrr;
	}
	/// <summary>
	/// Tamasz falak merevsegeinek leirasa.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("6C03D567-243C-40EC-A60D-057B79D627D2")]
	public struct RLineSupportStiffParams
	{
		/// <summary>
		/// Tamasz fal lineelement felso csomopontjahoz kapcsolodo linelement
		/// </summary>
		public RWallStiffnessParams Top;
		/// <summary>
		/// Tamasz fal lineelement also csomopontjahoz kapcsolodo linelement
		/// </summary>
		public RWallStiffnessParams Bottom;
	}
	/// <summary>
	/// The fields from x1 to dx2 match the tail of RLinearFootingSpec in the same order. Spec has
	/// FixedX1 and FixedX2 in front, while this record has the Calculated flag.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("7A78D9C0-C177-4480-A811-50D33D8AA97B")]
	public struct RLinearFootingCalced
	{
		/// <summary>
		/// this contains calculated properties
		/// </summary>
		public ELongBoolean Calculated;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek teljes szelessegei.
		/// </summary>
		public Double x1;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek teljes szelessegei.
		/// </summary>
		public Double x2;
		/// <summary>
		/// Tells if the offset(s) need to be calculated.
		/// </summary>
		public EPadFootingStepMeasureSource StepMeasureSource;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek ele és hatulsó lecsatlakozásainak
		/// utolso lecsatlakozástól mert merete.
		/// </summary>
		public Double dx1;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek ele és hatulsó lecsatlakozásainak
		/// utolso lecsatlakozástól mert merete.
		/// </summary>
		public Double dx2;
	}
	/// <summary>
	/// Spec is embedded before Calced. Both records are stored inline, so their sizes and order fix
	/// the end of this layout.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("4E8D678F-4D3C-4803-B60F-7D1796ABAC19")]
	public struct RLinearFootingParams
	{
		/// <summary>
		/// A lablemez fuggoleges metszetenek tipusa.
		/// </summary>
		public EPadFootingType VerticalType;
		/// <summary>
		/// The Id of the material defined in the materials database.
		/// </summary>
		public Int32 MaterialId;
		/// <summary>
		/// A menetmagassag (a foldszint es az alapozasi sik kozotti magassag).
		/// </summary>
		public Double GroundToBottom;
		/// <summary>
		/// A lablemez fo magassaga.
		/// </summary>
		public Double HeightMain;
		/// <summary>
		/// The height of the step from the height of the main body.
		/// </summary>
		public Double HeightStep;
		/// <summary>
		/// A vakalap csupaszfal alatti magassaga.
		/// </summary>
		public Double BlindThickness;
		/// <summary>
		/// The available specification data.
		/// </summary>
		public RLinearFootingSpec FootingSpec;
		/// <summary>
		/// The calculated data.
		/// </summary>
		public RLinearFootingCalced FootingCalced;
	}
	/// <summary>
	/// FixedX1 and FixedX2 come before the widths they refer to by name. x1 is aligned to the next
	/// 8-byte boundary after the two flags.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("CB094B83-C340-4FF1-99F8-8E7C8F681522")]
	public struct RLinearFootingSpec
	{
		public ELongBoolean FixedX1;
		public ELongBoolean FixedX2;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek teljes szelessegei.
		/// </summary>
		public Double x1;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek teljes szelessegei.
		/// </summary>
		public Double x2;
		/// <summary>
		/// Tells if the offset(s) need to be calculated.
		/// </summary>
		public EPadFootingStepMeasureSource StepMeasureSource;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek ele és hatulsó lecsatlakozásainak
		/// utolso lecsatlakozástól mert merete.
		/// </summary>
		public Double dx1;
		/// <summary>
		/// A lablemezovonal kulonallo lablemezeinek ele és hatulsó lecsatlakozásainak
		/// utolso lecsatlakozástól mert merete.
		/// </summary>
		public Double dx2;
	}
	/// <summary>
	/// Link eroertekek.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("06E0C3B4-FC42-4B2F-A283-7DD10CFAE4FF")]
	public struct RLinkElementForceValues
	{
		/// <summary>
		/// Norm. ero.
		/// </summary>
		public Double lefvNx;
		/// <summary>
		/// Nyir. ero.
		/// </summary>
		public Double lefvVy;
		/// <summary>
		/// Nyir. ero.
		/// </summary>
		public Double lefvVz;
		/// <summary>
		/// Csavar. ero.
		/// </summary>
		public Double lefvTx;
		/// <summary>
		/// Hajl. nyomatk.
		/// </summary>
		public Double lefvMy;
		/// <summary>
		/// Hajl. nyomatk.
		/// </summary>
		public Double lefvMz;
	}
	/// <summary>
	/// A linkelement ket vegen kiszamitott eroerteke.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("E87BF1BD-0B0A-4CDE-9E93-72A6EA262AEC")]
	public struct RLinkElementForces
	{
		/// <summary>
		/// The element type is followed by three force-value records embedded by value. Each is six
		/// doubles, or 48 bytes, and lefSection1 starts at offset 8.
		/// </summary>
		public ELinkElementType lefLinkElementType;
		public RLinkElementForceValues lefSection1;
		public RLinkElementForceValues lefSection2;
		public RLinkElementForceValues lefSection3;
	}
	/// <summary>
	/// A linkelement rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("902BE150-CF5E-4475-94E6-48CA22749661")]
	public struct RLinkElementRec
	{
		/// <summary>
		/// Both link-element records are laid out one after the other, not overlapped. Each takes
		/// its full size whichever kind of link is meant.
		/// </summary>
		public RNNLinkElementRec NNLinkElementRec;
		public RLLLinkElementRec LLLinkElementRec;
	}
	/// <summary>
	/// A vonaltehertero rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("BB61DD2B-96F3-4F73-B2A9-86C7209C804B")]
	public struct RLoadBeamConcentrated
	{
		/// <summary>
		/// The two Int32 ids fill offsets 0 to 7, so Fgx starts at 8 with no padding. Position
		/// lands at 56 and SystemGLR at 64.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double Fgx;
		public Double Fgy;
		public Double Fgz;
		public Double Mgx;
		public Double Mgy;
		public Double Mgz;
		public Double Position;
		public ESystem SystemGLR;
	}
	/// <summary>
	/// A vonaltehertero rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("4C008358-28E6-458F-9EA5-515F02530227")]
	public struct RLoadBeamDistributed
	{
		public Int32 LoadCaseId;
		public Int32 LineId;
		/// <summary>
		/// The components suffixed 1 and 2 form two groups of six doubles. They are paired with
		/// Position1 and Position2 further down.
		/// </summary>
		public Double qx1;
		public Double qy1;
		public Double qz1;
		public Double mx1;
		public Double my1;
		public Double mz1;
		public Double qx2;
		public Double qy2;
		public Double qz2;
		public Double mx2;
		public Double my2;
		public Double mz2;
		public ESystem SystemGLR;
		public Double Position1;
		public Double Position2;
		/// <summary>
		/// DistributionType and Trapezoid are the last fields in this record. The _V27 variant
		/// keeps them at the same offsets and appends its own fields after them.
		/// </summary>
		public EBeamRibDistributionType DistributionType;
		public ELongBoolean Trapezoid;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("0689CB50-6D20-4DBA-A041-96E1754A8ABA")]
	public struct RLoadBeamDistributed_V27
	{
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double qx1;
		public Double qy1;
		public Double qz1;
		public Double mx1;
		public Double my1;
		public Double mz1;
		public Double qx2;
		public Double qy2;
		public Double qz2;
		public Double mx2;
		public Double my2;
		public Double mz2;
		public ESystem SystemGLR;
		public Double Position1;
		public Double Position2;
		public EBeamRibDistributionType DistributionType;
		public ELongBoolean Trapezoid;
		/// <summary>
		/// The eccentricity type and the two user eccentricities are appended after Trapezoid.
		/// Every earlier offset therefore matches RLoadBeamDistributed.
		/// </summary>
		public EMemberLoadEcc EccentricityType;
		public Double UserEccY;
		public Double UserEccZ;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("C39FC440-562B-45DB-99BC-871DC9C8153C")]
	public struct RLoadBeamFault
	{
		/// <summary>
		/// Two Int32 ids and one Double give offsets 0, 4 and 8 and a 16-byte record with no
		/// padding.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double DL;
	}
	/// <summary>
	/// A rudhoz generalt influence vonal terhek rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("2631FD24-9F6B-4AE8-A842-B2C9427832A2")]
	public struct RLoadBeamInfluence
	{
		/// <summary>
		/// The ids are followed by seven doubles: ex, ey, ez, Fx, Fy, Fz and Position, at offsets 8
		/// to 56 in steps of 8.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double ex;
		public Double ey;
		public Double ez;
		public Double Fx;
		public Double Fy;
		public Double Fz;
		public Double Position;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("1EACF663-2F13-4615-AD42-5994D8238F34")]
	public struct RLoadBeamMemberConcentrated
	{
		/// <summary>
		/// The same layout as RLoadBeamConcentrated, but the second id is MemberID instead of
		/// LineId. The two records match field for field in size and offset.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 MemberID;
		public Double Fgx;
		public Double Fgy;
		public Double Fgz;
		public Double Mgx;
		public Double Mgy;
		public Double Mgz;
		public Double Position;
		public ESystem SystemGLR;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("4E549D5F-F919-410B-B51F-5E0544C6F0A6")]
	public struct RLoadBeamMemberDistributed
	{
		/// <summary>
		/// Matches RLoadBeamDistributed field for field, except that the second id is MemberID.
		/// There is no eccentricity tail here, unlike the _V27 variant.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 MemberID;
		public Double qx1;
		public Double qy1;
		public Double qz1;
		public Double mx1;
		public Double my1;
		public Double mz1;
		public Double qx2;
		public Double qy2;
		public Double qz2;
		public Double mx2;
		public Double my2;
		public Double mz2;
		public ESystem SystemGLR;
		public Double Position1;
		public Double Position2;
		public EBeamRibDistributionType DistributionType;
		public ELongBoolean Trapezoid;
	}
	/// <summary>
	/// A vonaltehertero rekordja.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("E88842BE-DCE7-4C94-A186-BE31A4D0BB8B")]
	public struct RLoadBeamStress
	{
		/// <summary>
		/// Offsets 0, 4 and 8 give a 16-byte record, the same shape as RLoadBeamFault.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double P;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("1381027D-9062-4BA9-A423-91CC32F8E61B")]
	public struct RLoadBeamThermal
	{
		/// <summary>
		/// The three temperatures run from offset 8 to 31. Axis follows at 32, and the record is
		/// padded up to 40.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 LineId;
		public Double Tref;
		public Double Ttop;
		public Double Tbot;
		public EAxis Axis;
	}
	/// <summary>
	/// Pack=4 with only three flags, so the record has no internal padding.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack=4), Guid("726679E3-B97B-4FF1-9B0E-5EC300D7D3BB")]
	public struct RLoadCombinationGenParameters
	{
		public ELongBoolean ConsiderImperfections;
		public ELongBoolean OverwriteGeneratedCombos;
		public ELongBoolean OverWriteDuplComboSameType;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("38787B90-7C1B-4C7C-BC07-722EA183CC8A")]
	public struct RLoadDomainConcentrated
	{
		/// <summary>
		/// The six force and moment components come before the point coordinates x, y and z.
		/// SystemGLR and ReferenceId close the record.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 DomainId;
		public Double Fx;
		public Double Fy;
		public Double Fz;
		public Double Mx;
		public Double My;
		public Double Mz;
		public Double x;
		public Double y;
		public Double z;
		public ESystem SystemGLR;
		public Int32 ReferenceId;
	}
	[StructLayout(LayoutKind.Sequential, Pack=8), Guid("1479AFDE-51E7-4110-8974-1FDB8DFA3BAA")]
	public struct RLoadDomainConstant
	{
		/// <summary>
		/// The two enums come before the load components, so qx is aligned to the next 8-byte
		/// boundary after DistributionType.
		/// </summary>
		public Int32 LoadCaseId;
		public Int32 DomainId;
		public ESystem SystemGLR;
		public ESurfaceDomainDistributionType DistributionType;
		/// <summary>
		/// x komponens
		/// </summary>
		public Double qx;
		/// <summary>
		/// y komponens
		/// </summary>
		public Double qy;
		/// <summary>
		/// z komponens
		/// </summary>
		public Double qz;
	}
}
