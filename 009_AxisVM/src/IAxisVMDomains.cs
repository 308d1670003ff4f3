/*
 * Declares the managed side of a COM dual interface for a collection of domains: selecting them,
 * adding them from line id arrays, meshing, deleting, and reading or writing per-domain thickness,
 * eccentricity, stiffness and slab-type parameters. No member has a body, because ComImport and
 * InternalCall send every call to the COM object behind the interface, which is identified by the
 * GUID in the attribute. Integer ids cross the boundary as SafeArrays of VT_I4. Records are passed
 * as structs by ref or out. Indexed properties appear as get_/set_ method pairs.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Because the interface is ComImport and dual, calls through a typed reference use the COM
    /// vtable, and its slots follow the declaration order here. Reordering, inserting or removing
    /// members shifts those slots and sends calls to the wrong methods. Late-bound callers go by
    /// the DispId values instead.
    /// </summary>
    [Guid("BE09708D-3EB4-4BF9-AF49-5170273598E8"), ComImport, TypeLibType((TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable))]
    public interface IAxisVMDomains
    {
        /// <summary>
        /// C# cannot declare a named property with a parameter, so the indexed COM property
        /// Selected appears as get_Selected and set_Selected, both at DispId 0xcb.
        /// StiffnessReduction at 0xe2 and StiffnessReduction_V153 at 250 use the same pairing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        ELongBoolean get_Selected([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);
        /// <summary>
        /// LineIds is an [In] SafeArray passed by value, so any change the callee makes to it does
        /// not reach the caller. SurfaceAttr is [In, Out] by ref, so whatever the callee writes
        /// into it is copied back into the caller's struct.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        int Add([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr);
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        int DeleteSelected();
        /// <summary>
        /// ErrorCodes, ErrorPoints and ErrorLines are out SafeArrays created on the COM side and
        /// returned as Int32 System.Array instances, and the caller sends nothing in for them.
        /// MeshParameters is in/out by ref, so it must hold valid values before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd0)]
        int GenerateMeshOnSelectedDomains([In, Out] ref RDomainMeshParameters MeshParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorCodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorPoints, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorLines);
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// DispId 210 is decimal for 0xd2, so it fits between GetSelectedItemIds at 0xd1 and
        /// SelectAllSlabs at 0xd3. Decimal and hex are mixed throughout: 220 is 0xdc, 230 is 0xe6,
        /// 240 is 0xf0, 250 is 0xfa and 260 is 0x104.
        /// </summary>
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAllWalls([In] ELongBoolean Select);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd3)]
        int SelectAllSlabs([In] ELongBoolean Select);
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAllOthers([In] ELongBoolean Select);
        /// <summary>
        /// Each AtStorey variant takes the same Select flag as its plain counterpart plus a
        /// StoreyId.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAllWallsAtStorey([In] ELongBoolean Select, [In] int StoreyId);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd6)]
        int SelectAllSlabsAtStorey([In] ELongBoolean Select, [In] int StoreyId);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAllOthersAtStorey([In] ELongBoolean Select, [In] int StoreyId);
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedWallIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DomainIds);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedSlabIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DomainIds);
        [DispId(0xda), MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedOtherIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DomainIds);
        /// <summary>
        /// FormatStr is marshaled as a BSTR. Like DeleteSelected, CutSelected and
        /// DeleteReinforcementParametersFromSelectedDomains, this call takes no id array, so
        /// nothing in its arguments names the domains it acts on.
        /// </summary>
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall)]
        int RenameSelectedDomains([In] int NewBase, [MarshalAs(UnmanagedType.BStr), In] string FormatStr);
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteReinforcementParametersFromSelectedDomains();
        /// <summary>
        /// Returns the same three out error arrays as GenerateMeshOnSelectedDomains, but no mesh
        /// parameter record is passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdd)]
        int GenerateMeshOnSelectedDomainsWithOriginalParams([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorCodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorPoints, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorLines);
        [DispId(0xde), MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteNameOfAllDomains();
        /// <summary>
        /// get_UID maps an Index to an int, and get_IndexOfUID at 0xe1 takes a UID and returns an
        /// int. They are separate methods with their own DispIds, not a get/set pair.
        /// </summary>
        [DispId(0xdf), MethodImpl(MethodImplOptions.InternalCall)]
        int get_UID([In] int Index);
        /// <summary>
        /// Unlike Add, this takes LineIds by ref with [In, Out]. The SafeArray is therefore
        /// marshaled back after the call, and the callee may replace the array the caller's
        /// variable refers to.
        /// </summary>
        [DispId(0xe0), MethodImpl(MethodImplOptions.InternalCall)]
        int Add_vb([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), Out] ref Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe1)]
        int get_IndexOfUID([In] int UID);
        /// <summary>
        /// This pair holds one value per index. The _V153 pair at DispId 250 adds an
        /// ESurfaceStiffnessReduction component argument, so the two are distinct COM properties.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe2)]
        double get_StiffnessReduction([In] int Index);
        [DispId(0xe2), MethodImpl(MethodImplOptions.InternalCall)]
        void set_StiffnessReduction([In] int Index, [In] double Value);
        /// <summary>
        /// The getter and the setter both pass RDomainVariableThickness by ref in both directions.
        /// The getter therefore also sends the caller's current struct in and receives the callee's
        /// version back. The eccentricity, ribbed-domain and custom-stiffness getters follow the
        /// same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe5)]
        int GetVariableThickness([In] int Index, [Out, In] ref RDomainVariableThickness DomainVariableThickness);
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        int SetVariableThickness([In] int Index, [Out, In] ref RDomainVariableThickness DomainVariableThickness);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe7)]
        int GetExcentricity([In] int Index, [Out, In] ref RDomainExcentricity DomainExcentricity);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall)]
        int SetExcentricity([In] int Index, [Out, In] ref RDomainExcentricity DomainExcentricity);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe9)]
        int CreateNewExcentricityGroup();
        /// <summary>
        /// Origin and both RRibbedDomainParameters records, one for x and one for y, are in/out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xea)]
        int GetRibbedDomainParameters([In] int Index, [In, Out] ref RPoint3d Origin, [In, Out] ref RRibbedDomainParameters x, [In, Out] ref RRibbedDomainParameters y);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xeb)]
        int SetRibbedDomainParameters([In] int Index, [In, Out] ref RPoint3d Origin, [In, Out] ref RRibbedDomainParameters x, [In, Out] ref RRibbedDomainParameters y);
        /// <summary>
        /// This form returns XLAMindex and TopLayerDirection as two separate out values.
        /// GetXLAMParameters_V161 returns a single RXLAMParams record instead. The two pairs
        /// coexist at 0xec/0xed and 0xfc/0xfd.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xec)]
        int GetXLAMParameters([In] int Index, out int XLAMindex, out EXLAMTopLayerDirection TopLayerDirection);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xed)]
        int SetXLAMParameters([In] int Index, [In] int XLAMindex, [In] EXLAMTopLayerDirection TopLayerDirection);
        [DispId(0xee), MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_IsRibbed([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xef)]
        ELongBoolean get_IsXLAM([In] int Index);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_IsExcentic([In] int Index);
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_HasVariableThickness([In] int Index);
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteMeshes([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DomainIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf3)]
        int DeleteAllMeshes();
        /// <summary>
        /// a, b and d are RMatrix3x3 records and S is an RMatrix2x2 record, and all four are copied
        /// in and back out. The setter at 0xf5 has the identical shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf4)]
        int GetCustomStiffnessMatrix([In] int Index, [Out, In] ref RMatrix3x3 a, [Out, In] ref RMatrix3x3 b, [Out, In] ref RMatrix3x3 d, [Out, In] ref RMatrix2x2 S);
        [DispId(0xf5), MethodImpl(MethodImplOptions.InternalCall)]
        int SetCustomStiffnessMatrix([In] int Index, [In, Out] ref RMatrix3x3 a, [In, Out] ref RMatrix3x3 b, [In, Out] ref RMatrix3x3 d, [In, Out] ref RMatrix2x2 S);
        [DispId(0xf6), MethodImpl(MethodImplOptions.InternalCall)]
        int CutSelected();
        /// <summary>
        /// The three input arrays are [In] SafeArrays. SurfaceAttrs is VT_RECORD with RSurfaceAttr
        /// as its user-defined element type, so the marshaler must have RSurfaceAttr's record type
        /// information to build it. DomainIds comes back as a new int SafeArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf7)]
        int BulkAdd([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIdCounts, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array BulkLineIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceAttr))] Array SurfaceAttrs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DomainIds);
        /// <summary>
        /// DomainIds goes in. LineIdCounts, BulkLineIds and SurfaceAttrs come out as separate
        /// arrays with the same element types that BulkAdd takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf8)]
        int BulkGetDomains([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DomainIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIdCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array BulkLineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceAttr))] out Array SurfaceAttrs);
        /// <summary>
        /// Takes the same four arrays, with the same marshaling, that BulkGetDomains hands back,
        /// all as [In].
        /// </summary>
        [DispId(0xf9), MethodImpl(MethodImplOptions.InternalCall)]
        int BulkSetDomains([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DomainIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIdCounts, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array BulkLineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceAttr)), In] Array SurfaceAttrs);
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall)]
        double get_StiffnessReduction_V153([In] int Index, [In] ESurfaceStiffnessReduction Component);
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall)]
        void set_StiffnessReduction_V153([In] int Index, [In] ESurfaceStiffnessReduction Component, [In] double Value);
        /// <summary>
        /// AddHollowCore, AddXLAM, AddTrapezoidal and AddCompositeRib each follow Add's shape with
        /// one extra in/out record of their own type.
        /// </summary>
        [DispId(0xfb), MethodImpl(MethodImplOptions.InternalCall)]
        int AddHollowCore([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr, [In, Out] ref RDomainHollowCore HollowCoreParams);
        /// <summary>
        /// The record is declared out, not ref, so no RXLAMParams value is sent in.
        /// SetXLAMParameters_V161 and AddXLAM take it by ref. The trapezoidal, composite-rib and
        /// hollow-core getters are also out-only.
        /// </summary>
        [DispId(0xfc), MethodImpl(MethodImplOptions.InternalCall)]
        int GetXLAMParameters_V161([In] int Index, out RXLAMParams XLAMParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfd)]
        int SetXLAMParameters_V161([In] int Index, [In, Out] ref RXLAMParams XLAMParams);
        [DispId(0xfe), MethodImpl(MethodImplOptions.InternalCall)]
        int AddXLAM([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr, [In, Out] ref RXLAMParams XLAMParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xff)]
        int GetTrapezoidalParameters([In] int Index, out RDomainTrapezoidal TrapezoidalParams);
        [DispId(0x100), MethodImpl(MethodImplOptions.InternalCall)]
        int SetTrapezoidalParameters([In] int Index, [In, Out] ref RDomainTrapezoidal TrapezoidalParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x101)]
        int AddTrapezoidal([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr, [In, Out] ref RDomainTrapezoidal TrapezoidalParams);
        [DispId(0x102), MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_IsTrapezoidal([In] int Index);
        [DispId(0x103), MethodImpl(MethodImplOptions.InternalCall)]
        int GetCompositeRibParameters([In] int Index, out RDomainCompositeRib CompositeRibParams);
        [DispId(260), MethodImpl(MethodImplOptions.InternalCall)]
        int SetCompositeRibParameters([In] int Index, [In, Out] ref RDomainCompositeRib CompositeRibParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x105)]
        int AddCompositeRib([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref RSurfaceAttr SurfaceAttr, [In, Out] ref RDomainCompositeRib CompositeRibParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x106)]
        ELongBoolean get_IsCompositeRib([In] int Index);
        /// <summary>
        /// The flag is passed by value here, while GetRibbedDomainActual at 0x10d returns it
        /// through an out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x107)]
        int SetRibbedDomainActual([In] int Index, [In] ELongBoolean Actual);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x108)]
        int GetHollowCoreParameters([In] int Index, out RDomainHollowCore HollowCoreParams);
        [DispId(0x109), MethodImpl(MethodImplOptions.InternalCall)]
        int SetHollowCoreParameters([In] int Index, [In, Out] ref RDomainHollowCore HollowCoreParams);
        [DispId(0x10a), MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_IsHollowCore([In] int Index);
        /// <summary>
        /// Takes RDomainMeshParameters_V171 in place of RDomainMeshParameters. Its error outputs
        /// match the other two mesh generation calls.
        /// </summary>
        [DispId(0x10b), MethodImpl(MethodImplOptions.InternalCall)]
        int GenerateMeshOnSelectedDomains_V171([In, Out] ref RDomainMeshParameters_V171 MeshParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorCodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorPoints, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorLines);
        /// <summary>
        /// DomainIds goes in, and a fresh UIDs SafeArray of ints comes out.
        /// </summary>
        [DispId(0x10c), MethodImpl(MethodImplOptions.InternalCall)]
        int BulkGetUIDs([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array DomainIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array UIDs);
        [DispId(0x10d), MethodImpl(MethodImplOptions.InternalCall)]
        int GetRibbedDomainActual([In] int Index, out ELongBoolean Actual);
        /// <summary>
        /// Count and SelCount are read-only properties at DispIds 270 (0x10e) and 271 (0x10f),
        /// which follow the last method at 0x10d.
        /// </summary>
        [DispId(270)]
        int Count { get; }
        /// <summary>
        /// DispId 0 makes the indexer the default member, so late-bound callers can index the
        /// object directly. The result is marshaled as an interface pointer typed AxisVMDomain.
        /// </summary>
        [DispId(0)]
        AxisVMDomain this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(271)]
        int SelCount { get; }
    }
}
