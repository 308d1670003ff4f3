/*
 * Declares plain interop records that have no methods. Every struct uses sequential layout, an
 * explicit Pack of 4 or 8 and a fixed GUID, so the marshaller copies fields strictly by
 * declaration order and offset. Data moves by value, and many records nest others by value, such
 * as points, beam sections and the bending, crack, deflection and reinforcement results. Resizing
 * an inner record therefore shifts every enclosing offset. Some records that share a stem but
 * differ by suffix repeat a common field sequence and then append or rearrange fields, and each
 * must keep exactly the order the unmanaged side reads.
 */
namespace AxisVM
{
    using System.Runtime.InteropServices;
    /// RNodalSupportForceValues_V27 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("E0A6BBE4-0E8B-4045-A6EF-BB2ECD6F9439")]
    public struct RNodalSupportForceValues_V27
    {

        /// <summary>
        /// Nine R8 fields follow back to back. With Pack=8 each starts on a multiple of 8: Rx at 0,
        /// Ry at 8 and so on up to Ralpha at 64, for a 72-byte record. Inserting or reordering a
        /// field moves every later offset.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ry;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rz;

        /// <summary>
        /// Rxx, Ryy and Rzz sit right after the first three fields, at offsets 24, 32 and 40. The
        /// marshaller ignores names, so a field can be renamed safely but its position cannot
        /// change.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rxx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ryy;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rzz;

        /// <summary>
        /// Rr, Rrr and Ralpha close the record at offsets 48, 56 and 64. Nothing follows Ralpha, so
        /// the record needs no trailing padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rr;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Rrr;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ralpha;
    }

    /// RNodalSupportSpringParams Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("7FC53871-4672-40A6-B000-5F2A762B0DD5")]
    public struct RNodalSupportSpringParams
    {

        /// <summary>
        /// RSpringParamIndexes is embedded by value at offset 0, so its size decides where
        /// IsolatorParamIndex starts. RNodalSupportStageAttr embeds the same type, so any change to
        /// it reaches both records.
        /// </summary>
        public RSpringParamIndexes SpringParamIndexes;

        /// <summary>
        /// The I4 marshalling forces IsolatorParamIndex to a 4-byte signed integer. Because
        /// IsolatorD2 is a double under Pack=8, it is aligned up to the next multiple of 8, which
        /// can leave 4 padding bytes after this field.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int IsolatorParamIndex;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double IsolatorD2;
    }

    /// RNodalSupportStageAttr Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("D4DC881F-D427-4AB9-AA5D-C2431546AE2A")]
    public struct RNodalSupportStageAttr
    {

        /// <summary>
        /// Six ELongBoolean flags, XDef through ZZDef, come before the embedded spring indexes.
        /// This record uses Pack=4, so RSpringParamIndexes is placed on at most a 4-byte boundary
        /// here. In RNodalSupportSpringParams the same type sits under Pack=8.
        /// </summary>
        public ELongBoolean XDef;

        public ELongBoolean YDef;

        public ELongBoolean ZDef;

        public ELongBoolean XXDef;

        public ELongBoolean YYDef;

        public ELongBoolean ZZDef;

        /// <summary>
        /// The same RSpringParamIndexes type as in RNodalSupportSpringParams sits here after the
        /// six flags rather than at offset 0. The two records therefore do not share offsets for
        /// it.
        /// </summary>
        public RSpringParamIndexes SpringParamIndexes;
    }

    /// RNodalSupportStiffParams Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("1F75D0E6-6DB0-4ED8-A61D-0060C5720760")]
    public struct RNodalSupportStiffParams
    {

        /// <summary>
        /// Top and Bottom have the same type, RColumnStiffnessParams, and Top comes first in
        /// memory. Swapping the two declarations would compile and marshal without error but
        /// silently exchange the values, because nothing else tells them apart.
        /// </summary>
        public RColumnStiffnessParams Top;

        public RColumnStiffnessParams Bottom;
    }

    /// RNode Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("12CF77CB-B727-483D-A90A-3B7342756E68")]
    public struct RNode
    {

        /// <summary>
        /// x, y and z are R8 values at offsets 0, 8 and 16, and dof follows as an I4 at 24. Pack=8
        /// pads the record to 32 bytes, so in an array of RNode every x stays on an 8-byte
        /// boundary.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double y;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double z;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int dof;
    }

    /// RNodeCrackWidthValues Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("A7CC2FE1-9E05-4E1F-879A-7CE04B4FD8EC")]
    public struct RNodeCrackWidthValues
    {

        /// <summary>
        /// covBottom is declared before covTop, which reverses the Top-then-Bottom order used by
        /// RRCBeamDesignCrackResults and RNodalSupportStiffParams. Copying between these records
        /// must map fields by name, not by position.
        /// </summary>
        public RCrackWidthValues covBottom;

        public RCrackWidthValues covTop;
    }

    /// RNodeReinforcementValues Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("28560E98-5DEA-4609-A266-847B2026246E")]
    public struct RNodeReinforcementValues
    {

        /// <summary>
        /// Four R8 fields at offsets 0, 8, 16 and 24 make a 32-byte record. The two Asb fields come
        /// before the two Ast fields, and in each pair the x suffix precedes the y suffix.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Asbx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Asby;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Astx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Asty;
    }

    /// RNonLinearAnalysis Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("8F4E56E7-480C-48CA-88A3-0AE2E5B27118")]
    public struct RNonLinearAnalysis
    {

        /// <summary>
        /// RNonLinearAnalysis_V162 and RNonLinearAnalysis_V27 repeat every field declared here, in
        /// the same order and with the same marshalling, before adding their own. The leading
        /// fields therefore sit at identical offsets in all three records.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int LoadCase;

        /// <summary>
        /// SolutionControl has no MarshalAs, so its width follows the underlying type of
        /// ESolutionControl. Changing that enum's base type would resize this slot and move every
        /// later offset.
        /// </summary>
        public ESolutionControl SolutionControl;

