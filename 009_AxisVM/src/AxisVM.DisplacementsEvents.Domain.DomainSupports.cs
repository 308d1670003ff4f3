/*
 * Declares the COM interop surface through which managed code calls an external AxisVM server
 * about surface domains and domain supports, and through which it receives callbacks. Calls on the
 * dual interfaces are forwarded by the runtime to the COM object behind them. Data crosses as int
 * results, structs passed by reference, and SAFEARRAYs marshaled to and from System.Array. The two
 * dispatch-only event interfaces describe callbacks the server raises. The ComVisible(false)
 * delegates copy those callback signatures so managed handlers can match them. Because everything
 * here is ComImport, the GUIDs, DispIds and, for the dual interfaces, member order must agree with
 * the server's type library.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch-only event interface: the server reaches Error through IDispatch::Invoke by DispId
    /// 0xc9. Declaration order does not matter here, but the DispId and parameter types do.
    /// </summary>
    [Guid("5D931F23-992D-4F54-ACCF-6D8A34525B78"), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDisplacementsEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xc9)]
        void Error([In] int Index, [In] int ErrCode);
    }

    /// <summary>
    /// Handler shape that matches IAxisVMDisplacementsEvents.Error parameter for parameter.
    /// ComVisible(false) keeps this delegate out of what COM sees of the assembly.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDisplacementsEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);

    /// <summary>
    /// Dual interface: early-bound calls use vtable slots in declaration order, so inserting,
    /// removing or reordering any member shifts every later slot onto a different server method.
    /// PreserveSig is not set, so a failing HRESULT surfaces as a COMException, and each int result
    /// is the method's retval.
    /// </summary>
    [Guid("77B667E6-5DBF-41B5-8797-62F576A2A26C"), ComImport, TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
    public interface IAxisVMDomain
    {
        /// <summary>
        /// The line ids go in as a SAFEARRAY of 32-bit integers, so the managed Array passed here
        /// must hold Int32 elements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd5)]
        int AddHole([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd6)]
        int Modify([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds, [In, Out] ref AxisVM.RSurfaceAttr SurfaceAttr);
        /// <summary>
        /// MeshParameters is marshaled both ways, so any values the server writes are copied back.
        /// The three out arrays are created by the server and arrive as new managed arrays, so the
        /// caller supplies nothing for them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd7)]
        int GenerateMesh([In, Out] ref AxisVM.RDomainMeshParameters MeshParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorCodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorPoints, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorLines);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd8)]
        int GetSurfaceAttr([In, Out] ref AxisVM.RSurfaceAttr Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd9)]
        int SetSurfaceAttr([In, Out] ref AxisVM.RSurfaceAttr Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xda)]
        int GetNormalVector([In, Out] ref AxisVM.RPoint3d Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdb)]
        int GetTrMatrix([In, Out] ref AxisVM.RMatrix3x3 Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(220)]
        int GetMeshParameters([In, Out] ref AxisVM.RDomainMeshParameters Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdd)]
        int SetMeshParameters([In, Out] ref AxisVM.RDomainMeshParameters Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xde)]
        int SetContourLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdf)]
        int DeleteHole([In] int HoleIndex);
        /// <summary>
        /// VT_RECORD with RSurfaceCoordinates as the user-defined subtype means each element is
        /// marshaled as that struct. Its managed layout therefore has to match the server's record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe0)]
        int GetMeshSurfacesCoordinates([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSurfaceCoordinates))] out Array SurfacesCoordinates);
        /// <summary>
        /// The get_ prefix together with SpecialName exposes this as a read accessor of an indexed
        /// property selected by HoleIndex.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xe1)]
        double get_HoleArea([In] int HoleIndex);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe8)]
        int GetInnerDomainIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DomainIds);
        /// <summary>
        /// DesignCodeParameters comes back as a byte SAFEARRAY (VT_UI1). Its contents are not
        /// interpreted anywhere in these declarations.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xea)]
        int GetReinforcementParameters([In, Out] ref AxisVM.RReinforcementParameters ReinforcementParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array DesignCodeParameters);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xeb)]
        int SetReinforcementParameters([In, Out] ref AxisVM.RReinforcementParameters ReinforcementParameters, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array DesignCodeParameters);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xed)]
        int DeleteReinforcementParameters();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xef)]
        int ModifyHole([In] int HoleIndex, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(240)]
        int SetElasticFoundation([In, Out] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf1)]
        int GetElasticFoundation([In, Out] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf3)]
        int DeleteElasticFoundation();
        /// <summary>
        /// The _vb members mirror AddHole, Modify, SetContourLines, ModifyHole and
        /// SetReinforcementParameters. The only difference is that they pass the SAFEARRAY by
        /// reference as [In, Out] instead of by value as [In].
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf8)]
        int AddHole_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf9)]
        int Modify_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds, [In, Out] ref AxisVM.RSurfaceAttr SurfaceAttr);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(250)]
        int SetContourLines_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfb)]
        int ModifyHole_vb([In] int HoleIndex, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x100)]
        int SetReinforcementParameters_vb([In, Out] ref AxisVM.RReinforcementParameters ReinforcementParameters, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array DesignCodeParameters);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x102)]
        int DeleteMesh();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x103)]
        int GetSurfaceStiffnessFactors([In, Out] ref AxisVM.RSurfaceStiffnessFactors Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(260)]
        int SetSurfaceStiffnessFactors([In, Out] ref AxisVM.RSurfaceStiffnessFactors Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x105)]
        int GetCustomStiffnessMatrix([In, Out] ref AxisVM.RMatrix3x3 a, [In, Out] ref AxisVM.RMatrix3x3 b, [In, Out] ref AxisVM.RMatrix3x3 d, [In, Out] ref AxisVM.RMatrix2x2 S);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x106)]
        int SetCustomStiffnessMatrix([In, Out] ref AxisVM.RMatrix3x3 a, [In, Out] ref AxisVM.RMatrix3x3 b, [In, Out] ref AxisVM.RMatrix3x3 d, [In, Out] ref AxisVM.RMatrix2x2 S);
        /// <summary>
        /// This get/set pair shares DispId 0x107. Dispatch tells a property get from a property put
        /// by the invoke flags, so both accessors must keep the same id, with Component acting as
        /// the index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x107)]
        double get_StiffnessReduction_V153([In] AxisVM.ESurfaceStiffnessReduction Component);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x107)]
        void set_StiffnessReduction_V153([In] AxisVM.ESurfaceStiffnessReduction Component, [In] double Value);
        /// <summary>
        /// Has the same outputs as GenerateMesh but takes RDomainMeshParameters_V171 in place of
        /// RDomainMeshParameters. The V171 get and set methods that follow use that same struct.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x108)]
        int GenerateMesh_V171([In, Out] ref AxisVM.RDomainMeshParameters_V171 MeshParameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorCodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorPoints, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ErrorLines);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x109)]
        int GetMeshParameters_V171([In, Out] ref AxisVM.RDomainMeshParameters_V171 Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10a)]
        int SetMeshParameters_V171([In, Out] ref AxisVM.RDomainMeshParameters_V171 Value);
        /// <summary>
        /// The properties come after every method, so their vtable slots follow the methods'. Each
        /// read of an array-typed property marshals the server's VT_I4 SAFEARRAY into a fresh
        /// managed Array, so repeated reads do not share one instance.
        /// </summary>
        [DispId(0x10b)]
        Array ContourLines { [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] get; }
        /// <summary>
        /// The BStr marshaling converts the server's BSTR into a managed string on each read.
        /// </summary>
        [DispId(0x10c)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(269)]
        double Weight { get; }
        [DispId(270)]
        double Area { get; }
        [DispId(271)]
        double Volume { get; }
        [DispId(272)]
        ELongBoolean ElasticFoundationExists { get; }
        [DispId(273)]
        int StoreyId { get; }
        [DispId(274)]
        ELongBoolean IsWall { get; }
        [DispId(275)]
        int UID { get; }
        [DispId(276)]
        ELongBoolean MeshExists { get; }
        [DispId(277)]
        Array MeshSurfaceIds { [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] get; }
        [DispId(278)]
        int HoleCount { get; }
        /// <summary>
        /// An indexed getter declared as a plain method with its return marshaling stated
        /// explicitly. Each call returns a new VT_I4 array for the hole selected by Index.
        /// </summary>
        [DispId(279)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]
        Array get_HoleLines([In] int Index);
        [DispId(280)]
        ELongBoolean ReinforcementParametersExists { get; }
        [DispId(281)]
        ELongBoolean IsSlab { get; }
        [DispId(282)]
        ELongBoolean IsOtherType { get; }
    }

    /// <summary>
    /// Dual interface for a single support: every Get/Set pair moves its struct by reference in
    /// both directions. The exception is SetPasternakStiffness, which takes a plain double by value
    /// while its getter fills a ref double.
    /// </summary>
    [Guid("4713CEE9-6180-4D40-AD9E-60C4C40B33C4"), ComImport, TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
    public interface IAxisVMDomainSupport
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        int GetStiffnessesXYZ([In, Out] ref AxisVM.RStiffnessesXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        int SetStiffnessesXYZ([In, Out] ref AxisVM.RStiffnessesXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        int GetNonLinearityXYZ([In, Out] ref AxisVM.RNonLinearityXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        int SetNonLinearityXYZ([In, Out] ref AxisVM.RNonLinearityXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        int GetResistancesXYZ([In, Out] ref AxisVM.RResistancesXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        int SetResistancesXYZ([In, Out] ref AxisVM.RResistancesXYZ Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(210)]
        int GetPasternakStiffness([In, Out] ref double Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd3)]
        int SetPasternakStiffness([In] double Value);
    }

    /// <summary>
    /// Dual collection interface addressed by Index. Its vtable order is fixed by this declaration,
    /// just as for IAxisVMDomain.
    /// </summary>
    [Guid("97E818E5-6566-4B65-9E4C-C87FD85398BD"), ComImport, TypeLibType((TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual))]
    public interface IAxisVMDomainSupports
    {
        /// <summary>
        /// Selected is an indexed read/write property whose get and put share DispId 0xcb, so the
        /// two ids must stay equal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb), SpecialName]
        AxisVM.ELongBoolean get_Selected([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xcb)]
        void set_Selected([In] int Index, [In] AxisVM.ELongBoolean Value);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        int DeleteSelected();
        /// <summary>
        /// Takes a DomainId plus three structs by reference. AddDomainPasternakSupport at the end
        /// of this interface inserts ShearStiffness by value between the stiffnesses and
        /// nonlinearity arguments, so its argument order differs from this method's.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcf)]
        int AddDomainElasticFoundation([In] int DomainId, [In, Out] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref AxisVM.RResistancesXYZ ResistancesXYZ);
        /// <summary>
        /// Select is passed as ELongBoolean, the same type Selected uses, not as a managed bool.
        /// </summary>
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAll([In] AxisVM.ELongBoolean Select);
        [DispId(0xd1), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        int get_DomainId([In] int Index);
        /// <summary>
        /// ItemIds is an out SAFEARRAY created by the server, so the caller passes no array in.
        /// </summary>
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd5)]
        int AddDomainPasternakSupport([In] int DomainId, [In, Out] ref AxisVM.RStiffnessesXYZ StiffnessesXYZ, [In] double ShearStiffness, [In, Out] ref AxisVM.RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref AxisVM.RResistancesXYZ ResistancesXYZ);
    }

    /// <summary>
    /// Dispatch-only callbacks with DispIds 0xc9 to 0xcb. Error here uses 0xcb, whereas Error in
    /// IAxisVMDisplacementsEvents uses 0xc9, so the ids are not interchangeable between the two
    /// event interfaces.
    /// </summary>
    [Guid("B2CD199B-6E4E-4A04-A247-3F60B596F6A7"), ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDomainSupportsEvents
    {
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        void Deleted([In] int Index);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>
    /// This delegate and the two below each copy one IAxisVMDomainSupportsEvents method exactly. A
    /// managed handler therefore needs the same parameter list as the callback it receives.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMDomainSupportsEvents_ClearedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMDomainSupportsEvents_DeletedEventHandler([In] int Index);

    [ComVisible(false)]
    public delegate void IAxisVMDomainSupportsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
