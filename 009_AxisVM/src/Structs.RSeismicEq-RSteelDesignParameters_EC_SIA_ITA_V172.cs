/*
 * Declares fixed-layout value records with no behaviour of their own. Each one is copied whole
 * across an interop boundary, and the unmanaged side reads its fields purely by position.
 * Sequential layout with an explicit Pack makes field order, field types and packing the entire
 * contract. Most records pack at 8 because they hold doubles, while the display-flag records pack
 * at 4. Many records embed others by value, so resizing an inner struct moves every later offset
 * in each struct that contains it. Suffixed variants repeat a record's fields and either append
 * new ones, which keeps a shared prefix, or insert them mid-way, which breaks it.
 */
#pragma warning disable CS1591

namespace AxisVM
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Three doubles with nothing between them, so under Pack = 8 this struct is exactly 24 bytes
    /// with no padding: seEpsX at offset 0, seEpsY at 8, seEpsZ at 16. The Guid attribute pins the
    /// identity the type is exposed under, instead of one generated from the assembly.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("392BC0F0-EE9A-41DD-BFE8-D874ECD7F0A2")]
    public struct RSeismicEq
    {
        public double seEpsX;
        
        public double seEpsY;
        
        public double seEpsZ;
    }

    /// <summary>
    /// Fields interleave enum and ELongBoolean members with doubles, and Pack = 8 puts every double
    /// on an 8-byte boundary. The byte count of each non-double field therefore decides how much
    /// padding sits before the next double. Reordering or retyping any member moves every offset
    /// after it.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("8ED9B1AF-1E58-4831-ABB4-90B04CEF8F4D")]
    public struct RSeismicParams
    {
        public EVibrationType VibrType;
        
        public double kg;
        
        public double ks;
        
        public double kt;
        
        public double psi;
        
        public ESeismicCombType SeismicCombType;
        
        public double qd;
        
        public double ksiV;
        
        public EModalCombType ModalCombType;
        
        public ELongBoolean Torsion;
        
        public double ExcCoeff;
        
        public double C;
        
        public double nu;
        
        /// <summary>
        /// nu is a double, so this int starts on an 8-byte boundary and fills only half of it. Four
        /// bytes of padding follow so that Eta can start at the next multiple of 8.
        /// </summary>
        public int LoadCaseLoadCombination;
        
        public double Eta;
    }

    /// <summary>
    /// Repeats every field of RSeismicParams in the same order and then appends GroupID, qdy and
    /// SeismicLimitState. Because of this, the first part of this struct has the same layout as the
    /// whole of RSeismicParams. Adding members anywhere but the end would break that shared prefix.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("BE6CD0E0-6295-49A2-ACC3-69E2DB0C7EED")]
    public struct RSeismicParams_V153
    {
        public EVibrationType VibrType;
        
        public double kg;
        
        public double ks;
        
        public double kt;
        
        public double psi;
        
        public ESeismicCombType SeismicCombType;
        
        public double qd;
        
        public double ksiV;
        
        public EModalCombType ModalCombType;
        
        public ELongBoolean Torsion;
        
        public double ExcCoeff;
        
        public double C;
        
        public double nu;
        
        public int LoadCaseLoadCombination;
        
        public double Eta;
        
        /// <summary>
        /// Eta is a double, so GroupID starts on an 8-byte boundary. Because qdy is a double, 4
        /// bytes of padding follow this int, the same pattern as LoadCaseLoadCombination before
        /// Eta.
        /// </summary>
        public int GroupID;
        
        public double qdy;
        
        public ESeismicLimitState SeismicLimitState;
    }

    /// <summary>
    /// Two ELongBoolean flags come first, then a run of doubles whose names come in _x/_y pairs,
    /// with the Error enum last. The padding after the flags depends on the byte size of
    /// ELongBoolean, because the first double must start on an 8-byte boundary.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("F6C249FC-35AD-4F2C-96BD-75EFDA0CD9DC")]
    public struct RSeismicSensitivityResults
    {
        public ELongBoolean ResultsValidX;
        
        public ELongBoolean ResultsValidY;
        
        public double ThetaMax_x;
        
        public double ThetaMax_y;
        
        public double Ptot;
        
        public double Vtot_x;
        
        public double Vtot_y;
        
        public double d_max_x;
        
        public double d_max_y;
        
        public double S_x;
        
        public double S_y;
        
        public double Gm_x;
        
        public double Gm_y;
        
        public double M_x;
        
        public double M_y;
        
        public double M_z;
        
        public double Imz;
        
        public ESeismicSensitivityResultsError Error;
    }

    /// <summary>
    /// Matches RSeismicSensitivityResults field for field except for one extra double inserted
    /// after S_y. Gm_x and every later member therefore sit 8 bytes further in. Memory of one type
    /// cannot be read as the other past S_y, so values must be copied field by field.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("2B89377E-379A-49CA-A6D9-3FFF1A010491")]
    public struct RSeismicSensitivityResults_V171
    {
        public ELongBoolean ResultsValidX;
        
        public ELongBoolean ResultsValidY;
        
        public double ThetaMax_x;
        
        public double ThetaMax_y;
        
        public double Ptot;
        
        public double Vtot_x;
        
        public double Vtot_y;
        
        public double d_max_x;
        
        public double d_max_y;
        
        public double S_x;
        
        public double S_y;
        
        /// <summary>
        /// This inserted member is the only difference from the unsuffixed struct. Its position in
        /// the middle, rather than at the end, is what shifts the offsets of the later fields.
        /// </summary>
        public double S_z;
        
        public double Gm_x;
        
        public double Gm_y;
        
        public double M_x;
        
        public double M_y;
        
        public double M_z;
        
        public double Imz;
        
        public ESeismicSensitivityResultsError Error;
    }

    /// <summary>
    /// Worked layout under Pack = 8: the nine ints take 36 bytes, and 4 bytes of padding bring the
    /// first nested record to offset 40. Then come nine RShearCapacityValues of 40 bytes each, 360
    /// bytes in all, so the struct totals 400 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("4DFABD55-EC99-4D16-BBA3-3AE378C45EDD")]
    public struct RShearCapacities
    {
        /// <summary>
        /// The struct has fixed slots for four point ids and four line ids, each with a matching
        /// value block below. No code in the struct ties this count to which slots hold meaningful
        /// data, so readers must not assume unused slots are zeroed.
        /// </summary>
        public int ContourPointCount;
        
        public int ContourPoint1Id;
        
        public int ContourPoint2Id;
        
        public int ContourPoint3Id;
        
        public int ContourPoint4Id;
        
        public int ContourLine1Id;
        
        public int ContourLine2Id;
        
        public int ContourLine3Id;
        
        public int ContourLine4Id;
        
        /// <summary>
        /// The centre-point block is the first of the nine embedded RShearCapacityValues and starts
        /// at offset 40 after the int padding. The point blocks and the line mid-point blocks
        /// follow in declaration order.
        /// </summary>
        public RShearCapacityValues scvCenterPoint;
        
        public RShearCapacityValues scvContourPoint1;
        
        public RShearCapacityValues scvContourPoint2;
        
        public RShearCapacityValues scvContourPoint3;
        
        public RShearCapacityValues scvContourPoint4;
        
        public RShearCapacityValues scvContourLineMidPoint1;
        
        public RShearCapacityValues scvContourLineMidPoint2;
        
        public RShearCapacityValues scvContourLineMidPoint3;
        
        public RShearCapacityValues scvContourLineMidPoint4;
    }

    /// <summary>
    /// Five doubles with no padding, 40 bytes in all. RShearCapacities embeds this struct nine
    /// times by value, so adding one double here grows that record by 72 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("385D8979-27C3-440C-AF52-C5C76B724466")]
    public struct RShearCapacityValues
    {
        public double VRdc;
        
        public double VEdMinusVRdc;
        
        public double VRdmax;
        
        public double VEdDivVRdmax;
        
        public double aVEd;
    }

    /// <summary>
    /// Enum and ELongBoolean mode fields sit between the doubles, so under Pack = 8 each double
    /// still starts on an 8-byte boundary. The gap before each double depends on the size of the
    /// member before it. The field order must stay exactly as declared for the native reader.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("7C168A7B-79B7-4482-AED9-E9CD819F31A6")]
    public struct RShearFieldData
    {
        public EShearFieldSheetingType SheetingType;
        
        public double PurlinSpacing;
        
        public EShearFieldEccentricityType EccentricityType;
        
        public double CustomEccentricity;
        
        public int TrapezoidalProfileIndex;
        
        public ELongBoolean EverySecondRib;
        
        public EShearFieldTrapezoidalCalculationMethod TrapezoidalCalculationMethod;
        
        public double TrapezoidalRoofWidth;
        
        public double TrapezoidalSheetLength;
        
        public double TrapezoidalElasticSupportDistance;
        
        public double SandwichPanelWidth;
        
        public double SandwichPanelSheetLength;
        
        public ELongBoolean FasteningCalculated;
        
        public double FaceThickness;
        
        public double SupportThickness;
        
        public double WasherDiameter;
        
        public double FastenerDiameter;
        
        public double FaceUltimateStrength;
        
        public double SupportSpacing;
        
        public double CustomFasteningStiffness;
        
        public double LinerTrayUnstiffenedFlangeWidth;
        
        public double LinerTrayWidth;
        
        public double LinerTrayLength;
        
        public double LinerTrayWebHeight;
        
        public double LinerTrayAlpha;
        
        public double CustomShearStiffness;
    }

    /// <summary>
    /// Pack = 4 caps alignment at 4 bytes. The eight Symbol and Label flags are ELongBoolean values
    /// followed by one enum and one more flag, so the struct size equals the sum of its members'
    /// sizes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("5F285AE5-0A0B-4CF7-A0B8-01ADBDFDACD3")]
    public struct RShowActualReinforcement
    {
        public ELongBoolean Symbol_axb;
        
        public ELongBoolean Symbol_ayb;
        
        public ELongBoolean Symbol_axt;
        
        public ELongBoolean Symbol_ayt;
        
        public ELongBoolean Label_axb;
        
        public ELongBoolean Label_ayb;
        
        public ELongBoolean Label_axt;
        
        public ELongBoolean Label_ayt;
        
        public EActualReinforcementLabelType ActReinfLabelType;
        
        public ELongBoolean AccordResComponent;
    }

    /// <summary>
    /// A flat run of ELongBoolean switches read purely by position. Inserting a new switch anywhere
    /// but the end shifts every later switch, so the native side would read the wrong setting.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("5D6517A4-A4BD-43C0-A607-0641CA262C84")]
    public struct RShowGraphicSymbols
    {
        public ELongBoolean Mesh;
        
        public ELongBoolean Node;
        
        public ELongBoolean SurfaceCentre;
        
        public ELongBoolean CentreOfCircle;
        
        public ELongBoolean Domain;
        
        public ELongBoolean NodalSupport;
        
        public ELongBoolean LineSupport;
        
        public ELongBoolean SurfaceSupport;
        
        public ELongBoolean Foundation;
        
        public ELongBoolean AutoFoundationDimension;
        
        public ELongBoolean Links;
        
        public ELongBoolean Rigids;
        
        public ELongBoolean Diaphragm;
        
        public ELongBoolean Reference;
        
        public ELongBoolean CrossSectionShape;
        
        public ELongBoolean EndReleases;
        
        public ELongBoolean StructuralMembers;
        
        public ELongBoolean ReinfParams;
        
        public ELongBoolean ReinfDomain;
        
        public ELongBoolean Mass;
        
        public ELongBoolean StoreyCentGrav;
        
        public ELongBoolean StoreyShearCent;
        
        public ELongBoolean ARBO_CRETelems;
        
        public ELongBoolean COBIAXelems;
        
        public ELongBoolean Trusses;
        
        public ELongBoolean Beams;
        
        public ELongBoolean Ribs;
        
        public ELongBoolean Springs;
        
        public ELongBoolean IsolineLabels;
        
        public ELongBoolean RoundIsoValues;
        
        public ELongBoolean Gaps;
        
        public ELongBoolean StructuralGrids;
    }

    /// <summary>
    /// Embeds RShowNumbering, RShowProperties and RShowActualReinforcement by value, one after
    /// another. The offsets of UseFiniteElements and LabelsOnLines depend on the combined size of
    /// those three, so adding a flag to any of them moves these two fields.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("DAF2C389-64CD-4C07-B79E-96F41EE3A56F")]
    public struct RShowLabels
    {
        public RShowNumbering ShowNumbering;
        
        public RShowProperties ShowProperties;
        
        public RShowActualReinforcement ShowActualReinf;
        
        public ELongBoolean UseFiniteElements;
        
        public ELongBoolean LabelsOnLines;
    }

    /// <summary>
    /// Nine ELongBoolean switches, packed at 4 like the other display records. This struct is
    /// embedded by value in RShowSymbols after RShowGraphicSymbols and RShowLocalSystems, so its
    /// size affects where ObjectContours3D lands.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("9C47BCD1-0ED2-4215-8592-724EE6DF1A36")]
    public struct RShowLoads
    {
        public ELongBoolean Concentrated;
        
        public ELongBoolean Line;
        
        public ELongBoolean Surface;
        
        public ELongBoolean Temperature;
        
        public ELongBoolean SelfWeight;
        
        public ELongBoolean Miscel;
        
        public ELongBoolean LoadDistrScheme;
        
        public ELongBoolean DerivedBeamLoad;
        
        public ELongBoolean MovingLoadPhases;
    }

    /// <summary>
    /// Nine ELongBoolean switches read by position. This struct sits by value between
    /// RShowGraphicSymbols and RShowLoads inside RShowSymbols.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("AEEC189B-C56E-4E9D-9D43-EE008A37F027")]
    public struct RShowLocalSystems
    {
        public ELongBoolean Beam;
        
        public ELongBoolean Rib;
        
        public ELongBoolean Surface;
        
        public ELongBoolean Domain;
        
        public ELongBoolean Support;
        
        public ELongBoolean Spring;
        
        public ELongBoolean Gap;
        
        public ELongBoolean Link;
        
        public ELongBoolean EdgeHinge;
    }

    /// <summary>
    /// ELongBoolean switches embedded first inside RShowLabels. Any change to their count shifts
    /// RShowProperties, RShowActualReinforcement and the two trailing flags of that outer struct.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("835777D1-D83F-448F-8963-5F9B64B4BD6D")]
    public struct RShowNumbering
    {
        public ELongBoolean Node;
        
        public ELongBoolean Truss;
        
        public ELongBoolean Beam;
        
        public ELongBoolean Rib;
        
        public ELongBoolean Surface;
        
        public ELongBoolean Domain;
        
        public ELongBoolean Support;
        
        public ELongBoolean Links;
        
        public ELongBoolean Rigid;
        
        public ELongBoolean Diaphragm;
        
        public ELongBoolean Spring;
        
        public ELongBoolean Gap;
        
        public ELongBoolean Material;
        
        public ELongBoolean CrossSection;
        
        public ELongBoolean Reference;
        
        public ELongBoolean ARBO_CRETelems;
        
        public ELongBoolean DesignGroup;
        
        public ELongBoolean OptimisationGroup;
    }

    /// <summary>
    /// A run of ELongBoolean switches embedded second inside RShowLabels, directly after
    /// RShowNumbering. Its size decides where RShowActualReinforcement starts.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("CC6CBEDA-DEF3-4FA1-9C3F-A51A4F8BF26D")]
    public struct RShowProperties
    {
        public ELongBoolean MaterialName;
        
        public ELongBoolean CrossSectName;
        
        public ELongBoolean BoltedJoint;
        
        public ELongBoolean ColumnReinf;
        
        public ELongBoolean BeamLength;
        
        public ELongBoolean Thickness;
        
        public ELongBoolean DomainArea;
        
        public ELongBoolean COBIAXlabels;
        
        public ELongBoolean LoadValue;
        
        public ELongBoolean MassValue;
        
        public ELongBoolean Units;
        
        public ELongBoolean ConcentratedLoadValue;
        
        public ELongBoolean LineLoadValue;
        
        public ELongBoolean SurfaceLoadValue;
        
        public ELongBoolean TemperatureLoadValue;
        
        public ELongBoolean SelfWeightValue;
        
        public ELongBoolean OtherLoadValue;
    }

    /// <summary>
    /// Holds two records declared elsewhere, by value and in this order. Its size and member
    /// offsets come entirely from RInfoWindowSwitch and RDisplaySwitch, and Pack = 4 caps their
    /// alignment at 4 bytes inside this struct.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("06B7C5D7-BBBE-4F05-B608-320D5505D9F1")]
    public struct RShowSwitches
    {
        public RInfoWindowSwitch InfoWindowSwitch;
        
        public RDisplaySwitch DisplaySwitch;
    }

    /// <summary>
    /// Embeds three flag records by value, then one trailing flag. ObjectContours3D therefore
    /// starts right after the combined size of RShowGraphicSymbols, RShowLocalSystems and
    /// RShowLoads.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("CAD48971-5CCD-4F01-A0C6-A9FB247A1AC5")]
    public struct RShowSymbols
    {
        public RShowGraphicSymbols ShowGraphicSymbols;
        
        public RShowLocalSystems ShowLocalSystems;
        
        public RShowLoads ShowLoads;
        
        public ELongBoolean ObjectContours3D;
    }

    /// <summary>
    /// Worked layout under Pack = 8: seven doubles fill offsets 0 to 55, and the int Zone takes
    /// offsets 56 to 59. The size is then rounded up to 64 bytes because the struct's alignment is
    /// 8.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("8270EAFE-6D37-444C-9A3B-3B81230684A6")]
    public struct RSnowLoadParams
    {
        public double a;
        
        public double C_e;
        
        public double C_t;
        
        public double C_esl;
        
        public double s_k;
        
        public double s_Ad;
        
        public double Iw;
        
        public int Zone;
    }

    /// <summary>
    /// Shares its first seven doubles with RSnowLoadParams but inserts P_n, V and mu1_0 before
    /// Zone, so Zone moves from offset 56 to offset 80. The two BStr strings make this struct
    /// non-blittable: the marshaler builds a converted copy rather than pinning the managed memory.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("71F82B3C-DD49-4A58-83DF-ACF16356E655")]
    public struct RSnowLoadParams_V171
    {
        public double a;
        
        public double C_e;
        
        public double C_t;
        
        public double C_esl;
        
        public double s_k;
        
        public double s_Ad;
        
        public double Iw;
        
        public double P_n;
        
        public double V;
        
        public double mu1_0;
        
        /// <summary>
        /// In a 64-bit process the BSTR pointer that follows needs 8-byte alignment. Four bytes of
        /// padding then come after this int; in a 32-bit process the pointer follows directly.
        /// </summary>
        public int Zone;
        
        /// <summary>
        /// MarshalAs BStr tells the marshaler to convert this managed string to a length-prefixed
        /// UTF-16 BSTR in the native copy. The native copy holds a pointer, not the characters
        /// inline.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string CountyName_NO;
        
        /// <summary>
        /// Marshaled the same way as CountyName_NO. Each string field adds its own BSTR conversion
        /// whenever the struct is copied across.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string MunicipalityName_NO;
        
        public double sk0;
        
        public double Hg;
        
        public double Deltask;
        
        public double sk_maks;
        
        /// <summary>
        /// After the doubles that follow the strings, this flag and the mode enum come before the
        /// last double MaxSizeSIA. MaxSizeSIA is placed on the next 8-byte boundary after them.
        /// </summary>
        public ELongBoolean LargeRoofSIA;
        
        public ELargeRoofModeSIA LargeRoofModeSIA;
        
        public double MaxSizeSIA;
    }

    /// <summary>
    /// Embeds all five spectrum records at once, one after another, rather than overlapping them.
    /// The struct size is the sum of the five blocks plus any padding between them. Every block is
    /// always present in the copied data whichever one is used.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("0CDD3035-5617-4D79-977D-B55A0FFA0D98")]
    public struct RSpectrumData
    {
        public RSpectrumData_EC SpectrumData_EC;
        
        public RSpectrumData_ITA SpectrumData_ITA;
        
        public RSpectrumData_SIA SpectrumData_SIA;
        
        public RSpectrumData_STAS SpectrumData_STAS;
        
        public RSpectrumData_DIN SpectrumData_DIN;
    }

    /// <summary>
    /// Has the same field names, types and order as RSpectrumData_EC, so the two share a layout.
    /// They are still distinct types, and moving data between them takes a field-by-field copy.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("D79FF405-A20B-4F1A-B5E0-AC9769BEFA57")]
    public struct RSpectrumData_DIN
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double S;
        
        public double beta0;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// Embedded first in both RSpectrumData and RSpectrumData_V153. Any change here shifts every
    /// later spectrum block in both containers.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("054ACC99-093E-4CF0-A01B-E6F881DB3A56")]
    public struct RSpectrumData_EC
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double S;
        
        public double beta0;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// Repeats every field of RSpectrumData_EC in order, then appends LocalSpectrum and F0. The EC
    /// fields sit at the same offsets in both structs.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("88B932AE-A6A9-43DF-B79F-6DC54DCBBC7D")]
    public struct RSpectrumData_ECHU
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double S;
        
        public double beta0;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
        
        public ELongBoolean LocalSpectrum;
        
        public double F0;
    }

    /// <summary>
    /// Unlike most of the other spectrum records it has no SubsoilClass, S or beta0. It begins
    /// directly with doubles, so its layout shares nothing positional with RSpectrumData_EC beyond
    /// a double at offset 0.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("DDB42C33-4A35-4BE0-9D06-099D2BF20C4C")]
    public struct RSpectrumData_ECNL
    {
        public double agr;
        
        public double P;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// TopographicCategory is an enum between the doubles Tsc and qx, and Pack = 8 pads after it so
    /// that qx starts on an 8-byte boundary.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("258CEDF9-5A99-49B7-9EE3-BA03E3B46A1F")]
    public struct RSpectrumData_ITA
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double F0;
        
        public double Tsc;
        
        public ETopographicCategory TopographicCategory;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// Differs from RSpectrumData_EC only by lacking beta0. The gap shifts TB and every later field
    /// 8 bytes earlier, so the two layouts diverge from that point.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("63AE636C-0407-40A8-BD69-B0BAE4BD7CB2")]
    public struct RSpectrumData_SIA
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double S;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// Differs from RSpectrumData_EC only by lacking S. beta0 and every later field are therefore 8
    /// bytes earlier than in the EC record.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("722B2C53-91CA-4940-A44B-72AC893ED083")]
    public struct RSpectrumData_STAS
    {
        public ESubsoilClass SubsoilClass;
        
        public double agr;
        
        public double beta0;
        
        public double TB;
        
        public double TC;
        
        public double TD;
        
        public double gammaI;
        
        public double qx;
        
        public double qy;
    }

    /// <summary>
    /// Starts with the same five embedded blocks in the same order as RSpectrumData, then appends
    /// the ECHU and ECNL blocks. The leading part has the layout of the whole unsuffixed struct.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("1ED5DF38-E6CF-46BE-AA14-8BF34E3B06A8")]
    public struct RSpectrumData_V153
    {
        public RSpectrumData_EC SpectrumData_EC;
        
        public RSpectrumData_ITA SpectrumData_ITA;
        
        public RSpectrumData_SIA SpectrumData_SIA;
        
        public RSpectrumData_STAS SpectrumData_STAS;
        
        public RSpectrumData_DIN SpectrumData_DIN;
        
        public RSpectrumData_ECHU SpectrumData_ECHU;
        
        public RSpectrumData_ECNL SpectrumData_ECNL;
    }

    /// <summary>
    /// Six ints packed at 4, 24 bytes with no padding. Its layout is identical to
    /// RSpringParamIndexes, but the two remain separate types.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("60FBEEF4-3F69-4D79-838F-F35F7A9A6FDF")]
    public struct RSpringCharacteristics
    {
        public int x;
        
        public int y;
        
        public int z;
        
        public int xx;
        
        public int yy;
        
        public int zz;
    }

    /// <summary>
    /// Six doubles with no padding, 48 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("5ED07E4C-9C77-4F1B-867F-8B33EC235A5C")]
    public struct RSpringForceValues
    {
        public double Rx;
        
        public double Ry;
        
        public double Rz;
        
        public double Rxx;
        
        public double Ryy;
        
        public double Rzz;
    }

    /// <summary>
    /// A long run of enums, ELongBoolean flags and doubles read by position. Each double is placed
    /// on an 8-byte boundary, so the padding depends on the enum and flag sizes before it. Every
    /// field is always transmitted, whichever options the enum fields select.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("FC17A1A4-C97B-4A0E-BC90-AB7BC7969F10")]
    public struct RSpringParam
    {
        public ESpringParType SpringType;
        
        public ESpringParNNType NNType;
        
        public ESpringParDOFType DOFType;
        
        public ELongBoolean NLESimplified;
        
        public double K;
        
        public double KVib;
        
        public ESpringParDampingType DampingType;
        
        public double C;
        
        public ESpringParNonLinearity NonLinearity;
        
        public ESpringParNLDefType NLDefType;
        
        public double K_T;
        
        public double K_C;
        
        public ELongBoolean ResistanceDef_T;
        
        public ELongBoolean ResistanceDef_C;
        
        public double TangentStiffness_T;
        
        public double TangentStiffness_C;
        
        public double Resistance_T;
        
        public double Resistance_C;
        
        public ESpringParHardeningRule HardeningRule;
        
        public ESpringParMatrixType MatrixType;
        
        public double C_t;
        
        public double C_C;
        
        public double VerticalStiffness;
        
        public ESpringParIsolatorType IsolatorType;
        
        public double K1;
        
        public double kt;
        
        public double F1;
        
        public double Mu;
        
        public double R;
        
        public double HorizontalStiffness;
        
        public double Ksi;
    }

    /// <summary>
    /// Same six int fields in the same order as RSpringCharacteristics, 24 bytes under Pack = 4.
    /// Conversion between the two takes a field-by-field copy.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("CA36D439-70FF-4C5C-B307-B4A6F5E38516")]
    public struct RSpringParamIndexes
    {
        public int x;
        
        public int y;
        
        public int z;
        
        public int xx;
        
        public int yy;
        
        public int zz;
    }

    /// <summary>
    /// Repeats every field of RSpringParam in order and appends one double, WF, after Ksi. The
    /// leading part therefore has the layout of the whole unsuffixed struct.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("E4DC3E4E-02A6-493A-8385-61857D38CEBB")]
    public struct RSpringParam_V161
    {
        public ESpringParType SpringType;
        
        public ESpringParNNType NNType;
        
        public ESpringParDOFType DOFType;
        
        public ELongBoolean NLESimplified;
        
        public double K;
        
        public double KVib;
        
        public ESpringParDampingType DampingType;
        
        public double C;
        
        public ESpringParNonLinearity NonLinearity;
        
        public ESpringParNLDefType NLDefType;
        
        public double K_T;
        
        public double K_C;
        
        public ELongBoolean ResistanceDef_T;
        
        public ELongBoolean ResistanceDef_C;
        
        public double TangentStiffness_T;
        
        public double TangentStiffness_C;
        
        public double Resistance_T;
        
        public double Resistance_C;
        
        public ESpringParHardeningRule HardeningRule;
        
        public ESpringParMatrixType MatrixType;
        
        public double C_t;
        
        public double C_C;
        
        public double VerticalStiffness;
        
        public ESpringParIsolatorType IsolatorType;
        
        public double K1;
        
        public double kt;
        
        public double F1;
        
        public double Mu;
        
        public double R;
        
        public double HorizontalStiffness;
        
        public double Ksi;
        
        public double WF;
    }

    /// <summary>
    /// Embeds three parameter blocks by value, in this order. The middle member uses the unsuffixed
    /// RSteelDesignParameters_EC_SIA_ITA, not the V153 or V172 variants, so their extra fire and
    /// serviceability members are not carried here.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("E266915B-58D0-42B6-8296-82FC4CC67EA9")]
    public struct RSteelDesignParameters
    {
        public RSteelDesignParameters_MSZ_STAS MSZ_STAS;
        
        public RSteelDesignParameters_EC_SIA_ITA EC_SIA_ITA;
        
        public RSteelDesignParameters_NEN NEN;
    }

    /// <summary>
    /// The base steel record: enum and ELongBoolean options interleaved with doubles under Pack =
    /// 8. Its field order up to Mcr is repeated verbatim by both suffixed variants.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("C7C76732-6396-41A9-8989-66CCA7198B3B")]
    public struct RSteelDesignParameters_EC_SIA_ITA
    {
        public ELongBoolean BreakAtElements;
        
        public double Ky;
        
        public double Kz;
        
        public double Kw;
        
        public double C1;
        
        public double C2;
        
        public double C3;
        
        public double Za;
        
        public double kt;
        
        public double akr;
        
        public double a;
        
        public EStiffeners Stiffeners;
        
        public int SDP_Class;
        
        public ELongBoolean YBraced;
        
        public ELongBoolean ZBraced;
        
        public EMcrMethod McrMethod;
        
        public EDesignApproach DesignApproach;
        
        public double fse;
        
        public ELongBoolean Cantilever;
        
        public ESteelCantileverFixedEnd CantileverFixedEnd;
        
        public ELongBoolean FlexuralBuckling;
        
        public ELongBoolean LateralTorsionalBuckling;
        
        public ELongBoolean WebShearBuckling;
        
        public ESteelBucklingLengthMode BucklingLengthModeY;
        
        public ESteelBucklingLengthMode BucklingLengthModeZ;
        
        public double Ly;
        
        public double Lz;
        
        public ELongBoolean ConsiderN;
        
        public double Eta;
        
        public ESteelLateralSupports LateralSupports;
        
        public double Mcr;
    }

    /// <summary>
    /// Repeats every field of the base record through Mcr, then appends a block of fire members
    /// with the fp prefix and a block of serviceability members with the sls prefix. The base
    /// record's layout is therefore a prefix of this one.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("91EED3D8-4A4F-4265-B3D5-82436E294E02")]
    public struct RSteelDesignParameters_EC_SIA_ITA_V153
    {
        public ELongBoolean BreakAtElements;
        
        public double Ky;
        
        public double Kz;
        
        public double Kw;
        
        public double C1;
        
        public double C2;
        
        public double C3;
        
        public double Za;
        
        public double kt;
        
        public double akr;
        
        public double a;
        
        public EStiffeners Stiffeners;
        
        public int SDP_Class;
        
        public ELongBoolean YBraced;
        
        public ELongBoolean ZBraced;
        
        public EMcrMethod McrMethod;
        
        public EDesignApproach DesignApproach;
        
        public double fse;
        
        public ELongBoolean Cantilever;
        
        public ESteelCantileverFixedEnd CantileverFixedEnd;
        
        public ELongBoolean FlexuralBuckling;
        
        public ELongBoolean LateralTorsionalBuckling;
        
        public ELongBoolean WebShearBuckling;
        
        public ESteelBucklingLengthMode BucklingLengthModeY;
        
        public ESteelBucklingLengthMode BucklingLengthModeZ;
        
        public double Ly;
        
        public double Lz;
        
        public ELongBoolean ConsiderN;
        
        public double Eta;
        
        public ESteelLateralSupports LateralSupports;
        
        public double Mcr;
        
        /// <summary>
        /// The first appended member. Everything from here to slsRatio has no counterpart in the
        /// unsuffixed record.
        /// </summary>
        public ELongBoolean FireResistDef;
        
        public ELongBoolean fpOnlyPrescribed;
        
        public double fpKy;
        
        public double fpKz;
        
        public double fpKw;
        
        public double fpC1;
        
        public double fpC2;
        
        public double fpC3;
        
        public double fpLy;
        
        public double fpLz;
        
        public double fpMcr;
        
        public ESteelFireParBetaMethod fpBetaMethod;
        
        public double fpBetaMy;
        
        public double fpBetaMz;
        
        public double fpBetaLT;
        
        /// <summary>
        /// The sls block begins here: a double, then a run of ELongBoolean definition flags and
        /// method enums, then the limit and custom doubles. Each double is aligned to 8 bytes after
        /// the flags and enums.
        /// </summary>
        public double slsAngle;
        
        public ELongBoolean slsEyLimitDef;
        
        public ELongBoolean slsEzLimitDef;
        
        public ELongBoolean slsHxLimitDef;
        
        public ELongBoolean slsHyLimitDef;
        
        public ELongBoolean slsUyDef;
        
        public ELongBoolean slsUzDef;
        
        public ELongBoolean slsHGlob;
        
        public ESteelSLSHMethod slsHMode;
        
        public ESteelSLSEMethod slsEMode;
        
        public ESteelSLSLMethod slsLMode;
        
        public ESteelSLSPreCamberCurve slsPreCamberCurve;
        
        public double slsEyLimit;
        
        public double slsEzLimit;
        
        public double slsHxLimit;
        
        public double slsHyLimit;
        
        public double slsUy;
        
        public double slsUz;
        
        public double slsCustomLy;
        
        public double slsCustomLz;
        
        public double slsCustomH;
        
        public double slsRatio;
    }

    /// <summary>
    /// Shares the base record's fields through Mcr and then inserts seven members before the fire
    /// and sls blocks. Its prefix matches the unsuffixed record but not
    /// RSteelDesignParameters_EC_SIA_ITA_V153 past Mcr, so copying between the two suffixed
    /// variants must go by field name, not by memory.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("848B7626-98E8-4DD1-98F1-A4CDB3756569")]
    public struct RSteelDesignParameters_EC_SIA_ITA_V172
    {
        public ELongBoolean BreakAtElements;
        
        public double Ky;
        
        public double Kz;
        
        public double Kw;
        
        public double C1;
        
        public double C2;
        
        public double C3;
        
        public double Za;
        
        public double kt;
        
        public double akr;
        
        public double a;
        
        public EStiffeners Stiffeners;
        
        public int SDP_Class;
        
        public ELongBoolean YBraced;
        
        public ELongBoolean ZBraced;
        
        public EMcrMethod McrMethod;
        
        public EDesignApproach DesignApproach;
        
        public double fse;
        
        public ELongBoolean Cantilever;
        
        public ESteelCantileverFixedEnd CantileverFixedEnd;
        
        public ELongBoolean FlexuralBuckling;
        
        public ELongBoolean LateralTorsionalBuckling;
        
        public ELongBoolean WebShearBuckling;
        
        public ESteelBucklingLengthMode BucklingLengthModeY;
        
        public ESteelBucklingLengthMode BucklingLengthModeZ;
        
        public double Ly;
        
        public double Lz;
        
        public ELongBoolean ConsiderN;
        
        public double Eta;
        
        public ESteelLateralSupports LateralSupports;
        
        public double Mcr;
        
        /// <summary>
        /// The first of the seven inserted members: three flags, a load-position enum and three
        /// buckling-curve enums. They push FireResistDef and every later field past where they sit
        /// in the V153 record.
        /// </summary>
        public ELongBoolean BucklLocXZGeom;
        
        public ELongBoolean BucklLocXYGeom;
        
        public ELongBoolean LTBWarp;
        
        public ESteelLoadPosition LoadPosition;
        
        public ESteelBucklingCurves BucklingCurvesY;
        
        public ESteelBucklingCurves BucklingCurvesZ;
        
        public ESteelLTBucklingCurves LTBucklingCurves;
        
        /// <summary>
        /// From here to the end, the members and their order match the fp and sls blocks of the
        /// V153 record. Only their offsets differ, because of the seven inserted members above.
        /// </summary>
        public ELongBoolean FireResistDef;
        
        public ELongBoolean fpOnlyPrescribed;
        
        public double fpKy;
        
        public double fpKz;
        
        public double fpKw;
        
        public double fpC1;
        
        public double fpC2;
        
        public double fpC3;
        
        public double fpLy;
        
        public double fpLz;
        
        public double fpMcr;
        
        public ESteelFireParBetaMethod fpBetaMethod;
        
        public double fpBetaMy;
        
        public double fpBetaMz;
        
        public double fpBetaLT;
        
        public double slsAngle;
        
        public ELongBoolean slsEyLimitDef;
        
        public ELongBoolean slsEzLimitDef;
        
        public ELongBoolean slsHxLimitDef;
        
        public ELongBoolean slsHyLimitDef;
        
        public ELongBoolean slsUyDef;
        
        public ELongBoolean slsUzDef;
        
        public ELongBoolean slsHGlob;
        
        public ESteelSLSHMethod slsHMode;
        
        public ESteelSLSEMethod slsEMode;
        
        public ESteelSLSLMethod slsLMode;
        
        public ESteelSLSPreCamberCurve slsPreCamberCurve;
        
        public double slsEyLimit;
        
        public double slsEzLimit;
        
        public double slsHxLimit;
        
        public double slsHyLimit;
        
        public double slsUy;
        
        public double slsUz;
        
        public double slsCustomLy;
        
        public double slsCustomLz;
        
        public double slsCustomH;
        
        /// <summary>
        /// Kept as the last field. New members added after it leave every existing offset
        /// unchanged.
        /// </summary>
        public double slsRatio;
    }
}
