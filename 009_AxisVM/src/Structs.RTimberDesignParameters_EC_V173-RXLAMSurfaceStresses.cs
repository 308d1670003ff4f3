/*
 * Declares plain value types that cross a COM interop boundary purely by memory layout: each
 * struct is laid out in declaration order with a fixed packing and carries a fixed GUID for COM
 * type identification. None of the types has behaviour, and data moves through them only by field
 * position. Field order, field types and packing together form the contract with the unmanaged
 * side. Several structs come in versioned forms that differ by appended or reordered fields, and
 * each outer timber parameter struct nests its matching versioned EC struct. The XLAM result
 * structs pair a header of contour IDs with nine nested value blocks.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;
using System.Security.Permissions;
using Microsoft.Win32;

namespace AxisVM
{
    /// <summary>
    /// Sequential layout with Pack = 8 places every double on an 8-byte boundary, so inserting,
    /// removing or reordering a field here shifts every later offset and breaks the match with the
    /// unmanaged layout. Keep the order exactly as declared.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("E43A7368-BCBB-42C5-A2AC-55DC74B915A1")]
    public struct RTimberDesignParameters_EC_V173
    {
        public double Ky;
        public double Kz;
        public double Klt;
        public ELoadPositionType LoadPosition;
        public ETimberGrain Grain;
        public double LayerThickness;
        public int CrossSectionIndex;
        /// <summary>
        /// The sls…Def flags use ELongBoolean rather than bool, so their size comes from that enum
        /// and not from the default bool marshaling.
        /// </summary>
        public ELongBoolean slsEyLimitDef;
        public ELongBoolean slsEzLimitDef;
        public ELongBoolean slsUyDef;
        public ELongBoolean slsUzDef;
        public ETimberSLSEMethod slsEMode;
        public ETimberSLSLMethod slsLMode;
        public ETimberSLSPreCamberCurve slsPreCamberCurve;
        public double slsCustomLy;
        public double slsCustomLz;
        public double slsUy;
        public double slsUz;
        public ETimberSLSDesignCreepMode slsCreepMode;
        public double slsPhi;
        public double xmax_Pos;
        public ELongBoolean CheckFinalDeformation;
        public ELongBoolean CheckInstaDeformation;
        public ETimberSLSFinalCalcMode SLSFinalCalcMode;
        public double slsEyLimit;
        public double slsEzLimit;
        public double slsInstaEyLimit;
        public double slsInstaEzLimit;
        public ESIASLSFuncCheckMode SIASLSFuncCheckMode;
        public double SIASLSFuncBuildPhaseRho;
        public ELongBoolean FireResistDef;
        public double fpKy;
        public double fpKz;
        public double fpKLT;
        public ELongBoolean Buckling;
        public ELongBoolean LTB;
    }


    /// <summary>
    /// Wraps a flag and the matching V153 EC block. The nested struct is laid out inline, not by
    /// reference, so its whole size counts toward this struct.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("87F65234-7CC8-486B-9A91-2E724125B603")]
    public struct RTimberDesignParameters_V153
    {
        public ELongBoolean BreakAtElements;
        /// <summary>
        /// EC starts at the next offset that suits its most strictly aligned field, so any padding
        /// after BreakAtElements depends on the size of ELongBoolean.
        /// </summary>
        public RTimberDesignParameters_EC_V153 EC;
    }


    /// <summary>
    /// Same shape as the V153 wrapper, but it nests the V171 EC block. The wrapper's layout
    /// therefore changes whenever that nested struct changes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("1ECF1C59-56A2-4CA2-98BA-C9789B7EDCD0")]
    public struct RTimberDesignParameters_V171
    {
        public ELongBoolean BreakAtElements;
        public RTimberDesignParameters_EC_V171 EC;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("71BEB0A8-9BD6-4571-86ED-1A3A63640AED")]
    public struct RTimberDesignParameters_V172
    {
        public ELongBoolean BreakAtElements;
        public RTimberDesignParameters_EC_V172 EC;
    }

    /// <summary>
    /// Pairs the flag with the V173 EC block declared above. The outer version suffix must match
    /// the nested EC version, or the unmanaged side reads the wrong offsets.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("D0C60F5D-0732-4B4F-8231-A3F1848DDBA2")]
    public struct RTimberDesignParameters_V173
    {
        public ELongBoolean BreakAtElements;
        public RTimberDesignParameters_EC_V173 EC;
    }

    /// <summary>
    /// Three consecutive doubles with no padding give a 24-byte block: PosX at offset 0,
    /// DesignValue at 8 and LimitValue at 16.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("299A6400-9105-4D4F-A44A-5CCD32F7092A")]
    public struct RTimberDesignResult
    {
        public double PosX;
        public double DesignValue;
        public double LimitValue;
    }


    /// <summary>
    /// Two RGlobalForces blocks inline, one after the other. The total size is twice that struct's
    /// size plus any trailing alignment.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("281D36BE-A2A5-44B5-A306-A281539A8833")]
    public struct RTotalLoads
    {
        public RGlobalForces ExternalForces;
        public RGlobalForces UnbalancedLoads;
    }


    /// <summary>
    /// Three ints take offsets 0, 4 and 8. With Pack = 8 the double is moved up to offset 16, so
    /// the struct is 24 bytes and not 20.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("67A9E4AB-8B75-4A81-8A98-7F7E8BB1BD9B")]
    public struct RUnitParameters
    {
        public int ConversionBaseID;
        public int UsedID;
        public int DecimalPlaces;
        public double Multiplier;
    }


    /// <summary>
    /// Eight doubles, 64 bytes, with each component at a multiple of 8 in the order declared.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("DB6E12FF-5EA8-4E68-9EBA-79A2927C3295")]
    public struct RVelocityValues
    {
        public double vvX;
        public double vvY;
        public double vvZ;
        public double vvXX;
        public double vvYY;
        public double vvZZ;
        public double vvR;
        public double vvRR;
    }


    /// <summary>
    /// Five doubles, 40 bytes; wtot and wbij follow w1 to w3 at offsets 24 and 32.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("9264E75C-6124-4B4C-A7AB-9882059B9DD6")]
    public struct RVerticalDisplacementValues
    {
        public double w1;
        public double w2;
        public double w3;
        public double wtot;
        public double wbij;
    }

    /// <summary>
    /// The three leading ints occupy offsets 0 to 11. Four padding bytes follow, so
    /// EigenValueConvergence sits at offset 16.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("7962F978-CC49-4E93-8A50-138B996A524D")]
    public struct RVibration
    {
        public int LoadCase;
        public int Iterations;
        public int ModeShapes;
        public double EigenValueConvergence;
        public double EigenVectorConvergence;
        public ELongBoolean ConvertLoadsToMasses;
        public ELongBoolean ConcentratedMasses;
        public ELongBoolean ConvertConcentratedMassesToLoads;
        public EMassControl MassControl;
        public ELongBoolean ElementMasses;
        public ELongBoolean MassComponentX;
        public ELongBoolean MassComponentY;
        public ELongBoolean MassComponentZ;
        public ELongBoolean ConvertSlabsToDiaphragms;
        public EMassMatrixType MassMatrixType;
        public ELongBoolean IncreasedSupportStiffness;
        public EMassesTakenIntoAccount MassesTakenIntoAccount;
        public double HeightZ;
        public int StoryID;
    }

    /// <summary>
    /// Identical to RVibration up to StoryID, with one extra trailing field. The shared prefix
    /// keeps the offsets of the common fields equal between the two versions.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("B2056C41-359E-41E5-856A-69A76F877069")]
    public struct RVibration_V162
    {
        public int LoadCase;
        public int Iterations;
        public int ModeShapes;
        public double EigenValueConvergence;
        public double EigenVectorConvergence;
        public ELongBoolean ConvertLoadsToMasses;
        public ELongBoolean ConcentratedMasses;
        public ELongBoolean ConvertConcentratedMassesToLoads;
        public EMassControl MassControl;
        public ELongBoolean ElementMasses;
        public ELongBoolean MassComponentX;
        public ELongBoolean MassComponentY;
        public ELongBoolean MassComponentZ;
        public ELongBoolean ConvertSlabsToDiaphragms;
        public EMassMatrixType MassMatrixType;
        public ELongBoolean IncreasedSupportStiffness;
        public EMassesTakenIntoAccount MassesTakenIntoAccount;
        public double HeightZ;
        public int StoryID;
        /// <summary>
        /// Appended after StoryID, so any code that reads the shorter RVibration layout still finds
        /// the earlier fields where it expects them.
        /// </summary>
        public ELongBoolean SeismReducedStiffness;
    }


    /// <summary>
    /// Six doubles, 48 bytes, in the order Nx, Vy, Vz, Tx, My, Mz.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("F93C9418-8AD0-400B-91EA-CB13A4068D8F")]
    public struct RVirtualBeamForceValues
    {
        public double vbfvNx;
        public double vbfvVy;
        public double vbfvVz;
        public double vbfvTx;
        public double vbfvMy;
        public double vbfvMz;
    }


    /// <summary>
    /// The string field makes this struct non-blittable, so the marshaler must convert it on each
    /// crossing instead of copying the raw memory.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("27F4D639-5179-480F-8273-341C06F85F0E")]
    public struct RVirtualBeamParams
    {
        /// <summary>
        /// Marshaled as a COM BSTR, so in native memory this slot holds a pointer to a
        /// length-prefixed string, not the characters themselves.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string Name;
        public int LocXVid;
        public int LocZVid;
        /// <summary>
        /// RPoint3d values are stored inline next to their integer IDs.
        /// </summary>
        public RPoint3d LocXV;
        public RPoint3d LocZV;
        public int SectionI;
        public int SectionJ;
        public EVBDefinitionType DefinitionType;
        public RPoint3d P1;
        public RPoint3d P2;
        public ELongBoolean InnerDomains;
    }


    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("34551CE4-A436-4AC3-8EE7-E785E4493D8C")]
    public struct RVirtualStripParams
    {
        /// <summary>
        /// Name crosses as a BSTR, as in RVirtualBeamParams, which makes the struct non-blittable.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string Name;
        public RPoint3d StartP;
        public RPoint3d EndP;
        public int SectionI;
        public int SectionJ;
        public RPoint3d NormV;
        public double L;
        public double R;
        public EVSDefinitionType DefinitionType;
        public double EccIY;
        public double EccIZ;
        public double EccJY;
        public double EccJZ;
    }


    /// <summary>
    /// Extends the element stiffness block with one trailing double. CalcParams comes first, so the
    /// thickness offset depends on that struct's size.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("2F835DE2-6795-4C36-A17F-66F4B8810000")]
    public struct RWallStiffnessParams
    {
        public RElementStiffnessParams CalcParams;
        public double WallThickness;
    }


    /// <summary>
    /// The field order differs from the V161 and V171 variants: c_season and c_o come before the
    /// terrain categories here. The versions cannot be cast or copied into each other by memory.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("980F0AC9-43D6-4B14-952E-D766CB544493")]
    public struct RWindLoadParams
    {
        public double a;
        public double v_b0;
        public double c_season;
        public double c_o;
        public ELongBoolean TerrainCategoryDifferent;
        public ETerrainCategory TerrainCat_Xp;
        public ETerrainCategory TerrainCat_Xm;
        public ETerrainCategory TerrainCat_Yp;
        public ETerrainCategory TerrainCat_Ym;
        public ELongBoolean CustomDirectionalFactors;
        public double c_dir_xp;
        public double c_dir_xm;
        public double c_dir_yp;
        public double c_dir_ym;
        public ERoofType RoofType;
        public EFlatRoofEdgeType FlatRoofEdgeType;
        public double FlatRoofEdgeParam;
        public ELongBoolean TorsionalEffect;
        public double u_xp;
        public double u_xm;
        public double u_yp;
        public double u_ym;
        public double Iw;
        public int Zone;
    }


    /// <summary>
    /// Here the four c_dir values follow v_b0 directly, and the two flags come before the terrain
    /// categories. The layout has to be selected by version, not inferred from field names.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("AFD01398-0215-4538-AE1C-BBD522DF79BD")]
    public struct RWindLoadParams_V161
    {
        public double a;
        public double v_b0;
        public double c_dir_xp;
        public double c_dir_xm;
        public double c_dir_yp;
        public double c_dir_ym;
        public double c_season;
        public ELongBoolean TerrainCategoryDifferent;
        public ELongBoolean CustomDirectionalFactors;
        public ETerrainCategory TerrainCat_Xp;
        public ETerrainCategory TerrainCat_Xm;
        public ETerrainCategory TerrainCat_Yp;
        public ETerrainCategory TerrainCat_Ym;
        public double c_o;
        public double Iw;
        public int Zone;
        public double AltitudeFactor;
        public double TurbulenceFactor;
    }


    /// <summary>
    /// Matches RWindLoadParams_V161 field for field, plus one appended flag, so the common prefix
    /// keeps the same offsets.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("886D93D2-19C3-47FC-8C69-6DE005717CDB")]
    public struct RWindLoadParams_V171
    {
        public double a;
        public double v_b0;
        public double c_dir_xp;
        public double c_dir_xm;
        public double c_dir_yp;
        public double c_dir_ym;
        public double c_season;
        public ELongBoolean TerrainCategoryDifferent;
        public ELongBoolean CustomDirectionalFactors;
        public ETerrainCategory TerrainCat_Xp;
        public ETerrainCategory TerrainCat_Xm;
        public ETerrainCategory TerrainCat_Yp;
        public ETerrainCategory TerrainCat_Ym;
        public double c_o;
        public double Iw;
        public int Zone;
        public double AltitudeFactor;
        public double TurbulenceFactor;
        /// <summary>
        /// Added at the end so that the preceding offsets stay the same as in V161.
        /// </summary>
        public ELongBoolean LoadCasePerSubStruct;
    }


    /// <summary>
    /// A BSTR name followed by enums and doubles. Field order defines the offsets, so new fields
    /// belong at the end.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("8E3C5350-BEC1-4770-9610-9083141E061A")]
    public struct RWindSubStructParams
    {
        /// <summary>
        /// Marshaled as a BSTR pointer, which makes this struct non-blittable.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string Name;
        public EWindStructureRoofType RoofType;
        public ELongBoolean TorsionalEffect;
        public ERoofInternalPressure InternalPressure;
        public double Mu_Xp;
        public double Mu_Xm;
        public double Mu_Yp;
        public double Mu_Ym;
        public double cpi_Xp;
        public double cpi_Xm;
        public double cpi_Yp;
        public double cpi_Ym;
        public ERoofFrictionEffect FricionEffect;
        public double CustomFriction;
        public ELongBoolean IsRelativeElevation;
        public double RelativeElevation;
        public ELongBoolean IsMultiSpan;
        public ERoofMultiSpanPos MultiSpanPos;
        public ERoofMultiSpanDir MultiSpanDir;
        public EFlatRoofEdgeType FlatRoofEdgeType;
        public double FlatRoofEdgeParam;
        public double Blockage_Xp;
        public double Blockage_Xm;
        public double Blockage_Yp;
        public double Blockage_Ym;
        public double Solidity;
    }


    /// <summary>
    /// Pack = 4 matches the field sizes here: four ints at offsets 0, 4, 8 and 12, giving 16 bytes
    /// with no padding.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("25483130-286E-43EF-808B-4FDDBBA9BBC4")]
    public struct RWindowPosition
    {
        public int Top;
        public int Left;
        public int Width;
        public int Height;
    }


    /// <summary>
    /// Four doubles, 32 bytes, stored in the order Left, Right, Top, Bottom, unlike
    /// RWindowPosition's Top, Left order.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("624FFAEC-3139-4B8F-B935-BEE85E03EDFF")]
    public struct RWorldRectangle
    {
        public double Left;
        public double Right;
        public double Top;
        public double Bottom;
    }

    /// <summary>
    /// Packed to 4, so each ELongBoolean field is aligned to at most 4 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    [Guid("68471330-CA4E-4EC7-B594-31BB820F1317")]
    public struct RWriteValuesTo
    {
        public ELongBoolean Nodes;
        public ELongBoolean Lines;
        public ELongBoolean Surfaces;
        public ELongBoolean MinMaxOnly;
    }


    /// <summary>
    /// k_sys and k_fin are ELongBoolean flags, while k_def is a double. Only k_def carries a
    /// numeric value.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("4FE8E50B-29D3-45B5-B40F-4EF16EDFC382")]
    public struct RXLAMParams
    {
        public int XLAMindex;
        public EXLAMTopLayerDirection TopLayerDirection;
        public EXLAMServiceClass ServiceClass;
        public double k_def;
        public ELongBoolean k_sys;
        public ELongBoolean k_fin;
    }

    /// <summary>
    /// The header has nine ints (count, four point IDs, four line IDs), which take 36 bytes. Four
    /// bytes of padding follow so the first nested double block starts at offset 40. With nine
    /// 40-byte value blocks the total is 40 + 360 = 400 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("5EC5BFA5-8790-43D0-B68B-0A6F4FB3A48A")]
    public struct RXLAMSurfaceEfficiencies
    {
        /// <summary>
        /// The four point and four line slots are fixed, whatever value this count field holds.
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
        /// Value blocks follow in a fixed order: center, contour points 1 to 4, then line midpoints
        /// 1 to 4. Each numbered block corresponds to the ID of the same number in the header.
        /// </summary>
        public RXLAMSurfaceEfficiencyValues xsevCenterPoint;
        public RXLAMSurfaceEfficiencyValues xsevContourPoint1;
        public RXLAMSurfaceEfficiencyValues xsevContourPoint2;
        public RXLAMSurfaceEfficiencyValues xsevContourPoint3;
        public RXLAMSurfaceEfficiencyValues xsevContourPoint4;
        public RXLAMSurfaceEfficiencyValues xsevContourLineMidPoint1;
        public RXLAMSurfaceEfficiencyValues xsevContourLineMidPoint2;
        public RXLAMSurfaceEfficiencyValues xsevContourLineMidPoint3;
        public RXLAMSurfaceEfficiencyValues xsevContourLineMidPoint4;
    }


    /// <summary>
    /// Five doubles, 40 bytes; xsev_Max is the last field, at offset 32.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("A57884A9-A70D-49FD-93A3-62507FF533D6")]
    public struct RXLAMSurfaceEfficiencyValues
    {
        public double xsev_M_N_0;
        public double xsev_M_N_90;
        public double xsev_V_T;
        public double xsev_Vr_N;
        public double xsev_Max;
    }


    /// <summary>
    /// Thirteen doubles, 104 bytes. The first three _T fields, the three _B fields and the three _n
    /// fields each form a group of three, and four _max fields follow.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("A50E1943-B74F-4188-A66A-63AC47756384")]
    public struct RXLAMSurfaceStressValues
    {
        public double xssvSxx_m_T;
        public double xssvSyy_m_T;
        public double xssvSxy_m_T;
        public double xssvSxx_m_B;
        public double xssvSyy_m_B;
        public double xssvSxy_m_B;
        public double xssvSxx_n;
        public double xssvSyy_n;
        public double xssvSxy_n;
        public double xssvSxz_max;
        public double xssvSyz_max;
        public double xssvSrx_max;
        public double xssvSry_max;
    }


    /// <summary>
    /// Same header as RXLAMSurfaceEfficiencies: 36 bytes of ints padded to 40. The nine 104-byte
    /// stress blocks then bring the total to 40 + 936 = 976 bytes.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("406C1133-43EA-48FB-831B-91453AA38821")]
    public struct RXLAMSurfaceStresses
    {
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
        /// The center block comes first, then contour points 1 to 4, then line midpoints 1 to 4.
        /// Each index matches the ContourPoint or ContourLine ID of the same number.
        /// </summary>
        public RXLAMSurfaceStressValues xssvCenterPoint;
        public RXLAMSurfaceStressValues xssvContourPoint1;
        public RXLAMSurfaceStressValues xssvContourPoint2;
        public RXLAMSurfaceStressValues xssvContourPoint3;
        public RXLAMSurfaceStressValues xssvContourPoint4;
        public RXLAMSurfaceStressValues xssvContourLineMidPoint1;
        public RXLAMSurfaceStressValues xssvContourLineMidPoint2;
        public RXLAMSurfaceStressValues xssvContourLineMidPoint3;
        public RXLAMSurfaceStressValues xssvContourLineMidPoint4;
    }
}