        /// <summary>
        /// The struct has no constructor and no checks, so it holds any NodeId, Direction or
        /// MaxDisplacement, including zero or negative numbers.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NodeId;

        public EAxis Direction;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDisplacement;

        /// <summary>
        /// Increments and Iterations are adjacent I4 fields that together fill one 8-byte slot
        /// after the double MaxDisplacement. The next double, DisplacementConvergenceValue,
        /// therefore needs no padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        /// <summary>
        /// The three convergence thresholds are grouped here, and their three Enable flags follow
        /// in the same displacement, force, work order. Only matching names and that parallel order
        /// pair each threshold with its flag, so keep both groups in step when adding a criterion.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DisplacementConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ForceConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double WorkConvergenceValue;

        public ELongBoolean EnableDisplacementConvergence;

        public ELongBoolean EnableForceConvergence;

        public ELongBoolean EnableWorkConvergence;

        /// <summary>
        /// GeometricNonLinearity and MaterialNonLinearity are separate flags with several fields
        /// between them, so each is set on its own.
        /// </summary>
        public ELongBoolean GeometricNonLinearity;

        /// <summary>
        /// ReinforcementCalculation is a flag, and ReinforcementCalculationType, four fields later,
        /// is an EReinforcementCalculation. The type field is laid out and marshalled whatever the
        /// flag holds, because the layout has no conditional parts.
        /// </summary>
        public ELongBoolean ReinforcementCalculation;

        public ELongBoolean StoreLastIncrementOnly;

        public EReinforcementCalculation ReinforcementCalculationType;

        public ELongBoolean ContinueWithoutConvergence;

        /// <summary>
        /// IncrementFunctionId is a bare I4, and the record gives no special meaning to zero or
        /// negative values.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int IncrementFunctionId;

        public ELongBoolean MaterialNonLinearity;

        /// <summary>
        /// ConsiderShrinkage ends this record. Its total size is the end of this field rounded up
        /// to the largest alignment in use, which is capped at 8 by Pack=8.
        /// </summary>
        public ELongBoolean ConsiderCreep;

        public ELongBoolean ConsiderShrinkage;
    }

    /// RNonLinearAnalysisResultInfo Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("6DF26B13-D279-4332-9060-037A0D0E4E9E")]
    public struct RNonLinearAnalysisResultInfo
    {

        /// <summary>
        /// Increments and Iterations are I4 fields at offsets 0 and 4, so Lambda lands on offset 8
        /// without padding. Lambda and the five R8 values after it fill offsets 8 through 55, and
        /// Convergence starts at 56.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Lambda;

        /// <summary>
        /// The four Error fields are separate doubles in the order P, U, E, Eq. Readers pick them
        /// by name, but the marshaller fills them by position, so their order must not change.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ErrorP;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ErrorU;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ErrorE;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ErrorEq;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ControlVal;

        /// <summary>
        /// Convergence is the only ELongBoolean in this record and also its last field. Its width,
        /// set by ELongBoolean's underlying type, fixes the total size together with the rounding
        /// from Pack=8.
        /// </summary>
        public ELongBoolean Convergence;
    }
    /// RNonLinearAnalysis_V162 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("F7F34B03-4D8B-430E-AB51-85FF906FAC34")]
    public struct RNonLinearAnalysis_V162
    {

        /// <summary>
        /// Every field from LoadCase through ConsiderShrinkage repeats RNonLinearAnalysis in the
        /// same order and with the same marshalling. Only the fields after ConsiderShrinkage are
        /// new in this record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int LoadCase;

        public ESolutionControl SolutionControl;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NodeId;

        public EAxis Direction;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDisplacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DisplacementConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ForceConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double WorkConvergenceValue;

        public ELongBoolean EnableDisplacementConvergence;

        public ELongBoolean EnableForceConvergence;

        public ELongBoolean EnableWorkConvergence;

        public ELongBoolean GeometricNonLinearity;

        public ELongBoolean ReinforcementCalculation;

        public ELongBoolean StoreLastIncrementOnly;

        public EReinforcementCalculation ReinforcementCalculationType;

        public ELongBoolean ContinueWithoutConvergence;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int IncrementFunctionId;

        public ELongBoolean MaterialNonLinearity;

        public ELongBoolean ConsiderCreep;

        public ELongBoolean ConsiderShrinkage;

        /// <summary>
        /// SecantStiffness starts the fields added after the shared prefix. RNonLinearAnalysis_V27
        /// and RPushOverAnalysis_V162 append the same three flags and two DIC doubles in the same
        /// order.
        /// </summary>
        public ELongBoolean SecantStiffness;

        public ELongBoolean StrainIncAutoConstraint;

        /// <summary>
        /// The spelling DisplacemetIncConstraint is the same in all three records that declare it.
        /// Renaming it would break source code that uses the name but would not change the layout,
        /// because marshalling ignores names.
        /// </summary>
        public ELongBoolean DisplacemetIncConstraint;

        /// <summary>
        /// DIC_Displacement and DIC_Rotation are two R8 values after the three flags. Pack=8 aligns
        /// the first of them up to a multiple of 8, so padding can appear after the flags depending
        /// on ELongBoolean's width.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Displacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Rotation;

        /// <summary>
        /// ReinforcementCase embeds an RResultCase by value and is the final field here.
        /// RNonLinearAnalysis_V27 matches this record up to and including this field.
        /// </summary>
        public RResultCase ReinforcementCase;
    }

    /// RNonLinearAnalysis_V27 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("47CA039E-D57A-49BD-8B6A-BA928E77E651")]
    public struct RNonLinearAnalysis_V27
    {

        /// <summary>
        /// This record matches RNonLinearAnalysis_V162 field for field through ReinforcementCase.
        /// Converting between the two means copying each shared field and supplying only
        /// ConstantLoadCase.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int LoadCase;

        public ESolutionControl SolutionControl;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NodeId;

        public EAxis Direction;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDisplacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DisplacementConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ForceConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double WorkConvergenceValue;

