/*
 * Declares the managed COM interop surface through which .NET code drives a cross-section editor,
 * receives its error notifications, and sets up and queries cross-section optimization groups in
 * an external COM server. Each ComImport interface is bound to the server's type by its GUID.
 * Calls go through the runtime callable wrapper, which marshals strings as BSTRs, arrays as
 * SAFEARRAYs and structs by reference. Since no member uses PreserveSig, a failing HRESULT becomes
 * an exception and the declared int or value comes back as the method result. Every optimization
 * member except the two AddGroup forms takes a GroupIndex first, so all group work is addressed by
 * that integer. Error notifications arrive on a separate dispatch-only events interface, whose
 * signature the delegate repeats.
 */
namespace AxisVM
{
    using System;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;
    
    /// <summary>
    /// IAxisVMCrossSectionEditor interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EC5B42C0-A643-4800-8742-EF72EBBBC678")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCrossSectionEditor {
        
        /// <summary>
        /// Passes the name as a BSTR and the polygon list as a COM interface pointer, with eight
        /// doubles by value. The user-parameter record is marshaled in both directions, so any
        /// field the server writes is copied back into the caller's variable after the call. The
        /// interface is dual and declares no explicit interface type, so member order here fixes
        /// the vtable slots. Inserting or reordering members would send early-bound calls to the
        /// wrong method, while late-bound callers reach this one through DispId 201.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        int AddCustomWithUserParams(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionProcess Process, 
                    [System.Runtime.InteropServices.InAttribute()] double b, 
                    [System.Runtime.InteropServices.InAttribute()] double h, 
                    [System.Runtime.InteropServices.InAttribute()] double tf, 
                    [System.Runtime.InteropServices.InAttribute()] double tw, 
                    [System.Runtime.InteropServices.InAttribute()] double Alpha, 
                    [System.Runtime.InteropServices.InAttribute()] double Yg, 
                    [System.Runtime.InteropServices.InAttribute()] double Zg, 
                    [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RCrossSectionUserParams CrossSectionUserParams);
        
