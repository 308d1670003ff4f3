/*
 * Declares runtime wrappers for four COM classes of the AxisVM type library: a 2D polygon built
 * from lines, a list of such polygons, a nodal support collection, and a factory that hands out
 * line, polygon and polygon list objects. No member has a .NET body. Each is an extern
 * InternalCall stub that the runtime routes to the COM object through the interface it implements,
 * matched by the dispatch ID in its DispId attribute. Data moves between these classes as
 * interface pointers: a line from the factory can go to AddLine, a filled polygon to the list's
 * Add, and polygons into PolyRelation.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM {
	
	/// <summary>
	/// Because of ComImport and the Guid, new AxisVMPolygon2dClass() makes the runtime create the
	/// COM object with that class ID. ClassInterfaceType.None means no class interface is
	/// generated, so callers reach its members only through IAxisVMPolygon2d or AxisVMPolygon2d.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("34DDF0D6-DDEA-4323-8767-3518F5748617")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class AxisVMPolygon2dClass : IAxisVMPolygon2d, AxisVMPolygon2d {
		
		/// <summary>
		/// The line argument goes across as a COM interface pointer. The int result is passed back
		/// exactly as the native side reports it, and this wrapper adds no check on it.
		/// </summary>
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddLine([In][MarshalAs(UnmanagedType.Interface)] AxisVMLine2d Line);
		
		/// <summary>
		/// DeleteLine returns ELongBoolean rather than bool, so callers compare against that enum's
		/// members instead of testing the result as a .NET boolean.
		/// </summary>
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ELongBoolean DeleteLine([In] int Index);
		
		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual void Clear();
		
		/// <summary>
		/// Compares this polygon with another one passed as an interface pointer, hands Eps over as
		/// a tolerance argument, and reports the outcome as an EPolyRelation value.
		/// </summary>
		[DispId(207)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual EPolyRelation PolyRelation([In][MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2d Poly, [In] double Eps);
		
		/// <summary>
		/// The lines come back as a SAFEARRAY of RLine2D records, which the marshaler delivers as a
		/// plain System.Array. Cast it to RLine2D[] before indexing. The int result is separate
		/// from the array, and its meaning is set by the native side.
		/// </summary>
		[DispId(208)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int BulkGetLineData([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLine2D))] out Array LineData);
		/// <summary>
		/// Only a getter is declared, so the line count cannot be assigned from .NET code.
		/// </summary>
		[DispId(209)]
		public extern virtual int LineCount { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// This is a method rather than an indexed property, so C# code calls get_Line(i). The
		/// returned line is a COM interface pointer wrapped by the runtime.
		/// </summary>
		[DispId(210)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMLine2d get_Line([In] int Index);
	}
}

namespace AxisVM {
	
	/// <summary>
	/// Wraps the polygon list coclass the same way as the polygon class above: it is created by
	/// class ID and reached only through its interfaces.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("AFF8FB96-571A-496C-89C6-809D22A00CAD")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class AxisVMPolygon2dListClass : IAxisVMPolygon2dList, AxisVMPolygon2dList {
		
		/// <summary>
		/// Accepts a polygon as an interface pointer, so a polygon made by NewPolygon2d and filled
		/// through AddLine can be stored here.
		/// </summary>
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int Add([In][MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2d Polygon);
		
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ELongBoolean Delete([In] int Index);
		
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual void Clear();
		[DispId(206)]
		public extern virtual int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
		/// <summary>
		/// Dispatch ID 0 is the COM default member, so list[i] maps to this indexer for C# callers
		/// and for late-bound callers alike. It has only a getter, so slots cannot be replaced
		/// through it.
		/// </summary>
		[DispId(0)]
		public extern virtual AxisVMPolygon2d this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
	}
}

namespace AxisVM {
	
	/// <summary>
	/// ComSourceInterfaces names IAxisVMNodesSupportsEvents as the event source, written as a
	/// null-separated list of interface names. Implementing IAxisVMNodesSupportsEvents_Event lets
	/// .NET handlers subscribe to those events.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("2FEF9220-BAA6-48A5-89A9-7B541212CAFA")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("AxisVM.IAxisVMNodesSupportsEvents\0\0")]
	[ComImport]
	public class AxisVMNodesSupportsClass : IAxisVMNodesSupports, AxisVMNodesSupports, IAxisVMNodesSupportsEvents_Event {
		
		/// <summary>
		/// Most accessors in this class take an Index into the collection and return one attribute
		/// of that support. They are plain methods, so C# has no indexer syntax for them.
		/// </summary>
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_DomainId2([In] int Index);
		
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ELongBoolean get_HasStiffnessCalcParams([In] int Index);
		
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ELongBoolean get_HasFooting([In] int Index);
		
		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual EPadFootingType get_FootingType([In] int Index);
		
		/// <summary>
		/// Unlike its neighbours, this takes a UID instead of an index and returns an int. get_UID
		/// below takes an Index and returns an int UID.
		/// </summary>
		[DispId(207)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_IndexOfUID([In] int UID);
		
		[DispId(208)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_LineId([In] int Index);
		
		/// <summary>
		/// The BSTR result is converted to a managed string by the marshaler.
		/// </summary>
		[DispId(209)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public extern virtual string get_Name([In] int Index);
		
		[DispId(210)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_NodeId([In] int Index);
		
		[DispId(211)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_ReferenceId([In] int Index);
		
		/// <summary>
		/// The getter and setter share dispatch ID 213, as COM property accessors do, so on the COM
		/// side they form one indexed Selected property.
		/// </summary>
		[DispId(213)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ELongBoolean get_Selected([In] int Index);
		
		[DispId(213)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual void set_Selected([In] int Index, [In] ELongBoolean Value);
		
		[DispId(214)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual ENodalSupportType get_SupportType([In] int Index);
		
		[DispId(215)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_SurfaceId1([In] int Index);
		
		[DispId(216)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_SurfaceId2([In] int Index);
		
		[DispId(217)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_UID([In] int Index);
		
		/// <summary>
		/// Struct parameters marked [In][Out] ref are copied to the native side and copied back
		/// after the call. The caller's struct must therefore be initialized first, and its fields
		/// may be updated afterwards. The int return value is separate from that data.
		/// </summary>
		[DispId(218)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetStiffnesses([In] int Index, [In][Out] ref RStiffnesses Stiffness);
		
		[DispId(219)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetNonLinearity([In] int Index, [In][Out] ref RNonLinearity NonLinearity);
		
		[DispId(220)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetResistances([In] int Index, [In][Out] ref RResistances Resistances);
		
		[DispId(221)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetStiffnessCalcParams([In] int Index, [In][Out] ref RNodalSupportStiffParams StiffnessParams);
		
		/// <summary>
		/// The setter also takes its struct by ref with [In][Out], so the caller's copy can be
		/// written back after the call.
		/// </summary>
		[DispId(222)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int SetStiffnessCalcParams([In] int Index, [In][Out] ref RNodalSupportStiffParams StiffnessParams);
		
		/// <summary>
		/// These older Add methods pass stiffness, non-linearity and resistance as three separate
		/// structs. The _V153 methods below pass a single RNodalSupportSpringParams instead.
		/// </summary>
		[DispId(223)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalGlobal([In][Out] ref RStiffnesses Stiffness, [In][Out] ref RNonLinearity NonLinearity, [In][Out] ref RResistances Resistances, [In] int NodeId);
		
		[DispId(224)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalMemberRelative([In][Out] ref RStiffnesses Stiffness, [In][Out] ref RNonLinearity NonLinearity, [In][Out] ref RResistances Resistances, [In] int NodeId, [In] int MemberID);
		
		/// <summary>
		/// Takes a node, a member and two domain IDs. The _V153 variant below adds two surface IDs
		/// before the domain IDs.
		/// </summary>
		[DispId(225)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalDomainRelative([In][Out] ref RStiffnesses Stiffness, [In][Out] ref RNonLinearity NonLinearity, [In][Out] ref RResistances Resistances, [In] int NodeId, [In] int MemberID, [In] int DomainId1, [In] int DomainId2);
		
		[DispId(226)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalReferenceRelative([In][Out] ref RStiffnesses Stiffness, [In][Out] ref RNonLinearity NonLinearity, [In][Out] ref RResistances Resistances, [In] int NodeId, [In] int MemberID, [In] int ReferenceId);
		
		[DispId(227)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int Delete([In] int Index);
		
		[DispId(228)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int DeleteSelected();
		
		[DispId(229)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetTrMatrix([In] int Index, [In][Out] ref RMatrix3x3 TrMatrix);
		
		/// <summary>
		/// The IDs come back as a SAFEARRAY of 32-bit integers, delivered as System.Array. Cast it
		/// to int[] to read the values.
		/// </summary>
		[DispId(230)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);
		
		/// <summary>
		/// NewBase is passed as an int and FormatStr as a BSTR, and both go unchanged to the native
		/// side.
		/// </summary>
		[DispId(231)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int RenameSelected([In] int NewBase, [In][MarshalAs(UnmanagedType.BStr)] string FormatStr);
		
		[DispId(232)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetNodalSupportID([In] int Index);
		
		[DispId(233)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int SelectAll([In] ELongBoolean Select);
		
		[DispId(234)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int SetStiffnesses([In] int Index, [In][Out] ref RStiffnesses Stiffness);
		
		[DispId(235)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int SetNonLinearity([In] int Index, [In][Out] ref RNonLinearity NonLinearity);
		
		[DispId(236)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int SetResistances([In] int Index, [In][Out] ref RResistances Resistances);
		
		[DispId(237)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetFootingParams([In] int Index, [In][Out] ref RPadFootingParams FootingParams);
		
		[DispId(239)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int GetFootingParams_V153([In] int Index, [In][Out] ref RPadFootingParams_V153 FootingParams);
		
		[DispId(240)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalGlobal_V153([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);
		
		[DispId(241)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalMemberRelative_V153([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int MemberID);
		
		[DispId(242)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalDomainRelative_V153([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int MemberID, [In] int SurfaceId1, [In] int SurfaceId2, [In] int DomainId1, [In] int DomainId2);
		
		[DispId(243)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalReference_V153([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceId);
		
		/// <summary>
		/// Takes two reference indexes, which match the get_ReferenceIdx and get_ReferenceIdz
		/// accessors at the end of this class.
		/// </summary>
		[DispId(244)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddNodalLocal_V153([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId, [In] int ReferenceIdx, [In] int ReferenceIdz);
		
		/// <summary>
		/// The SpringParams getter and setter share dispatch ID 245. The setter takes the struct by
		/// value, so, unlike the ref methods, nothing is copied back to the caller.
		/// </summary>
		[DispId(245)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual RNodalSupportSpringParams get_SpringParams([In] int Index);
		
		[DispId(245)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual void set_SpringParams([In] int Index, [In] RNodalSupportSpringParams Value);
		
		[DispId(246)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int AddIsolator([In][Out] ref RNodalSupportSpringParams NodalSupportSpringParams, [In] int NodeId);
		
		/// <summary>
		/// NodalSupports must be an Array of RBulkNodalSupportSpringParams elements, sent as a
		/// SAFEARRAY of records. Indexes comes back as a SAFEARRAY of 32-bit integers in a
		/// System.Array, to be cast to int[].
		/// </summary>
		[DispId(247)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int BulkAdd([In][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RBulkNodalSupportSpringParams))] Array NodalSupports, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array Indexes);
		
		[DispId(248)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_MemberID([In] int Index);
		
		[DispId(249)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_ReferenceIdx([In] int Index);
		
		[DispId(250)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public extern virtual int get_ReferenceIdz([In] int Index);
	}
}

namespace AxisVM {
	
	/// <summary>
	/// Wraps the factory coclass. Its methods take no arguments and return interface pointers to
	/// line, polygon, polygon list, 3D line and moving load objects.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("FF291CB0-5AEF-40A8-A6A3-5A140C81EE4C")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class AxisVMObjectCreatorClass : IAxisVMObjectCreator, AxisVMObjectCreator {
		
		/// <summary>
		/// The returned line is wrapped by the runtime and can be passed to AddLine on a polygon.
		/// </summary>
		[DispId(201)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMLine2d NewLine2d();
		
		/// <summary>
		/// The polygon returned here is what the list's Add and PolyRelation accept.
		/// </summary>
		[DispId(202)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMPolygon2d NewPolygon2d();
		
		[DispId(203)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMPolygon2dList NewPolygon2dList();
		
		[DispId(204)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMLines3d NewLines3d();
		
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMMovingLoadOnBeam NewMovingLoadOnBeam();
		
		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public extern virtual AxisVMMovingLoadOnDomain NewMovingLoadOnDomain();
	}
}