        public ELongBoolean EnableDisplacementConvergence;

        public ELongBoolean EnableForceConvergence;

        public ELongBoolean EnableWorkConvergence;

        public ELongBoolean GeometricNonLinearity;

        public ELongBoolean ReinforcementCalculation;

        public ELongBoolean StoreLastIncrementOnly;

        public EReinforcementCalculation ReinforcementCalculationType;

        public ELongBoolean ContinueWithoutConvergence;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int IncrementFunctionId;

        public ELongBoolean MaterialNonLinearity;

        public ELongBoolean ConsiderCreep;

        public ELongBoolean ConsiderShrinkage;

        public ELongBoolean SecantStiffness;

        public ELongBoolean StrainIncAutoConstraint;

        public ELongBoolean DisplacemetIncConstraint;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Displacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Rotation;

        public RResultCase ReinforcementCase;

        /// <summary>
        /// ConstantLoadCase is the one field absent from RNonLinearAnalysis_V162. RPushOverAnalysis
        /// declares a field of the same name second rather than last, so the two records place it
        /// at unrelated offsets.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConstantLoadCase;
    }

    /// RNonLinearity Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("62FEA716-835C-41FD-B9EF-E0E9146544C2")]
    public struct RNonLinearity
    {

        /// <summary>
        /// Each ELineNonLinearity field carries the I4 marshalling, so it is passed as a 4-byte
        /// signed integer whatever the enum's declared base type. Six such fields under Pack=4 give
        /// a 24-byte record with fields at offsets 0, 4 and so on up to 20.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity x;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity y;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity z;

        /// <summary>
        /// xx, yy and zz follow x, y and z in that order. RNonLinearityXYZ declares only the first
        /// three, so its 12 bytes line up with the leading 12 bytes of this record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity xx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity yy;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity zz;
    }

    /// RNonLinearityXYZ Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("D06B1CFD-4F78-430D-9F31-68542468CCE4")]
    public struct RNonLinearityXYZ
    {

        /// <summary>
        /// Three I4-marshalled ELineNonLinearity fields at offsets 0, 4 and 8 make a 12-byte
        /// record. Pack=4 leaves no trailing padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity x;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity y;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public ELineNonLinearity z;
    }

    /// RPDFimportParameters Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("3C056034-3F10-4894-A585-4E343C83237A")]
    public struct RPDFimportParameters
    {

        /// <summary>
        /// PageNumber, like WorkPlaneIndex, is a plain I4, and this record puts no range constraint
        /// on it.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int PageNumber;

        /// <summary>
        /// PageNumber takes offsets 0 to 3, so Pack=8 aligns MaxDeviation to offset 8 and leaves 4
        /// padding bytes before it. GeometryCheckTolerance and Scale follow at 16 and 24.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDeviation;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double GeometryCheckTolerance;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Scale;

        /// <summary>
        /// Two ELongBoolean flags, then BasePlane, WorkPlaneIndex and two more enums follow. None
        /// of the enum fields has MarshalAs, so each enum's underlying type sets its width.
        /// </summary>
        public ELongBoolean ImportLineWidth;

        public ELongBoolean ImportText;

        public EFileImportPlane BasePlane;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int WorkPlaneIndex;

        public EFileImportAs ImportAs;

        public EFileImportMode ImportMode;

        /// <summary>
        /// PlaceOffset embeds an RPoint3d, three R8 values taking 24 bytes, aligned to 8. As the
        /// last field it ends on a multiple of 8, so the record needs no trailing padding.
        /// </summary>
        public RPoint3d PlaceOffset;
    }

    /// RPadFootingDimensions Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("25DF8866-1B2A-4E08-8ADE-80FEB68A47AE")]
    public struct RPadFootingDimensions
    {

        /// <summary>
        /// UpperThickness and LowerThickness sit at offsets 0 and 8. The four embedded RPoint2d
        /// values, 16 bytes each, follow at 16, 32, 48 and 64, giving an 80-byte record with no
        /// padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double UpperThickness;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double LowerThickness;

        /// <summary>
        /// The corners come in Upper and Lower pairs, with A before B in each pair. All four share
        /// the type RPoint2d, so swapping two declarations would compile and marshal without error
        /// but exchange the corners.
        /// </summary>
        public RPoint2d UpperCornerA;

        public RPoint2d UpperCornerB;

        public RPoint2d LowerCornerA;

        public RPoint2d LowerCornerB;
    }

    /// RPadFootingParams Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("8D99B017-9B21-4EE0-BC52-62A014F53699")]
    public struct RPadFootingParams
    {

        /// <summary>
        /// Eleven R8 fields run from offset 0 to 87, and the I4 MaterialId sits at 88. Pack=8
        /// rounds the record up to 96 bytes, so four bytes of trailing padding follow MaterialId.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double HeightTop;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double HeightBottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double BaseThickness;

        /// <summary>
        /// bx, x1 and x2 form one run of three R8 values, and by, y1 and y2 a parallel run right
        /// after it. dy1 and dy2 follow these.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double bx;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x1;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x2;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double by;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double y1;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double y2;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double dy1;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double dy2;

        /// <summary>
        /// MaterialId is the only integer in this record and comes last. RPadFootingParams_V153
        /// also declares a MaterialId, but third, after its two enums, so the two records do not
        /// share offsets for it.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaterialId;
    }

    /// RPadFootingParams_V153 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("B8DEA287-CA3E-4A74-B8CC-B266780391AD")]
    public struct RPadFootingParams_V153
    {

        /// <summary>
        /// FootingType uses EPadFootingType2 while VerticalType uses EPadFootingType. These are
        /// distinct enum types, so a value cannot be assigned from one to the other without a cast.
        /// </summary>
        public EPadFootingType2 FootingType;

        public EPadFootingType VerticalType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaterialId;

