/*
 * Declares the managed binding for a dual COM interface that creates, reads, changes and deletes
 * loads, nodal masses and load-panel snow and wind loads. Callers hold a runtime-created wrapper
 * around the native object, and each call is forwarded to the COM server, early-bound through the
 * vtable or late-bound by DispId through IDispatch. Loads are addressed by an Index, alongside a
 * Count property. Single Add methods pass one record by reference so the server can write back
 * into it. Batch Add methods pass SafeArrays of records and receive an Indexes array, and stored
 * loads are read and replaced as byte SafeArrays.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// The Guid is the interface id used when a COM object is cast to this type, so it must match
	/// the server's interface or the cast fails. No InterfaceType attribute is given, so the
	/// default dual layout applies and the declaration order below sets the vtable slots:
	/// reordering, inserting or removing members shifts every later slot, and early-bound calls
	/// then reach the wrong native method.
	/// </summary>
	[Guid("FDADCDDA-951D-4795-B146-0EF132EED2ED")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface IAxisVMLoads
	{
		/// <summary>
		/// The get_ prefix and SpecialName mark this as an indexed property getter. No matching
		/// setter is declared here, so through this interface the value at Index can only be read.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(203)]
		int get_ElementId([In] int Index);

		/// <summary>
		/// This getter and the setter below share DispId 204, so late-bound callers reach both
		/// through one dispatch id, with the invoke kind choosing get or put. In the vtable they
		/// still take two separate slots in this order.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(204)]
		int get_LoadCaseId([In] int Index);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(204)]
		void set_LoadCaseId([In] int Index, [In] int Value);

		/// <summary>
		/// The server allocates the returned SafeArray of VT_UI1 elements, which reaches the caller
		/// as a byte array inside Array. The meaning of those bytes is set by the server and is not
		/// described by this interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(205)]
		int GetLoad([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array LoadData);

		/// <summary>
		/// SetLoad passes the byte array inward only, so the caller's Array reference is left as it
		/// was when the call returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(206)]
		int SetLoad([In] int Index, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array LoadData);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(207)]
		int Delete([In] int Index);

		/// <summary>
		/// Every Add method that takes a record as [In][Out] ref follows this pattern: the struct
		/// is marshalled to the server and copied back afterwards, so any field the server fills in
		/// is visible to the caller. The int result is whatever the server returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(208)]
		int AddNodalForce([In] [Out] ref RLoadNodalForce Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(209)]
		int AddSupportDisplacement([In] [Out] ref RLoadSupportDisplacement Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(210)]
		int AddRibConcentrated([In] [Out] ref RLoadRibConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(211)]
		int AddBeamConcentrated([In] [Out] ref RLoadBeamConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(212)]
		int AddBeamInfluence([In] [Out] ref RLoadBeamInfluence Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(213)]
		int AddRibDistributed([In] [Out] ref RLoadRibDistributed Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(214)]
		int AddBeamDistributed([In] [Out] ref RLoadBeamDistributed Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(215)]
		int AddRibThermal([In] [Out] ref RLoadRibThermal Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(216)]
		int AddSurfaceThermal([In] [Out] ref RLoadSurfaceThermal Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(217)]
		int AddDomainThermal([In] [Out] ref RLoadDomainThermal Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(218)]
		int AddBeamThermal([In] [Out] ref RLoadBeamThermal Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(219)]
		int AddBeamStress([In] [Out] ref RLoadBeamStress Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(220)]
		int AddTrussStress([In] [Out] ref RLoadTrussStress Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(221)]
		int AddBeamFault([In] [Out] ref RLoadBeamFault Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(222)]
		int AddTrussFault([In] [Out] ref RLoadTrussFault Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(223)]
		int AddTrussThermal([In] [Out] ref RLoadTrussThermal Data);

		/// <summary>
		/// The self-weight methods take only an element id and a load case id rather than a record,
		/// so they return nothing but the int result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(225)]
		int AddRibSelfWeight([In] int LineId, [In] int LoadCaseId);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(226)]
		int AddBeamSelfWeight([In] int LineId, [In] int LoadCaseId);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(227)]
		int AddTrussSelfWeight([In] int LineId, [In] int LoadCaseId);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(228)]
		int AddDomainSelfWeight([In] int DomainId, [In] int LoadCaseId);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(229)]
		int AddSurfaceSelfWeight([In] int SurfaceId, [In] int LoadCaseId);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(230)]
		int AddSurfaceDistributed([In] [Out] ref RLoadSurfaceDistributed Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(231)]
		int AddDomainConstant([In] [Out] ref RLoadDomainConstant Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(232)]
		int AddSurfaceEdge([In] [Out] ref RLoadSurfaceEdge Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(234)]
		int AddDomainConcentrated([In] [Out] ref RLoadDomainConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(235)]
		int AddSurfaceConcentrated([In] [Out] ref RLoadSurfaceConcentrated Data);

		/// <summary>
		/// ContourPoly is passed as a COM interface pointer, so the argument must be an
		/// AxisVMLines3d object the runtime can expose to the server. Data is still copied back as
		/// with the other Add methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(236)]
		int AddDomainPolyArea([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In] [Out] ref RLoadDomainPolyArea Data);

		/// <summary>
		/// The server returns an interface pointer, which the runtime wraps before handing it to
		/// the caller as an AxisVMLines3d.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(237)]
		int GetPoly([In] int Index, [MarshalAs(UnmanagedType.Interface)] out AxisVMLines3d Poly);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(238)]
		int AddDomainPolyLine([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d LoadPoly, [In] [Out] ref RLoadDomainPolyLine Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(239)]
		int AddDomainPolyAssoc([In] [Out] ref RLoadDomainPolyAssoc Data);

		/// <summary>
		/// LineIds is an inward-only SafeArray of 32-bit integers, so the caller's array reference
		/// does not change. AutoFindLines is passed as an ELongBoolean value rather than a .NET
		/// bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(240)]
		int AddSurfaceToBeam([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In] ELongBoolean AutoFindLines, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In] [Out] ref RLoadSurfaceToBeam Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(241)]
		int AddSurfaceToBeamAssoc([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array ContourLineIds, [In] ELongBoolean AutoFindLines, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In] [Out] ref RLoadSurfaceToBeamAssoc Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(242)]
		int AddDomainFluid([In] [Out] ref RLoadDomainFluid Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(243)]
		int AddSurfaceFluid([In] [Out] ref RLoadSurfaceFluid Data);

		/// <summary>
		/// GetLines receives a server-created VT_I4 SafeArray for the item at Index. SetLines sends
		/// one back inward only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(244)]
		int GetLines([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LineIds);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(245)]
		int SetLines([In] int Index, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(246)]
		int SetPoly([In] int Index, [In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d Poly);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(247)]
		int AddDomainLinear([In] [Out] ref RLoadDomainLinear Data);

		/// <summary>
		/// This method takes no arguments and returns only an int. Its effect on the model is
		/// decided entirely by the server.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(248)]
		int CreateStandardSeismicLoads();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(249)]
		int AddDynamic([In] [Out] ref RLoadDynamic Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(250)]
		int CreateStandardPushOverLoads();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(251)]
		int AddRibMemberConcentrated([In] [Out] ref RLoadRibMemberConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(252)]
		int AddBeamMemberConcentrated([In] [Out] ref RLoadBeamMemberConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(253)]
		int AddRibMemberDistributed([In] [Out] ref RLoadRibMemberDistributed Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(254)]
		int AddBeamMemberDistributed([In] [Out] ref RLoadBeamMemberDistributed Data);

		/// <summary>
		/// Unlike SetLoad, the array is passed by reference as [In][Out]. The server receives a
		/// pointer to the SafeArray pointer and may replace the array that the caller's variable
		/// refers to.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(255)]
		int SetLoad_vb([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] ref Array LoadData);

		/// <summary>
		/// The ref LineIds here, and ContourLineIds below, follow the same by-reference pattern as
		/// SetLoad_vb. After the call the caller's arrays may refer to different arrays than
		/// before.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(256)]
		int AddSurfaceToBeam_vb([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In] ELongBoolean AutoFindLines, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds, [In] [Out] ref RLoadSurfaceToBeam Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(257)]
		int AddSurfaceToBeamAssoc_vb([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array ContourLineIds, [In] ELongBoolean AutoFindLines, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds, [In] [Out] ref RLoadSurfaceToBeamAssoc Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(258)]
		int SetLines_vb([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds);

		/// <summary>
		/// VT_RECORD with a user-defined subtype marshals each element as an
		/// RLoadDomainPolyLineItem struct. The struct's layout must match the server's record, or
		/// the fields are read at the wrong offsets.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(259)]
		int GetDomainPolyLineItems([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainPolyLineItem))] out Array Items);

		/// <summary>
		/// LoadPanelIDs is passed by reference as [In][Out], so the array the caller sees after the
		/// call may differ from the one passed in. The same holds for the other load-panel methods
		/// that take ref arrays.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(260)]
		int CreateSnowLoadOnLoadPanels([In] ERoofType RoofType, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(261)]
		int DeleteSnowLoadFromAllLoadPanels();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(262)]
		int DeleteSnowLoadFromLoadPanels([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

		/// <summary>
		/// Two separate arrays come back from a single call, one per out parameter, and the server
		/// allocates both.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(263)]
		int GetLoadPanelsOfSnowLoad([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array PitchedRoofLoadPanelIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array BarrelRoofLoadPanelIDs);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(264)]
		int CreateWindLoadOnLoadPanels([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(265)]
		int DeleteWindLoadFromAllLoadPanels();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(272)]
		int DeleteWindLoadFromLoadPanels([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LoadPanelIDs);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(273)]
		int GetLoadPanelsOfWindLoad([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadPanelIDs);

		/// <summary>
		/// This method fills three out arrays for one Index. Each is allocated by the server and
		/// may be of any length.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(274)]
		int GetDomains_Surfaces_LoadPanels([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array DomainIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SurfaceIDs, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LoadPanelIDs);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(275)]
		int AddLoadPanelConcentrated([In] [Out] ref RLoadPanelConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(276)]
		int AddLoadPanelLinear([In] [Out] ref RLoadPanelLinear Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(277)]
		int AddLoadPanelPolyArea([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPoly, [In] [Out] ref RLoadPanelPolyArea Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(278)]
		int AddLoadPanelPolyLine([In] [MarshalAs(UnmanagedType.Interface)] AxisVMLines3d LoadPoly, [In] [Out] ref RLoadPanelPolyLine Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(279)]
		int ConvertDerivedSurfaceLoad([In] int Index);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(280)]
		int ConvertSelectedDerivedSurfaceLoad();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(281)]
		int CreateStandardSeismicLoads_V153([In] int GroupID);

		/// <summary>
		/// The batch Add methods send every record in one SafeArray of the declared struct type and
		/// receive an Indexes array of 32-bit integers allocated by the server. The array's
		/// elements must be of the struct type named in SafeArrayUserDefinedSubType for marshalling
		/// to succeed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(282)]
		int AddNodalForces([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadNodalForce))] Array NodalForces, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		/// <summary>
		/// The record type name RLoadLineSelfWeigth is spelled as declared elsewhere, and the
		/// attribute must name that exact type.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(283)]
		int AddLineSelfWeights([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadLineSelfWeigth))] Array LineSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(284)]
		int AddLineDistributeds([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadLineDistributed))] Array LineDistributeds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(285)]
		int AddSurfaceDistributeds([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadSurfaceDistributed))] Array SurfaceDistributeds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		/// <summary>
		/// This batch method takes RLoadDomainConstant_V154 records, not the RLoadDomainConstant
		/// type taken by AddDomainConstant. Arrays built for that method cannot be passed here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(286)]
		int AddDomainConstants([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainConstant_V154))] Array DomainConstants, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(287)]
		int AddDomainLinears([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainLinear))] Array DomainLinears, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(288)]
		int AddDomainConstant_V154([In] [Out] ref RLoadDomainConstant_V154 Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(289)]
		int AddSurfaceSelfWeights([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadSurfaceSelfWeigth))] Array SurfaceSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(290)]
		int AddDomainSelfWeights([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLoadDomainSelfWeigth))] Array DomainSelfWeigths, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);

		/// <summary>
		/// The nodal mass record is passed by value and inward only. Unlike the ref Add methods,
		/// nothing the server changes in it comes back to the caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(291)]
		int AddNodalMass([In] RNodalMass NodalMass);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(292)]
		int ModifyNodalMass([In] RNodalMass NodalMass);

		/// <summary>
		/// Nodal masses are addressed by a node number, not by the load Index used by the load
		/// methods above.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(293)]
		int DeleteNodalMass([In] int Node);

		/// <summary>
		/// Returns a server-allocated VT_I4 SafeArray. Whether it is empty when nothing is selected
		/// is decided by the server.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(294)]
		int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(295)]
		int AddDomainPolyAssoc_V161([In] [Out] ref RLoadDomainPolyAssoc_V161 Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(296)]
		int AddLoadPanelLinear_V162([In] [Out] ref RLoadPanelLinear_V162 Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(297)]
		int AddMemberConcentrated([In] [Out] ref RLoadMemberConcentrated Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(298)]
		int AddMemberDistributed([In] [Out] ref RLoadMemberDistributed Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(299)]
		int AddBeamDistributed_V27([In] [Out] ref RLoadBeamDistributed_V27 Data);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(300)]
		int AddRibDistributed_V27([In] [Out] ref RLoadRibDistributed_V27 Data);

		/// <summary>
		/// The RNodalMass struct is filled entirely by the server through the out parameter. It
		/// holds only the values the server writes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(301)]
		int GetNodalMass([In] int Node, out RNodalMass NodalMass);

		/// <summary>
		/// Two arrays are returned: node numbers as VT_I4 and RNodalMass records as VT_RECORD. The
		/// server allocates both, and this signature does not state how their lengths relate.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(302)]
		int GetAllNodalMasses([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Nodes, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RNodalMass))] out Array NodalMasses);

		/// <summary>
		/// This method has the same parameters as GetLoad but its own DispId and vtable slot, so
		/// the server may lay out the returned bytes differently. Byte arrays read through one
		/// method are not shown here to be accepted by the other's setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(303)]
		int GetLoad_V27([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] out Array LoadData);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(304)]
		int SetLoad_V27([In] int Index, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_UI1)] Array LoadData);
        /// <summary>
        /// This is a read-only property: only a getter is declared. That getter takes the vtable
        /// slot at this point in the order.
        /// </summary>
        [DispId(305)]
        int Count { get; }
        /// <summary>
        /// Returns an ELoadType value for the load at Index. It is declared after Count, so its
        /// slot follows the Count getter's.
        /// </summary>
        [DispId(306)]
        ELoadType get_LoadType([In] int Index);
	}
}
