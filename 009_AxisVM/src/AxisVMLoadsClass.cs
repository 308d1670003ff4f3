/*
 * Declares a COM-imported class that .NET code uses to read, create, edit and delete load records
 * held by an external COM server. No member has a managed body: each extern InternalCall member is
 * forwarded by the runtime wrapper to the server. Add* methods take one of three inputs: a record
 * struct by reference, an AxisVMLines3d interface for a polyline, or a SAFEARRAY of records for
 * bulk creation. Existing loads are reached by an int Index through getters, setters,
 * GetLoad/SetLoad, Delete and similar calls. A failing HRESULT surfaces as a COMException, while
 * the returned int is the method's own result value produced by the server.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{

/// <summary>
/// Calling new AxisVMLoadsClass() asks COM to create the object registered under this Guid, so it
/// works only where that server is registered. ClassInterfaceType.None means no class interface is
/// generated; members are reached through the implemented interfaces. ComSourceInterfaces names the
/// outgoing event interface, and attaching a handler through IAxisVMLoadsEvents_Event subscribes
/// the wrapper to the server's events.
/// </summary>
[ComImport]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[Guid("4282CDF5-28A9-40CA-BC14-F40B88F30197")]
[ClassInterface(ClassInterfaceType.None)]
[ComSourceInterfaces("AxisVM.IAxisVMLoadsEvents\0\0")]
public class AxisVMLoadsClass : IAxisVMLoads, AxisVMLoads, IAxisVMLoadsEvents_Event
{
	/// <summary>
	/// DispId is the IDispatch member id used by late-bound callers. ElementId is looked up per
	/// Index on the server; nothing on the managed side checks the index range.
	/// </summary>
	[DispId(203)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int get_ElementId([In] int Index);

	[DispId(204)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int get_LoadCaseId([In] int Index);

	/// <summary>
	/// Shares DispId 204 with get_LoadCaseId because the two are the get and put halves of one
	/// indexed property, so reassigning a load's case goes through this setter.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(204)]
	public virtual extern void set_LoadCaseId([In] int Index, [In] int Value);

	/// <summary>
	/// The load's data comes back as a SAFEARRAY of bytes (VT_UI1), exposed as a System.Array of
	/// byte; no managed type here describes the layout of those bytes.
	/// </summary>
	[DispId(205)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLoad([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array LoadData);

	/// <summary>
	/// LoadData is [In] only: the array goes to the server and nothing is copied back into it,
	/// unlike SetLoad_vb.
	/// </summary>
	[DispId(206)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetLoad([In] int Index, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array LoadData);

	/// <summary>
	/// Removes the load at Index on the server; the int result comes from the server, and a failure
	/// HRESULT raises an exception instead.
	/// </summary>
	[DispId(207)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int Delete([In] int Index);

	/// <summary>
	/// A struct passed by ref is marshaled both ways, so the server may write into Data as well as
	/// read it; the same applies to every Add* method taking a ref record.
	/// </summary>
	[DispId(208)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddNodalForce(ref RLoadNodalForce Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(209)]
	public virtual extern int AddSupportDisplacement(ref RLoadSupportDisplacement Data);

	[DispId(210)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddRibConcentrated(ref RLoadRibConcentrated Data);

	[DispId(211)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamConcentrated(ref RLoadBeamConcentrated Data);

	[DispId(212)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamInfluence(ref RLoadBeamInfluence Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(213)]
	public virtual extern int AddRibDistributed(ref RLoadRibDistributed Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(214)]
	public virtual extern int AddBeamDistributed(ref RLoadBeamDistributed Data);

	[DispId(215)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddRibThermal(ref RLoadRibThermal Data);

	[DispId(216)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceThermal(ref RLoadSurfaceThermal Data);

	[DispId(217)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainThermal(ref RLoadDomainThermal Data);

	[DispId(218)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamThermal(ref RLoadBeamThermal Data);

	[DispId(219)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamStress(ref RLoadBeamStress Data);

	[DispId(220)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddTrussStress(ref RLoadTrussStress Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(221)]
	public virtual extern int AddBeamFault(ref RLoadBeamFault Data);

	[DispId(222)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddTrussFault(ref RLoadTrussFault Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(223)]
	public virtual extern int AddTrussThermal(ref RLoadTrussThermal Data);

	/// <summary>
	/// Self-weight loads take no record: only the line id and load case id are passed, by value.
	/// </summary>
	[DispId(225)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddRibSelfWeight([In] int LineId, [In] int LoadCaseId);

	[DispId(226)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamSelfWeight([In] int LineId, [In] int LoadCaseId);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(227)]
	public virtual extern int AddTrussSelfWeight([In] int LineId, [In] int LoadCaseId);

	[DispId(228)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainSelfWeight([In] int DomainId, [In] int LoadCaseId);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(229)]
	public virtual extern int AddSurfaceSelfWeight([In] int SurfaceId, [In] int LoadCaseId);

	[DispId(230)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceDistributed(ref RLoadSurfaceDistributed Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(231)]
	public virtual extern int AddDomainConstant(ref RLoadDomainConstant Data);

	[DispId(232)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceEdge(ref RLoadSurfaceEdge Data);

	[DispId(234)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainConcentrated(ref RLoadDomainConcentrated Data);

	[DispId(235)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceConcentrated(ref RLoadSurfaceConcentrated Data);

	/// <summary>
	/// ContourPoly crosses as a COM interface pointer (UnmanagedType.Interface), so it must be an
	/// object that exposes AxisVMLines3d to COM, not a plain managed collection of points.
	/// </summary>
	[DispId(236)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainPolyArea([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, ref RLoadDomainPolyArea Data);

	/// <summary>
	/// Returns the polyline of the load at Index wrapped as an AxisVMLines3d; SetPoly is the
	/// matching write.
	/// </summary>
	[DispId(237)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetPoly([In] int Index, [MarshalAs(UnmanagedType.Interface)] out AxisVMLines3d Poly);

	[DispId(238)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainPolyLine([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d LoadPoly, ref RLoadDomainPolyLine Data);

	[DispId(239)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainPolyAssoc(ref RLoadDomainPolyAssoc Data);

	/// <summary>
	/// AutoFindLines is the ELongBoolean enum rather than a .NET bool, and LineIds must be an int
	/// array (VT_I4), passed [In] only.
	/// </summary>
	[DispId(240)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceToBeam([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In]ELongBoolean AutoFindLines, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, ref RLoadSurfaceToBeam Data);

	/// <summary>
	/// Same shape as AddSurfaceToBeam, except the contour is given as an int array of line ids in
	/// ContourLineIds instead of an AxisVMLines3d object.
	/// </summary>
	[DispId(241)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceToBeamAssoc([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array ContourLineIds, [In]ELongBoolean AutoFindLines, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, ref RLoadSurfaceToBeamAssoc Data);

	[DispId(242)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainFluid(ref RLoadDomainFluid Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(243)]
	public virtual extern int AddSurfaceFluid(ref RLoadSurfaceFluid Data);

	/// <summary>
	/// GetLines returns the line ids of the load at Index as an int array; SetLines replaces them
	/// from an [In] int array.
	/// </summary>
	[DispId(244)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLines([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LineIds);

	[DispId(245)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetLines([In] int Index, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds);

	[DispId(246)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetPoly([In] int Index, [In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d Poly);

	[DispId(247)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainLinear(ref RLoadDomainLinear Data);

	/// <summary>
	/// Takes no arguments, so what it builds depends only on the server's current model;
	/// CreateStandardSeismicLoads_V153 is the form that also takes a GroupID.
	/// </summary>
	[DispId(248)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int CreateStandardSeismicLoads();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(249)]
	public virtual extern int AddDynamic(ref RLoadDynamic Data);

	[DispId(250)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int CreateStandardPushOverLoads();

	[DispId(251)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddRibMemberConcentrated(ref RLoadRibMemberConcentrated Data);

	[DispId(252)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamMemberConcentrated(ref RLoadBeamMemberConcentrated Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(253)]
	public virtual extern int AddRibMemberDistributed(ref RLoadRibMemberDistributed Data);

	[DispId(254)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddBeamMemberDistributed(ref RLoadBeamMemberDistributed Data);

	/// <summary>
	/// Differs from SetLoad only in passing the byte array by reference with [In][Out]: the
	/// marshaler copies the array back, so the caller's variable may hold a different array after
	/// the call.
	/// </summary>
	[DispId(255)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetLoad_vb([In] int Index, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array LoadData);

	/// <summary>
	/// By-reference form of AddSurfaceToBeam for LineIds; whatever the server leaves in that array
	/// replaces the caller's array on return.
	/// </summary>
	[DispId(256)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceToBeam_vb([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In] ELongBoolean AutoFindLines, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds, ref RLoadSurfaceToBeam Data);

	[DispId(257)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceToBeamAssoc_vb([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array ContourLineIds, [In] ELongBoolean AutoFindLines, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds, ref RLoadSurfaceToBeamAssoc Data);

	/// <summary>
	/// A ref parameter without explicit [In]/[Out] still marshals both ways, because by-ref
	/// parameters default to in/out.
	/// </summary>
	[DispId(258)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetLines_vb([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds);

	/// <summary>
	/// Items is a SAFEARRAY of records (VT_RECORD) typed as RLoadDomainPolyLineItem, so the
	/// returned Array holds those structs and its elements must be cast to that type.
	/// </summary>
	[DispId(259)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetDomainPolyLineItems([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainPolyLineItem))] out Array Items);

	/// <summary>
	/// LoadPanelIDs is in/out, so after the call the array held by the caller may differ from the
	/// one passed in; it must be an int array.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(260)]
	public virtual extern int CreateSnowLoadOnLoadPanels([In] ERoofType RoofType, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(261)]
	public virtual extern int DeleteSnowLoadFromAllLoadPanels();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(262)]
	public virtual extern int DeleteSnowLoadFromLoadPanels([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

	/// <summary>
	/// Two int arrays are returned by one call, one per out parameter.
	/// </summary>
	[DispId(263)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLoadPanelsOfSnowLoad([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array PitchedRoofLoadPanelIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array BarrelRoofLoadPanelIDs);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(264)]
	public virtual extern int CreateWindLoadOnLoadPanels([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

	[DispId(265)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int DeleteWindLoadFromAllLoadPanels();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(272)]
	public virtual extern int DeleteWindLoadFromLoadPanels([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

	[DispId(273)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetLoadPanelsOfWindLoad([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadPanelIDs);

	/// <summary>
	/// Fills three out int arrays at once for the load at Index: domain ids, surface ids and load
	/// panel ids.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(274)]
	public virtual extern int GetDomains_Surfaces_LoadPanels([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array DomainIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SurfaceIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadPanelIDs);

	[DispId(275)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddLoadPanelConcentrated(ref RLoadPanelConcentrated Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(276)]
	public virtual extern int AddLoadPanelLinear(ref RLoadPanelLinear Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(277)]
	public virtual extern int AddLoadPanelPolyArea([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, ref RLoadPanelPolyArea Data);

	[DispId(278)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddLoadPanelPolyLine([In][MarshalAs(UnmanagedType.Interface)] AxisVMLines3d LoadPoly, ref RLoadPanelPolyLine Data);

	/// <summary>
	/// Acts on one load chosen by Index, while ConvertSelectedDerivedSurfaceLoad below takes no
	/// argument and works on the server's current selection.
	/// </summary>
	[DispId(279)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int ConvertDerivedSurfaceLoad([In] int Index);

	[DispId(280)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int ConvertSelectedDerivedSurfaceLoad();

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(281)]
	public virtual extern int CreateStandardSeismicLoads_V153([In] int GroupID);

	/// <summary>
	/// Bulk form of AddNodalForce. NodalForces must hold RLoadNodalForce structs, matching
	/// SafeArrayUserDefinedSubType, and the server returns an int array in Indexes. The other
	/// plural Add* methods below follow the same pattern, each with its own record type.
	/// </summary>
	[DispId(282)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddNodalForces([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadNodalForce))] Array NodalForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	/// <summary>
	/// The element type is spelled RLoadLineSelfWeigth, and the array elements must be exactly that
	/// struct.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(283)]
	public virtual extern int AddLineSelfWeights([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadLineSelfWeigth))] Array LineSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	[DispId(284)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddLineDistributeds([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadLineDistributed))] Array LineDistributeds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(285)]
	public virtual extern int AddSurfaceDistributeds([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadSurfaceDistributed))] Array SurfaceDistributeds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	/// <summary>
	/// The element type here is RLoadDomainConstant_V154, not the RLoadDomainConstant taken by
	/// AddDomainConstant; the single-item form with this record is AddDomainConstant_V154.
	/// </summary>
	[DispId(286)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainConstants([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainConstant_V154))] Array DomainConstants, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	[DispId(287)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainLinears([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainLinear))] Array DomainLinears, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	[DispId(288)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainConstant_V154(ref RLoadDomainConstant_V154 Data);

	[DispId(289)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddSurfaceSelfWeights([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadSurfaceSelfWeigth))] Array SurfaceSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(290)]
	public virtual extern int AddDomainSelfWeights([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainSelfWeigth))] Array DomainSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

	/// <summary>
	/// RNodalMass is passed by value with [In], so unlike the ref-based Add* methods the server
	/// cannot write back into the caller's struct; ModifyNodalMass uses the same form.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(291)]
	public virtual extern int AddNodalMass([In] RNodalMass NodalMass);

	[DispId(292)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int ModifyNodalMass([In] RNodalMass NodalMass);

	/// <summary>
	/// Nodal masses are keyed by Node rather than by a load Index, here and in GetNodalMass.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(293)]
	public virtual extern int DeleteNodalMass([In] int Node);

	/// <summary>
	/// Reads ids from the server's current selection, so the result depends on state set outside
	/// this call.
	/// </summary>
	[DispId(294)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);

	[DispId(295)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddDomainPolyAssoc_V161(ref RLoadDomainPolyAssoc_V161 Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(296)]
	public virtual extern int AddLoadPanelLinear_V162(ref RLoadPanelLinear_V162 Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(297)]
	public virtual extern int AddMemberConcentrated(ref RLoadMemberConcentrated Data);

	[DispId(298)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int AddMemberDistributed(ref RLoadMemberDistributed Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(299)]
	public virtual extern int AddBeamDistributed_V27(ref RLoadBeamDistributed_V27 Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(300)]
	public virtual extern int AddRibDistributed_V27(ref RLoadRibDistributed_V27 Data);

	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(301)]
	public virtual extern int GetNodalMass([In] int Node, out RNodalMass NodalMass);

	/// <summary>
	/// Returns two arrays in one call: Nodes as ints and NodalMasses as RNodalMass records.
	/// </summary>
	[DispId(302)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int GetAllNodalMasses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Nodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RNodalMass))] out Array NodalMasses);

	/// <summary>
	/// Byte-array read like GetLoad under its own DispId 303; SetLoad_V27 is the matching write.
	/// </summary>
	[MethodImpl(MethodImplOptions.InternalCall)]
	[DispId(303)]
	public virtual extern int GetLoad_V27([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array LoadData);

	[DispId(304)]
	[MethodImpl(MethodImplOptions.InternalCall)]
	public virtual extern int SetLoad_V27([In] int Index, [In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array LoadData);
        /// <summary>
        /// Count is a read-only property with only a runtime-implemented getter, so callers read it
        /// as Count rather than calling a get_ method.
        /// </summary>
        [DispId(305)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Returns the kind of the load at Index as the ELoadType enum.
        /// </summary>
        [DispId(306)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELoadType get_LoadType([In] int Index);
}
}