        /// <summary>
        /// GroundToBottom, HeightMain, HeightStep and BlindThickness are four consecutive R8
        /// values. Where they start depends on the widths of the two enums and MaterialId before
        /// them, and Pack=8 adds padding if needed to reach an 8-byte boundary.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double GroundToBottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double HeightMain;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double HeightStep;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double BlindThickness;

        /// <summary>
        /// The record embeds both the rectangular and the circular spec and calced pairs by value.
        /// All four are always laid out and marshalled together, whatever FootingType holds.
        /// </summary>
        public RRectangularFootingSpec RectangularFootingSpec;

        public RRectanularFootingCalced RectangularFootingCalced;

        public RCircularFootingSpec CircularFootingSpec;

        public RCircularFootingCalced CircularFootingCalced;
    }

    /// RPartItem Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    [System.Runtime.InteropServices.GuidAttribute("D0481179-D350-4596-93F0-EAF92FF7F6EB")]
    public struct RPartItem
    {

        /// <summary>
        /// Id is marshalled as a 4-byte signed integer. Under Pack=4, its offset is the width of
        /// ItemType rounded up to a multiple of 4.
        /// </summary>
        public EPartItemType ItemType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Id;
    }

    /// RPartialRCBeamDesignParameters Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("D18BCF8F-C931-4EDD-928C-1F062A4DC25C")]
    public struct RPartialRCBeamDesignParameters
    {

        /// <summary>
        /// RCBeamCrossSections sits at offset 0 and RCBeamSupports follows it, aligned under
        /// Pack=8. Both are embedded by value, so this record's size is the sum of theirs plus any
        /// alignment padding.
        /// </summary>
        public RRCBeamCrossSections RCBeamCrossSections;

        public RRCBeamSupports RCBeamSupports;
    }

    /// RPlaneTolerance Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("63C1868E-2850-4383-8C8E-7F6576425669")]
    public struct RPlaneTolerance
    {

        /// <summary>
        /// Any enum's underlying type is at most 8 bytes, so under Pack=8 the R8 Value always lands
        /// at offset 8 and the record is 16 bytes.
        /// </summary>
        public EPlaneToleranceType ptType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Value;
    }

    /// RPoint2d Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("DE19701B-DB07-4178-81B0-9BE811A76FAC")]
    public struct RPoint2d
    {

        /// <summary>
        /// Coord1 and Coord2 are R8 values at offsets 0 and 8, 16 bytes in all.
        /// RPadFootingDimensions embeds four of these, so its layout depends on this size.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Coord1;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Coord2;
    }

    /// RPoint3d Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("34358F82-25DF-4FE6-B12F-4EF14D44CC8A")]
    public struct RPoint3d
    {

        /// <summary>
        /// x, y and z at offsets 0, 8 and 16 make a 24-byte record. RPDFimportParameters embeds one
        /// as PlaceOffset.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double y;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double z;
    }

    /// RPurlinAttr Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("29B23DBA-1880-4F17-B351-AEE754BACE4F")]
    public struct RPurlinAttr
    {

        /// <summary>
        /// IsDefined comes first, but the record still carries every length, index and ratio field
        /// whatever its value, because the layout is fixed.
        /// </summary>
        public ELongBoolean IsDefined;

        /// <summary>
        /// The Start and End sides each have a length, a slave-section index, a slave-section
        /// ratio, an original-section ratio and a UseRatio flag. These are spread over separate
        /// fields rather than grouped per side, so edits to one side must be mirrored by hand on
        /// the other.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double LengthStart;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double LengthEnd;

        /// <summary>
        /// The two slave-section indexes are adjacent I4 fields that fill one 8-byte slot after
        /// LengthEnd. StartSlaveSectionRatio therefore stays 8-aligned without padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StartSlaveSectionIndex;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int EndSlaveSectionIndex;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StartSlaveSectionRatio;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double EndSlaveSectionRatio;

        /// <summary>
        /// Four flags follow the slave-section ratios in this order: ConsiderBuckling,
        /// UseRatioStart, UseRatioEnd, ConsiderFireDesign. The two UseRatio flags sit between the
        /// other two, not beside the ratio fields.
        /// </summary>
        public ELongBoolean ConsiderBuckling;

        public ELongBoolean UseRatioStart;

        public ELongBoolean UseRatioEnd;

        public ELongBoolean ConsiderFireDesign;

        /// <summary>
        /// StartOriginalSectionRatio and EndOriginalSectionRatio form a second pair of ratios after
        /// the four flags, separate from the slave-section ratios. Under Pack=8 the first of them
        /// starts on the next 8-byte boundary after the flags.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StartOriginalSectionRatio;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double EndOriginalSectionRatio;
    }

    /// RPushOverAnalysis Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("546B7690-43CD-46CD-B8E2-DCD29EDFC6EF")]
    public struct RPushOverAnalysis
    {

        /// <summary>
        /// LoadCase and ConstantLoadCase are adjacent I4 fields at offsets 0 and 4. This record has
        /// no SolutionControl, so its offsets do not line up with RNonLinearAnalysis even where
        /// field names match.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int LoadCase;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConstantLoadCase;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NodeId;

        public EAxis Direction;

        /// <summary>
        /// MaxDisplacement through WorkConvergenceValue appear in the same order as in
        /// RNonLinearAnalysis. The thresholds and their Enable flags again follow displacement,
        /// force, work order.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDisplacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DisplacementConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ForceConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double WorkConvergenceValue;

        public ELongBoolean EnableDisplacementConvergence;

        public ELongBoolean EnableForceConvergence;

        public ELongBoolean EnableWorkConvergence;

        public ELongBoolean GeometricNonLinearity;

        /// <summary>
        /// ContinueWithoutConvergence and MaterialNonLinearity end this record.
        /// RPushOverAnalysis_V162 keeps every field up to this point in the same order and appends
        /// more after it.
        /// </summary>
        public ELongBoolean ContinueWithoutConvergence;

        public ELongBoolean MaterialNonLinearity;
    }

    /// RPushOverAnalysis_V162 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("18D8193E-7A99-4961-B2C4-8A724FAB77E8")]
    public struct RPushOverAnalysis_V162
    {