        /// <summary>
        /// Takes the same leading arguments as the record form, but the user parameters go in as a
        /// SAFEARRAY declared as VT_R8 doubles, plus an extra int lParam. The array is in only and
        /// is not copied back, so nothing the server does to it reaches the caller's array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int AddCustomWithUserParamsAsArray(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionProcess Process, 
                    [System.Runtime.InteropServices.InAttribute()] double b, 
                    [System.Runtime.InteropServices.InAttribute()] double h, 
                    [System.Runtime.InteropServices.InAttribute()] double tf, 
                    [System.Runtime.InteropServices.InAttribute()] double tw, 
                    [System.Runtime.InteropServices.InAttribute()] double Alpha, 
                    [System.Runtime.InteropServices.InAttribute()] double Yg, 
                    [System.Runtime.InteropServices.InAttribute()] double Zg, 
                    [System.Runtime.InteropServices.InAttribute()] int lParam, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] System.Array CrossSectionUserParams);
        
        /// <summary>
        /// Takes no arguments, and its int result is the retval. DispIds are numbered per
        /// interface, so the optimization interface can also use 203 for a different member without
        /// any clash.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int Clear();
        
        /// <summary>
        /// Carries the user parameters as a SAFEARRAY declared as VT_UI1 bytes and, unlike the
        /// double-array form, has no lParam argument. It is in only, so the caller's byte array is
        /// not updated by the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int AddCustomWithUserParamsAsByteArray(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionProcess Process, 
                    [System.Runtime.InteropServices.InAttribute()] double b, 
                    [System.Runtime.InteropServices.InAttribute()] double h, 
                    [System.Runtime.InteropServices.InAttribute()] double tf, 
                    [System.Runtime.InteropServices.InAttribute()] double tw, 
                    [System.Runtime.InteropServices.InAttribute()] double Alpha, 
                    [System.Runtime.InteropServices.InAttribute()] double Yg, 
                    [System.Runtime.InteropServices.InAttribute()] double Zg, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] System.Array CrossSectionUserParams);
        
        /// <summary>
        /// Differs from AddCustomWithUserParamsAsArray only in passing the double array by
        /// reference with In and Out. After the call the marshaler builds a managed array from the
        /// SAFEARRAY the server leaves, so the caller's variable may then refer to a different
        /// array object with other contents or length.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int AddCustomWithUserParamsAsArray_vb(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionProcess Process, 
                    [System.Runtime.InteropServices.InAttribute()] double b, 
                    [System.Runtime.InteropServices.InAttribute()] double h, 
                    [System.Runtime.InteropServices.InAttribute()] double tf, 
                    [System.Runtime.InteropServices.InAttribute()] double tw, 
                    [System.Runtime.InteropServices.InAttribute()] double Alpha, 
                    [System.Runtime.InteropServices.InAttribute()] double Yg, 
                    [System.Runtime.InteropServices.InAttribute()] double Zg, 
                    [System.Runtime.InteropServices.InAttribute()] int lParam, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array CrossSectionUserParams);
        
        /// <summary>
        /// By-reference counterpart of the byte-array adder. The VT_UI1 SAFEARRAY is marshaled in
        /// and back out, so the caller's Array reference afterwards holds what the server left in
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int AddCustomWithUserParamsAsByteArray_vb(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionProcess Process, 
                    [System.Runtime.InteropServices.InAttribute()] double b, 
                    [System.Runtime.InteropServices.InAttribute()] double h, 
                    [System.Runtime.InteropServices.InAttribute()] double tf, 
                    [System.Runtime.InteropServices.InAttribute()] double tw, 
                    [System.Runtime.InteropServices.InAttribute()] double Alpha, 
                    [System.Runtime.InteropServices.InAttribute()] double Yg, 
                    [System.Runtime.InteropServices.InAttribute()] double Zg, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array CrossSectionUserParams);
    }
    
    /// <summary>
    /// IAxisVMCrossSectionEditorEvents interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F2B56D40-CBF5-407A-9A0B-0014877C5AEE")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMCrossSectionEditorEvents {
        
        /// <summary>
        /// Declared dispatch-only, so the server raises it through IDispatch with DispId 201 and
        /// two int arguments. Only the DispId and argument types have to match, not the member's
        /// position. DispId 201 here is unrelated to DispId 201 on the editor interface, because
        /// each interface has its own numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Error(
                    [System.Runtime.InteropServices.InAttribute()] int Index, 
                    [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }
    
    /// <summary>
    /// Mirrors the Error signature parameter for parameter, so a handler of this type receives
    /// Index and ErrorCode unchanged. ComVisibleAttribute(false) keeps the delegate type out of any
    /// COM type library exported from this assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMCrossSectionEditorEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    
    /// <summary>
    /// IAxisVMCrossSectionOptimization interface
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A74C0AA9-BE23-4F6F-A05A-4A708A2DC6F4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCrossSectionOptimization {
        
        /// <summary>
        /// SpecialName marks this as the get accessor of an indexed COM property; C# cannot declare
        /// a property with an argument here, so callers invoke get_OptimizationType(GroupIndex) as
        /// a plain method. AddGroup and AddGroup_vb are the only members in this interface that
        /// accept an ECrossSectionOptimizationType, and no set accessor for it is declared here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        ECrossSectionOptimizationType get_OptimizationType(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Sends the group name as a BSTR, an optimization type, and member design IDs as an
        /// in-only SAFEARRAY of VT_I4 ints. The ID list can later be read with GetMemberDesignIDs
        /// and replaced with either SetMemberDesignIDs form.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int AddGroup(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionOptimizationType OptimizationType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array MemberDesignIDs);
        
        /// <summary>
        /// Same as AddGroup except the ID array is passed by reference with In and Out. After the
        /// call the caller's Array variable holds the marshaled copy of what the server left, which
        /// may be a different object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int AddGroup_vb(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string Name, 
                    [System.Runtime.InteropServices.InAttribute()] ECrossSectionOptimizationType OptimizationType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array MemberDesignIDs);
        
        /// <summary>
        /// Takes two integer indices and no names: the group index and a model cross-section index.
        /// AddCrossSectionFromCatalog instead identifies its section by a BSTR name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int AddCrossSectionFromModel(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int CrossSectionIndex);
        
        /// <summary>
        /// Adds one catalog name per call. BulkAddCrossSectionFromCatalog takes a SAFEARRAY of such
        /// names, so a list of names costs one COM round trip instead of one per name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int AddCrossSectionFromCatalog(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)] string CrossSectionName);
        
        /// <summary>
        /// Only the group index is passed, so no cross-section identity crosses the interface in
        /// this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int AddCrossSectionFromDialog(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Takes a GroupCrossSectionIndex, the same parameter
        /// ReplaceCrossSectionToGroupCrossSection takes. This is distinct from the
        /// ModelCrossSectionIndex used by ReplaceCrossSectionToModelCrossSection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int DeleteGroupCrossSection(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int GroupCrossSectionIndex);
        
        /// <summary>
        /// Returns four flags as ELongBoolean out parameters. Because ELongBoolean is an enum and
        /// not bool, each flag is marshaled as its underlying integer with no bool conversion.
        /// SetOptimizationChecks takes the same four in the same order, while the _V171 pair
        /// carries the checks in a single record instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int GetOptimizationChecks(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()] out ELongBoolean Strength, 
                    [System.Runtime.InteropServices.OutAttribute()] out ELongBoolean FlexuralBuckling, 
                    [System.Runtime.InteropServices.OutAttribute()] out ELongBoolean LateralTorsionalBuckling, 
                    [System.Runtime.InteropServices.OutAttribute()] out ELongBoolean WebBuckling);
        
        /// <summary>
        /// Although it is a getter, it takes the RCSOptimizationParamsGeneral record by reference
        /// with In and Out. C# therefore requires the caller to assign the variable first, and its
        /// contents are sent to the server before the result is copied back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int GetParametersForPredefinedShapes(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationParamsGeneral GeneralParams);
        
        /// <summary>
        /// Uses the same in/out record pattern as the predefined-shape getter, but for the
        /// parametric record. The _V171 form uses RCSParametricOptimizationParams_V171, and the two
        /// record types cannot be swapped because each signature fixes its own struct.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int GetParametersForParametricOptimization(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSParametricOptimizationParams ParametricParams);
        
        /// <summary>
        /// Takes the four ELongBoolean flags by value in the order Strength, FlexuralBuckling,
        /// LateralTorsionalBuckling, WebBuckling, matching GetOptimizationChecks. Swapping two
        /// arguments still compiles because all four share one type, so the order has to be kept by
        /// hand.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int SetOptimizationChecks(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] ELongBoolean Strength, 
                    [System.Runtime.InteropServices.InAttribute()] ELongBoolean FlexuralBuckling, 
                    [System.Runtime.InteropServices.InAttribute()] ELongBoolean LateralTorsionalBuckling, 
                    [System.Runtime.InteropServices.InAttribute()] ELongBoolean WebBuckling);
        
        /// <summary>
        /// This setter also passes its record by reference with In and Out. After the call the
        /// caller's RCSOptimizationParamsGeneral holds whatever the server wrote back, which may
        /// differ from the values sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int SetParametersForPredefinedShapes(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationParamsGeneral GeneralParams);
        
        /// <summary>
        /// Like its predefined-shape counterpart, the parametric record round-trips. A value the
        /// server changes is visible to the caller afterwards, so read the record after the call
        /// rather than assuming it kept the values sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int SetParametersForParametricOptimization(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSParametricOptimizationParams ParametricParams);
        
        /// <summary>
        /// Three out SAFEARRAYs are created by the callee: model cross-section IDs as VT_I4 ints,
        /// and table names and cross-section names as VT_BSTR strings. Each arrives as a new
        /// managed System.Array. Because they are out parameters, whatever the caller's variables
        /// held before is discarded.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int GetGroupCrossSections(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array ModelCrossSectionIDs, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array TableNames, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array CrossSectionNames);
        
        /// <summary>
        /// Returns the group's member design IDs as a VT_I4 SAFEARRAY, marshaled into a fresh
        /// System.Array. SetMemberDesignIDs sends an array of the same element type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int GetMemberDesignIDs(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array MemberDesignIDs);
        
        /// <summary>
        /// Sends an in-only VT_I4 SAFEARRAY. The managed array is copied to the server and not
        /// copied back, so later edits to it on the managed side are not part of this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int SetMemberDesignIDs(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array MemberDesignIDs);
        
        /// <summary>
        /// By-reference form of SetMemberDesignIDs with In and Out. After the call the caller's
        /// Array variable refers to the marshaled copy of what the server left, which may be a new
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int SetMemberDesignIDs_vb(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array MemberDesignIDs);
        
        /// <summary>
        /// Selects results by group, load case id, load level and EAnalysisType, and fills an
        /// RCSOptimizationResultsParametric passed by reference with In and Out, so the record must
        /// be assigned before the call. DispIds across this interface are not consecutive, so each
        /// must be kept exactly as declared rather than derived from a member's position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        int GetParametricShapeOptimizationResultsByLoadCaseId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadCaseId, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadLevel, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Has the same shape as the load-case form, but the first selector is a load combination
        /// id. Both forms take a LoadLevel and an EAnalysisType alongside it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        int GetParametricShapeOptimizationResultsByLoadCombinationId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadCombinationId, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadLevel, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Selects by EnvelopeUID and analysis type only. Unlike the case and combination forms, it
        /// has no LoadLevel argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        int GetEnvelopeParametricShapeOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int EnvelopeUID, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Selects by ECombinationType and analysis type rather than a specific id, again with no
        /// LoadLevel. It fills the same record type as the other parametric result getters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        int GetCriticalParametricShapeOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] ECombinationType CombinationType, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Unlike the Get-prefixed load-case method, its signature carries no load case id, level
        /// or analysis type. Only the group index and the in/out record cross the interface, so any
        /// further selection can only travel inside that record or come from state the server
        /// already holds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        int ParametricShapeOptimizationResultsByLoadCaseId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Combination counterpart of the previous method, with the same two-argument signature
        /// under DispId 232. The caller distinguishes the kind of result solely by which method it
        /// calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        int ParametricShapeOptimizationResultsByLoadCombinationId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Envelope form of the two-argument parametric getters. No EnvelopeUID is passed, unlike
        /// in GetEnvelopeParametricShapeOptimizationResults.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        int EnvelopeParametricShapeOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Critical form of the two-argument parametric getters. No ECombinationType is passed,
        /// unlike in GetCriticalParametricShapeOptimizationResults.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        int CriticalParametricShapeOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationResultsParametric ParametricResults);
        
        /// <summary>
        /// Returns its results as an out SAFEARRAY of VT_RECORD elements.
        /// SafeArrayUserDefinedSubType names RCSOptimizationResultsPredefinedShapes so the
        /// marshaler can convert each record into that struct. The caller gets an array of records,
        /// not the single record the parametric getters fill. Being out, nothing has to be
        /// allocated by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        int GetPredefinedShapesOptimizationResultsByLoadCaseId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadCaseId, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadLevel, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Combination-id counterpart of the predefined-shape load-case getter. It has the same
        /// LoadLevel and EAnalysisType selectors and the same record-array output.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(236)]
        int GetPredefinedShapesOptimizationResultsByLoadCombinationId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadCombinationId, 
                    [System.Runtime.InteropServices.InAttribute()] int LoadLevel, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Envelope form, selecting by EnvelopeUID and analysis type with no LoadLevel, and
        /// returning an array of RCSOptimizationResultsPredefinedShapes records.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        int GetEnvelopePredefinedShapesOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int EnvelopeUID, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Critical form, selecting by ECombinationType and analysis type; the output is the same
        /// record array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        int GetCriticalPredefinedShapesOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] ECombinationType CombinationType, 
                    [System.Runtime.InteropServices.InAttribute()] EAnalysisType AnalysisType, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Two-argument predefined-shape getter with no load case id, level or analysis type in its
        /// signature. Unlike the two-argument parametric forms it has no in/out record, so the
        /// group index is the only value sent to the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(239)]
        int PredefinedShapesOptimizationResultsByLoadCaseId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Combination counterpart of the two-argument predefined-shape getter, again sending only
        /// the group index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(240)]
        int PredefinedShapesOptimizationResultsByLoadCombinationId(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Envelope counterpart; only GroupIndex is sent, and an array of records comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(241)]
        int EnvelopePredefinedShapesOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Critical counterpart; the four two-argument predefined-shape getters differ only in
        /// which method is called, not in their arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(242)]
        int CriticalPredefinedShapesOptimizationResults(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RCSOptimizationResultsPredefinedShapes))] out System.Array PredefinedShapesResults);
        
        /// <summary>
        /// Takes a GroupCrossSectionIndex, the same kind of index DeleteGroupCrossSection uses,
        /// whereas ReplaceCrossSectionToModelCrossSection takes a model cross-section index.
        /// Passing one where the other is expected still compiles, because both are int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(243)]
        int ReplaceCrossSectionToGroupCrossSection(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int GroupCrossSectionIndex);
        
        /// <summary>
        /// Model-index form of the replace call. The compiler cannot catch a group-list index
        /// passed here by mistake, because both parameters are plain ints.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(244)]
        int ReplaceCrossSectionToModelCrossSection(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()] int ModelCrossSectionIndex);
        
        /// <summary>
        /// Indexed property accessor called as get_GroupName(GroupIndex). The return value is
        /// marshaled from a BSTR into a managed string, as the return-attribute MarshalAs states.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(245)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.BStr)]
        string get_GroupName(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Accessor returning an ECrossSectionShape for the group. get_GroupCrossSectionShapeEx
        /// reads the separate ECrossSectionShapeEx type for the same index, and the two enum types
        /// cannot be assigned to each other without a cast.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(246)]
        ECrossSectionShape get_GroupCrossSectionShape(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Removes by group index alone; unlike DeleteGroupCrossSection, no second index is passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(247)]
        int DeleteGroup(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Accessor returning ECrossSectionShapeEx through the same SpecialName indexed-property
        /// pattern as get_GroupCrossSectionShape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(248)]
        ECrossSectionShapeEx get_GroupCrossSectionShapeEx(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex);
        
        /// <summary>
        /// Reads the checks as a single RCSOptimizationChecks_V171 record through a pure out
        /// parameter, so unlike the ref getters the caller need not initialize it. It sits beside
        /// the four-flag GetOptimizationChecks under its own DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(249)]
        int GetOptimizationChecks_V171(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.OutAttribute()] out RCSOptimizationChecks_V171 Checks);
        
        /// <summary>
        /// Passes the check record by reference with In and Out. Although this is a setter, the
        /// caller's record is overwritten with whatever the server returns, and the values do reach
        /// the server, which a plain out parameter would not allow.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        int SetOptimizationChecks_V171(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSOptimizationChecks_V171 Checks);
        
        /// <summary>
        /// In/out record getter like the non-_V171 one, but for
        /// RCSParametricOptimizationParams_V171. The caller must assign the variable before passing
        /// it with ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(251)]
        int GetParametersForParametricOptimization_V171(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSParametricOptimizationParams_V171 ParametricParams);
        
        /// <summary>
        /// Round-trips the _V171 parametric record. Check the record after the call, since any
        /// server-side change is copied back into the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(252)]
        int SetParametersForParametricOptimization_V171(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] ref RCSParametricOptimizationParams_V171 ParametricParams);
        
        /// <summary>
        /// Sends catalog names as an in-only SAFEARRAY declared as VT_BSTR, all in one call. The
        /// managed array is not copied back after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(253)]
        int BulkAddCrossSectionFromCatalog(
                    [System.Runtime.InteropServices.InAttribute()] int GroupIndex, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] System.Array CrossSectionNames);
    }
}
