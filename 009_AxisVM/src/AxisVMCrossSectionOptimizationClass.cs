/*
 * Exposes a COM cross-section optimization object whose work is organised by group. A group is
 * created with a name, an optimization type and a SAFEARRAY of member design IDs. All the other
 * calls address the group by its integer GroupIndex. Candidate sections enter a group from the
 * model, from a catalog name, from a dialog or in bulk. Checks and parameters are read and written
 * through structs, and results come back either as one parametric result struct or as an array of
 * predefined-shape records. Every method is an extern stub forwarded to the COM object by dispatch
 * ID.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Constructing this type instantiates the COM coclass named by the Guid. Its events reach
    /// managed handlers through the listed source interface.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("AxisVM.IAxisVMCrossSectionOptimizationEvents\0\0"), Guid("21D24122-2487-43FB-A061-55A12FDC22C9")]
    public class AxisVMCrossSectionOptimizationClass : IAxisVMCrossSectionOptimization, AxisVMCrossSectionOptimization, IAxisVMCrossSectionOptimizationEvents_Event
    {
        /// <summary>
        /// SpecialName together with the get_ prefix marks this as the getter of an indexed
        /// property, read per group index.
        /// </summary>
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        public virtual extern ECrossSectionOptimizationType get_OptimizationType([In] int GroupIndex);
        /// <summary>
        /// Member design IDs are marshalled as a SAFEARRAY of 32-bit integers and passed in only.
        /// </summary>
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddGroup([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ECrossSectionOptimizationType OptimizationType, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array MemberDesignIDs);
        /// <summary>
        /// The _vb form passes the same ID array by reference in and out, so the caller's array
        /// variable may refer to what the server returns.
        /// </summary>
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddGroup_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ECrossSectionOptimizationType OptimizationType, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array MemberDesignIDs);
        /// <summary>
        /// Takes two indices: the target group and a cross-section index in the model.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCrossSectionFromModel([In] int GroupIndex, [In] int CrossSectionIndex);
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCrossSectionFromCatalog([In] int GroupIndex, [In, MarshalAs(UnmanagedType.BStr)] string CrossSectionName);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCrossSectionFromDialog([In] int GroupIndex);
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteGroupCrossSection([In] int GroupIndex, [In] int GroupCrossSectionIndex);
        /// <summary>
        /// Each of the four check flags comes back through its own out parameter as an
        /// ELongBoolean. The caller does not have to initialise them before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd2)]
        public virtual extern int GetOptimizationChecks([In] int GroupIndex, out ELongBoolean Strength, out ELongBoolean FlexuralBuckling, out ELongBoolean LateralTorsionalBuckling, out ELongBoolean WebBuckling);
        /// <summary>
        /// The parameter struct is passed by reference in and out, so the server can fill the
        /// caller's struct in place. The matching Set methods pass their structs the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd3)]
        public virtual extern int GetParametersForPredefinedShapes([In] int GroupIndex, [In, Out] ref RCSOptimizationParamsGeneral GeneralParams);
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetParametersForParametricOptimization([In] int GroupIndex, [In, Out] ref RCSParametricOptimizationParams ParametricParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd5)]
        public virtual extern int SetOptimizationChecks([In] int GroupIndex, [In] ELongBoolean Strength, [In] ELongBoolean FlexuralBuckling, [In] ELongBoolean LateralTorsionalBuckling, [In] ELongBoolean WebBuckling);
        [DispId(0xd6), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetParametersForPredefinedShapes([In] int GroupIndex, [In, Out] ref RCSOptimizationParamsGeneral GeneralParams);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetParametersForParametricOptimization([In] int GroupIndex, [In, Out] ref RCSParametricOptimizationParams ParametricParams);
        /// <summary>
        /// Three separate out SAFEARRAYs are returned: model cross-section IDs as 32-bit integers,
        /// and table names and cross-section names as BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd8)]
        public virtual extern int GetGroupCrossSections([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ModelCrossSectionIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array TableNames, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array CrossSectionNames);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetMemberDesignIDs([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array MemberDesignIDs);
        /// <summary>
        /// Passes the IDs in only. SetMemberDesignIDs_vb below passes the same kind of array by
        /// reference instead.
        /// </summary>
        [DispId(0xda), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetMemberDesignIDs([In] int GroupIndex, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array MemberDesignIDs);
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetMemberDesignIDs_vb([In] int GroupIndex, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array MemberDesignIDs);
        /// <summary>
        /// Takes a load case ID, a LoadLevel and an AnalysisType, and writes its output into the
        /// result struct passed by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe3)]
        public virtual extern int GetParametricShapeOptimizationResultsByLoadCaseId([In] int GroupIndex, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        /// <summary>
        /// Same shape as the load-case form, but the first selector argument is a load combination
        /// ID.
        /// </summary>
        [DispId(0xe4), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetParametricShapeOptimizationResultsByLoadCombinationId([In] int GroupIndex, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        /// <summary>
        /// The envelope form takes an EnvelopeUID and has no LoadLevel argument.
        /// </summary>
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeParametricShapeOptimizationResults([In] int GroupIndex, [In] int EnvelopeUID, [In] EAnalysisType AnalysisType, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        /// <summary>
        /// The critical form takes a CombinationType value in place of a case, combination or
        /// envelope identifier.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCriticalParametricShapeOptimizationResults([In] int GroupIndex, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        /// <summary>
        /// These four forms without the Get prefix take only GroupIndex and the result struct. No
        /// case, level or analysis type is passed to them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe7)]
        public virtual extern int ParametricShapeOptimizationResultsByLoadCaseId([In] int GroupIndex, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ParametricShapeOptimizationResultsByLoadCombinationId([In] int GroupIndex, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe9)]
        public virtual extern int EnvelopeParametricShapeOptimizationResults([In] int GroupIndex, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CriticalParametricShapeOptimizationResults([In] int GroupIndex, [In, Out] ref RCSOptimizationResultsParametric ParametricResults);
        /// <summary>
        /// Predefined-shape results come back as an out SAFEARRAY of VT_RECORD elements typed as
        /// RCSOptimizationResultsPredefinedShapes, so each element of the returned Array is that
        /// struct.
        /// </summary>
        [DispId(0xeb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetPredefinedShapesOptimizationResultsByLoadCaseId([In] int GroupIndex, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetPredefinedShapesOptimizationResultsByLoadCombinationId([In] int GroupIndex, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xed)]
        public virtual extern int GetEnvelopePredefinedShapesOptimizationResults([In] int GroupIndex, [In] int EnvelopeUID, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [DispId(0xee), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCriticalPredefinedShapesOptimizationResults([In] int GroupIndex, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        /// <summary>
        /// Like the parametric short forms, these four take only GroupIndex besides the out array
        /// of records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xef)]
        public virtual extern int PredefinedShapesOptimizationResultsByLoadCaseId([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int PredefinedShapesOptimizationResultsByLoadCombinationId([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf1)]
        public virtual extern int EnvelopePredefinedShapesOptimizationResults([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CriticalPredefinedShapesOptimizationResults([In] int GroupIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out Array PredefinedShapesResults);
        /// <summary>
        /// Both Replace methods take GroupIndex plus a second index. Here the second index points
        /// into the group's own cross-section list; in the next method it points into the model's
        /// cross sections.
        /// </summary>
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ReplaceCrossSectionToGroupCrossSection([In] int GroupIndex, [In] int GroupCrossSectionIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf4)]
        public virtual extern int ReplaceCrossSectionToModelCrossSection([In] int GroupIndex, [In] int ModelCrossSectionIndex);
        /// <summary>
        /// The return attribute converts the BSTR produced on the COM side into a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0xf5), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string get_GroupName([In] int GroupIndex);
        /// <summary>
        /// Shape and ShapeEx are separate per-group getters that return different enum types,
        /// ECrossSectionShape and ECrossSectionShapeEx.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xf6)]
        public virtual extern ECrossSectionShape get_GroupCrossSectionShape([In] int GroupIndex);
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteGroup([In] int GroupIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf8), SpecialName]
        public virtual extern ECrossSectionShapeEx get_GroupCrossSectionShapeEx([In] int GroupIndex);
        /// <summary>
        /// The _V171 forms pack the check flags into one RCSOptimizationChecks_V171 struct instead
        /// of four ELongBoolean outs. The getter uses out and the setter passes the struct by
        /// reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf9)]
        public virtual extern int GetOptimizationChecks_V171([In] int GroupIndex, out RCSOptimizationChecks_V171 Checks);
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetOptimizationChecks_V171([In] int GroupIndex, [In, Out] ref RCSOptimizationChecks_V171 Checks);
        /// <summary>
        /// Uses its own struct type, RCSParametricOptimizationParams_V171, which is distinct from
        /// the struct taken by GetParametersForParametricOptimization.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfb)]
        public virtual extern int GetParametersForParametricOptimization_V171([In] int GroupIndex, [In, Out] ref RCSParametricOptimizationParams_V171 ParametricParams);
        [DispId(0xfc), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetParametersForParametricOptimization_V171([In] int GroupIndex, [In, Out] ref RCSParametricOptimizationParams_V171 ParametricParams);
        /// <summary>
        /// Takes many catalog names in one call as a SAFEARRAY of BSTRs, where
        /// AddCrossSectionFromCatalog takes a single name.
        /// </summary>
        [DispId(0xfd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int BulkAddCrossSectionFromCatalog([In] int GroupIndex, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] Array CrossSectionNames);
    }
}