        /// <summary>
        /// This record repeats RPushOverAnalysis field for field through MaterialNonLinearity, so
        /// the two records share offsets across that prefix.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int LoadCase;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConstantLoadCase;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NodeId;

        public EAxis Direction;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxDisplacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Increments;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Iterations;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DisplacementConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ForceConvergenceValue;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double WorkConvergenceValue;

        public ELongBoolean EnableDisplacementConvergence;

        public ELongBoolean EnableForceConvergence;

        public ELongBoolean EnableWorkConvergence;

        public ELongBoolean GeometricNonLinearity;

        public ELongBoolean ContinueWithoutConvergence;

        public ELongBoolean MaterialNonLinearity;

        /// <summary>
        /// IncrementFunctionId comes after MaterialNonLinearity here, whereas RNonLinearAnalysis
        /// declares it before MaterialNonLinearity. The name is shared but the relative position
        /// differs, so these two record families cannot be copied between by offset.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int IncrementFunctionId;

        /// <summary>
        /// The three flags and two DIC doubles from here on keep the same order as in
        /// RNonLinearAnalysis_V162. They sit at different offsets there, because the fields before
        /// them differ.
        /// </summary>
        public ELongBoolean SecantStiffness;

        public ELongBoolean StrainIncAutoConstraint;

        public ELongBoolean DisplacemetIncConstraint;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Displacement;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double DIC_Rotation;
    }

    /// RPushOverDirectionParams Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("D8A34383-9C29-41D8-86AB-1F402E53D1CD")]
    public struct RPushOverDirectionParams
    {

        /// <summary>
        /// Uniform and Modal are independent flags, so the record can hold both set, both clear or
        /// either one. The layout encodes no rule between them.
        /// </summary>
        public ELongBoolean Uniform;

        public ELongBoolean Modal;

        /// <summary>
        /// VibrationAnalysisType, VibrationLoadCase and VibrationMode are an EAnalysisType and two
        /// I4 values. All three are stored whatever Modal or AutoDominantMode hold.
        /// </summary>
        public EAnalysisType VibrationAnalysisType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int VibrationLoadCase;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int VibrationMode;

        public ELongBoolean AutoDominantMode;

        /// <summary>
        /// AccidentalEcc is the only R8 and comes last. Pack=8 aligns it to the next multiple of 8
        /// after AutoDominantMode.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double AccidentalEcc;
    }

    /// RPushOverParams Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("B9D4C34F-2340-4614-B64D-148C500796E7")]
    public struct RPushOverParams
    {

        /// <summary>
        /// x and y are two copies of RPushOverDirectionParams, with x first at offset 0. Because
        /// they share one type, only their declaration order distinguishes them in memory.
        /// </summary>
        public RPushOverDirectionParams x;

        public RPushOverDirectionParams y;
    }

    /// RRCBeamCrossSections Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("FBC0DB13-9360-4ABD-98A0-441D1C66F04E")]
    public struct RRCBeamCrossSections
    {

        /// <summary>
        /// StartSection precedes EndSection, and both are RRCBeamSection values embedded directly.
        /// RPartialRCBeamDesignParameters and RRCBeamDesignParameters_V27 embed this record, so
        /// changing its size shifts later fields in both.
        /// </summary>
        public RRCBeamSection StartSection;

        public RRCBeamSection EndSection;
    }

    /// RRCBeamDesignBendingResult Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("F545C040-60CF-4FB6-906E-B17A7E4B4465")]
    public struct RRCBeamDesignBendingResult
    {

        /// <summary>
        /// M, Ast, Astmin, Asc, Ascmin and xc are six R8 values at offsets 0 through 40.
        /// MErrorMessage, an I4, follows at 48, and Pack=8 rounds the record to 56 bytes.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double M;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ast;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Astmin;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Asc;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ascmin;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double xc;

        /// <summary>
        /// MErrorMessage is a plain I4, and the record gives no names to its values.
        /// RRCBeamDesignResult holds two of these records, so the Top and Bottom messages are
        /// carried separately.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MErrorMessage;
    }

    /// RRCBeamDesignCrackResult Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("72922B75-0845-4A2D-B771-DED56BE304CB")]
    public struct RRCBeamDesignCrackResult
    {

        /// <summary>
        /// Seven R8 values, Wk through Sr_max, lie at offsets 0 to 48, giving a 56-byte record with
        /// no padding.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Wk;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double I1;

        /// <summary>
        /// I1 and x1 precede I2 and x2, so the fields with suffix 1 and suffix 2 form two
        /// consecutive pairs. Mcr and Sr_max come after them.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x1;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double I2;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x2;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Mcr;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Sr_max;
    }

    /// RRCBeamDesignCrackResults Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("31AAF0A6-FC66-4023-94F0-D846B1041D45")]
    public struct RRCBeamDesignCrackResults
    {

        /// <summary>
        /// Top at offset 0 and Bottom at 56 are each a 56-byte RRCBeamDesignCrackResult, so the
        /// record is 112 bytes.
        /// </summary>
        public RRCBeamDesignCrackResult Top;

        public RRCBeamDesignCrackResult Bottom;
    }

    /// RRCBeamDesignDeflectionResult Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("361A648A-EA8E-4A16-98CB-DBA057F1E73C")]
    public struct RRCBeamDesignDeflectionResult
    {

        /// <summary>
        /// CombinationOrLoadCaseID is an I4 at offset 0. Pack=8 puts ez at offset 8, leaving 4
        /// padding bytes and a 16-byte record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int CombinationOrLoadCaseID;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ez;
    }

    /// RRCBeamDesignDeflectionResults Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("691C6D74-8216-4702-BF2D-173C2AA803FF")]
    public struct RRCBeamDesignDeflectionResults
    {

        /// <summary>
        /// Min then Max, each a 16-byte RRCBeamDesignDeflectionResult, make 32 bytes. Each half
        /// carries its own identifier, so Min and Max can name different combinations or load
        /// cases.
        /// </summary>
        public RRCBeamDesignDeflectionResult Min;

        public RRCBeamDesignDeflectionResult Max;
    }

    /// RRCBeamDesignParameters Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("F7F77BFE-3F0C-486F-9D96-6D90B01EE001")]
    public struct RRCBeamDesignParameters
    {

        /// <summary>
        /// ConcreteMaterial is an I4 at offset 0 followed by the R8 Dmax, so Pack=8 adds 4 padding
        /// bytes and places Dmax at offset 8. The same start appears in
        /// RRCBeamDesignParameters_V173, _V181 and _V27.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConcreteMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Dmax;

        /// <summary>
        /// RebarMaterial, RebarType, StirrupMaterial, StirrupDiameter and StirrupLegs keep this
        /// order here and in _V173 and _V181. RRCBeamDesignParameters_V27 puts the stirrup fields
        /// first, with StirrupLegs before StirrupDiameter, and the rebar fields after them.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int RebarMaterial;

        public ERebarType RebarType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupDiameter;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupLegs;

        public ERCBeamShape Shape;

        /// <summary>
        /// c_top, c_bottom, ds_top and ds_bottom are four consecutive R8 values. _V173 and _V181
        /// insert c_left and c_right after c_bottom, so from that point their offsets differ from
        /// this record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_bottom;

        /// <summary>
        /// The two NL flags and ShrinkageEpsNL end this record and also end
        /// RRCBeamDesignParameters_V173. In _V181, FireResistDef follows them.
        /// </summary>
        public ELongBoolean TakeConcTensileStrengthNL;

        public ELongBoolean UseFctmflNL;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ShrinkageEpsNL;
    }

    /// RRCBeamDesignParameters_DIN Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("599D12AA-0336-476E-AAC1-E559C6EDA6EF")]
    public struct RRCBeamDesignParameters_DIN
    {

        /// <summary>
        /// EnvironmentClass is a single EEnvironmentClass here. The _EC and _SIA records carry
        /// separate TopSurface and BottomSurface values of the same enum instead.
        /// </summary>
        public EEnvironmentClass EnvironmentClass;

        /// <summary>
        /// Deflection_Beam_L_div and Deflection_Cantilever_L_div appear as an adjacent pair, beam
        /// before cantilever, in every design-parameter record here except _STAS and the three
        /// general records, none of which declare them.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        /// <summary>
        /// VariableAngleTrussMethod precedes Theta here and in _EC, _EC_RO, _ITA and _SIA. The
        /// record stores Theta whether or not the flag is set.
        /// </summary>
        public ELongBoolean VariableAngleTrussMethod;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        /// <summary>
        /// CrackWidthCheck, MaxCrackWidth_Top, MaxCrackWidth_Bottom and TakeConcTensileStrength
        /// form a four-field run. It recurs in this same order in _EC, _EC_RO, _ITA, _MSZ, _SIA and
        /// _V27.
        /// </summary>
        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;
    }

    /// RRCBeamDesignParameters_EC Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("8E215811-1812-400B-908A-1FE20A17761E")]
    public struct RRCBeamDesignParameters_EC
    {

        public ELongBoolean VariableAngleTrussMethod;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        /// <summary>
        /// fse sits between Theta and ApplyMinimumCover here. Each code-specific record orders its
        /// shared fields differently, so fse falls at a different offset in _EC, _EC_RO, _ITA,
        /// _STAS and _V27.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double fse;

        public ELongBoolean ApplyMinimumCover;

        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        public ELongBoolean ShortTerm;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        /// <summary>
        /// TopSurface and BottomSurface are two EEnvironmentClass values with top first, as in
        /// _SIA. RRCBeamDesignParameters_V27 widens this to four surface classes, adding left and
        /// right.
        /// </summary>
        public EEnvironmentClass TopSurface;

        public EEnvironmentClass BottomSurface;

        public EStructClass_EC StructClass;

        /// <summary>
        /// SeismicZone uses ERCBeam_EC_SIA_SeismicZone, the type shared with _ITA and _SIA. _EC_RO
        /// and _STAS use ERCBeam_ECRO_STAS_SeismicZone instead, so a zone value cannot pass between
        /// the two groups without a cast.
        /// </summary>
        public ERCBeam_EC_SIA_SeismicZone SeismicZone;

        /// <summary>
        /// PlasticHinges embeds RRCBeamPlasticHinges as the last field, as in _EC_RO, _ITA, _SIA
        /// and _STAS. Changing that type leaves the earlier offsets alone but changes the size of
        /// each of these records.
        /// </summary>
        public RRCBeamPlasticHinges PlasticHinges;
    }

    /// RRCBeamDesignParameters_EC_RO Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("BEF7F745-05A6-486D-85DA-44666C455615")]
    public struct RRCBeamDesignParameters_EC_RO
    {

        /// <summary>
        /// Ksi0_RO is the first field here. RRCBeamDesignParameters_V27 has a field of the same
        /// name near its end, just before ActualReinforcementDef.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ksi0_RO;

        /// <summary>
        /// SeismicZone comes second in this record, ahead of the truss and crack fields, whereas
        /// _EC places it near the end.
        /// </summary>
        public ERCBeam_ECRO_STAS_SeismicZone SeismicZone;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double fse;

        public ELongBoolean VariableAngleTrussMethod;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        /// <summary>
        /// The deflection pair comes before the crack run here, while _EC, _ITA and _V27 put it
        /// after ShortTerm.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        /// <summary>
        /// ShortTerm directly follows TakeConcTensileStrength here and in _EC, _ITA and _V27.
        /// </summary>
        public ELongBoolean ShortTerm;

        public RRCBeamPlasticHinges PlasticHinges;
    }

    /// RRCBeamDesignParameters_ITA Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("DD28DBBC-E8F6-417A-B029-BECBF6EC2264")]
    public struct RRCBeamDesignParameters_ITA
    {

        /// <summary>
        /// This record has the same fields as _EC, minus ApplyMinimumCover, the two surface classes
        /// and StructClass, and keeps the rest in the same relative order. Offsets still diverge
        /// from _EC from ApplyMinimumCover's slot onward.
        /// </summary>
        public ELongBoolean VariableAngleTrussMethod;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double fse;

        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        public ELongBoolean ShortTerm;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        public ERCBeam_EC_SIA_SeismicZone SeismicZone;

        public RRCBeamPlasticHinges PlasticHinges;
    }

    /// RRCBeamDesignParameters_MSZ Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("8C1E27E5-FB69-40B8-A137-6FF357C67E17")]
    public struct RRCBeamDesignParameters_MSZ
    {

        /// <summary>
        /// This record has no Theta, fse, seismic zone or PlasticHinges. AutoPsi is declared in no
        /// other design-parameter record here.
        /// </summary>
        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        /// <summary>
        /// AutoPsi sits between TakeConcTensileStrength and the deflection pair, so adding it to or
        /// removing it from this record moves both deflection fields.
        /// </summary>
        public ELongBoolean AutoPsi;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;
    }

    /// RRCBeamDesignParameters_SIA Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("96F7ED1A-C7CF-4935-8E9C-ADB18AE84838")]
    public struct RRCBeamDesignParameters_SIA
    {

        /// <summary>
        /// ApplyMinimumCover and the two surface classes lead this record, whereas _EC puts
        /// ApplyMinimumCover after fse and the surface classes just before StructClass. The same
        /// names therefore sit at unrelated offsets.
        /// </summary>
        public ELongBoolean ApplyMinimumCover;

        public EEnvironmentClass TopSurface;

        public EEnvironmentClass BottomSurface;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        public ELongBoolean VariableAngleTrussMethod;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        /// <summary>
        /// SeismicZone and PlasticHinges close this record in the same order as _EC and _ITA.
        /// </summary>
        public ERCBeam_EC_SIA_SeismicZone SeismicZone;

        public RRCBeamPlasticHinges PlasticHinges;
    }

    /// RRCBeamDesignParameters_STAS Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("4FE6202D-6495-4C0D-9CA2-D385F271BF14")]
    public struct RRCBeamDesignParameters_STAS
    {

        /// <summary>
        /// mbc, mbt and ksi0 are three leading R8 values at offsets 0, 8 and 16. This record has no
        /// crack-width, deflection or VariableAngleTrussMethod fields.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double mbc;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double mbt;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ksi0;

        public ERCBeam_ECRO_STAS_SeismicZone SeismicZone;

        /// <summary>
        /// fse is an R8 after the SeismicZone enum, so Pack=8 aligns it up to the next multiple of
        /// 8. PlasticHinges then closes the record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double fse;

        public RRCBeamPlasticHinges PlasticHinges;
    }

    /// RRCBeamDesignParameters_V173 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("424E28B7-151E-43A6-9F90-B2DB3CACAE77")]
    public struct RRCBeamDesignParameters_V173
    {

        /// <summary>
        /// This record matches RRCBeamDesignParameters up to c_bottom, then inserts side covers,
        /// ds_torsion, count fields and actual-reinforcement fields before the NL fields that both
        /// records end with.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConcreteMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Dmax;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int RebarMaterial;

        public ERebarType RebarType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupDiameter;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupLegs;

        public ERCBeamShape Shape;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_left;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_right;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_torsion;

        /// <summary>
        /// MaxAppliedRebarCount_Top, MaxAppliedRebarCount_Bottom and MaxAppliedStirrupCount are
        /// three I4 fields after the double ds_torsion. Being 12 bytes in all, they leave
        /// StirrupSpacingStep to be aligned up past 4 padding bytes under Pack=8.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedStirrupCount;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupSpacingStep;

        /// <summary>
        /// ActualReinforcementDef precedes the four Actual fields, two R8 diameters and then two I4
        /// counts. The record stores those values whatever the flag holds.
        /// </summary>
        public ELongBoolean ActualReinforcementDef;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ActualDiam_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ActualDiam_Bottom;

        /// <summary>
        /// ActualCount_Top and ActualCount_Bottom are adjacent I4 fields that fill one 8-byte slot
        /// after the two diameters, so the NL flags after them start 8-aligned.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ActualCount_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ActualCount_Bottom;

        public ELongBoolean TakeConcTensileStrengthNL;

        public ELongBoolean UseFctmflNL;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ShrinkageEpsNL;
    }

    /// RRCBeamDesignParameters_V181 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("9591A5AC-A9E4-4560-BA19-4220AA76D598")]
    public struct RRCBeamDesignParameters_V181
    {

        /// <summary>
        /// This record matches RRCBeamDesignParameters_V173 field for field, so every field up to
        /// ShrinkageEpsNL has the same offset in both. FireResistDef is the only addition.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConcreteMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Dmax;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int RebarMaterial;

        public ERebarType RebarType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupDiameter;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupLegs;

        public ERCBeamShape Shape;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_left;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_right;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ds_torsion;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedStirrupCount;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupSpacingStep;

        public ELongBoolean ActualReinforcementDef;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ActualDiam_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ActualDiam_Bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ActualCount_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ActualCount_Bottom;

        public ELongBoolean TakeConcTensileStrengthNL;

        public ELongBoolean UseFctmflNL;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ShrinkageEpsNL;

        /// <summary>
        /// FireResistDef is appended after ShrinkageEpsNL, and Pack=8 then rounds the record's size
        /// up to a multiple of 8.
        /// </summary>
        public ELongBoolean FireResistDef;
    }

    /// RRCBeamDesignParameters_V27 Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("5F88015E-0834-4118-94A2-4F7FE57713EE")]
    public struct RRCBeamDesignParameters_V27
    {

        /// <summary>
        /// Unlike the other general design records, this one also holds fields found in the
        /// code-specific records, such as StructClass, environment classes, the crack run, the
        /// deflection pair, seismic zones, fse and PlasticHinges. It puts each of them in an order
        /// of its own.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int ConcreteMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Dmax;

        public EStructClass_EC StructClass;

        public ERCBeamShape Shape;

        /// <summary>
        /// BeamCrossSections embeds RRCBeamCrossSections by value right after Shape. The offset of
        /// every later field therefore depends on the size of two RRCBeamSection values.
        /// </summary>
        public RRCBeamCrossSections BeamCrossSections;

        /// <summary>
        /// Four EEnvironmentClass fields run top, bottom, left, right. After ApplyMinimumCover, the
        /// four c_ covers follow in the same top, bottom, left, right order.
        /// </summary>
        public EEnvironmentClass TopSurfaceEnvClass;

        public EEnvironmentClass BottomSurfaceEnvClass;

        public EEnvironmentClass LeftSurfaceEnvClass;

        public EEnvironmentClass RightSurfaceEnvClass;

        public ELongBoolean ApplyMinimumCover;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_left;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double c_right;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupMaterial;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int StirrupLegs;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupDiameter;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double StirrupSpacingStep;

        /// <summary>
        /// This record uses d_ names (d_torsion, d_longitudinal_top, d_corner_top and so on) where
        /// _V173 and _V181 use ds_top, ds_bottom and ds_torsion. No such name is shared between the
        /// two groups, so copying between them needs explicit mapping.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double d_torsion;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int RebarMaterial;

        public ERebarType RebarType;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double d_longitudinal_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double d_longitudinal_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double d_corner_top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double d_corner_bottom;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int MaxAppliedRebarCount_Bottom;

        /// <summary>
        /// ConsiderVzMy and TorsionCheck are flags that appear in no other record here.
        /// </summary>
        public ELongBoolean ConsiderVzMy;

        public ELongBoolean TorsionCheck;

        /// <summary>
        /// Two EConcreteCompressionStrutAngle-plus-R8 pairs follow, the second suffixed _LCR. Both
        /// pairs are stored whatever either enum holds.
        /// </summary>
        public EConcreteCompressionStrutAngle ConcreteCompressionStrutAngle;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta;

        public EConcreteCompressionStrutAngle ConcreteCompressionStrutAngle_LCR;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Theta_LCR;

        public ELongBoolean CrackWidthCheck;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Top;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double MaxCrackWidth_Bottom;

        public ELongBoolean TakeConcTensileStrength;

        public ELongBoolean ShortTerm;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Beam_L_div;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Deflection_Cantilever_L_div;

        public ELongBoolean TakeConcTensileStrengthNL;

        public ELongBoolean UseFctmflNL;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double ShrinkageEpsNL;

        /// <summary>
        /// fse sits near the end here, after ShrinkageEpsNL, whereas the code-specific records
        /// place it among their first five fields.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double fse;

        public ELongBoolean FireResistDef;

        /// <summary>
        /// The two seismic zone fields use the two distinct zone enum types, SeismicZone_EC_SIA_ITA
        /// first. A single record can therefore carry a value for both enum types at once.
        /// </summary>
        public ERCBeam_EC_SIA_SeismicZone SeismicZone_EC_SIA_ITA;

        public ERCBeam_ECRO_STAS_SeismicZone SeismicZone_RO;

        public RRCBeamPlasticHinges PlasticHinges;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ksi0_RO;

        /// <summary>
        /// ActualReinforcementDef closes the record after Ksi0_RO. _V173 and _V181 also declare it,
        /// but in the middle of their layouts.
        /// </summary>
        public ELongBoolean ActualReinforcementDef;
    }

    /// RRCBeamDesignReqReinf Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("4DAE6F9D-6B64-46AE-AE73-E0E2B3DC2133")]
    public struct RRCBeamDesignReqReinf
    {

        /// <summary>
        /// N, Nf and NRow are three I4 fields at offsets 0, 4 and 8. Pack=8 aligns the R8 u to
        /// offset 16, leaving 4 padding bytes and a 24-byte record.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int N;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int Nf;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int NRow;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double u;
    }

    /// RRCBeamDesignReqReinfs Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("C0688271-5DC9-4FCD-ACBF-3F44A478F27C")]
    public struct RRCBeamDesignReqReinfs
    {

        /// <summary>
        /// Four 24-byte RRCBeamDesignReqReinf values sit at offsets 0, 24, 48 and 72, giving 96
        /// bytes. Top and Bottom come before Top_CC and Bottom_CC, with top before bottom in each
        /// pair.
        /// </summary>
        public RRCBeamDesignReqReinf Top;

        public RRCBeamDesignReqReinf Bottom;

        public RRCBeamDesignReqReinf Top_CC;

        public RRCBeamDesignReqReinf Bottom_CC;
    }

    /// RRCBeamDesignResult Structure
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("168F063E-F91F-4272-BB5F-D068CB443289")]
    public struct RRCBeamDesignResult
    {

        /// <summary>
        /// Top and Bottom are each a 56-byte RRCBeamDesignBendingResult and fill offsets 0 to 111,
        /// so Vsdred_Min starts at 112.
        /// </summary>
        public RRCBeamDesignBendingResult Top;

        public RRCBeamDesignBendingResult Bottom;

        /// <summary>
        /// Vsdred_Min through smax are six R8 values at offsets 112 to 152. The I4 VErrorMessage
        /// follows at 160, and Pack=8 then pads 4 bytes so Tsd starts at 168.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Vsdred_Min;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Vsdred_Max;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ved_Vrd;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double S;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double sv;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double smax;

        /// <summary>
        /// VErrorMessage is separate from the MErrorMessage inside Top and inside Bottom, so one
        /// result carries three independent message codes.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        public int VErrorMessage;

        /// <summary>
        /// Tsd, Ted_Trd, st, Astor, x, VRdc and VRds are seven R8 values at offsets 168 to 216,
        /// which ends the record at 224 bytes. Adding a field anywhere earlier shifts all of them.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Tsd;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Ted_Trd;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double st;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double Astor;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double x;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double VRdc;

        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        public double VRds;
    }
}
