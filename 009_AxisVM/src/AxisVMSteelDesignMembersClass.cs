/*
 * Gives .NET code access to a natively created steel design member collection by forwarding every
 * call, through extern InternalCall methods tagged with DispIds, to the COM object behind the
 * class. Members are added from a parameter block plus an int SafeArray of line ids, then read,
 * changed or removed by an integer Index, while the selection methods act on the set as a whole.
 * Parameters travel either as byte SafeArrays or as typed records. Each design parameter record
 * type has its own Add, Get and Set methods, and most also have a BulkAdd.
 */
namespace AxisVM
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	/// <summary>
	/// Because of ClassInterfaceType.None, no class interface is generated and COM sees only the
	/// interfaces listed below. FCanCreate lets the runtime create the native object under this
	/// GUID when the class is instantiated. ComSourceInterfaces wires up the events interface, so
	/// handlers attached through the _Event interface receive callbacks from the native side.
	/// </summary>
	[ComImport()]
	[GuidAttribute("75C55683-9D19-404F-9FE8-2E2B70E1B8DF")]
	[ComSourceInterfaces(typeof(AxisVM.IAxisVMSteelDesignMembersEvents))]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class AxisVMSteelDesignMembersClass : AxisVM.IAxisVMSteelDesignMembers, AxisVM.AxisVMSteelDesignMembers, IAxisVMSteelDesignMembersEvents_Event
	{
		/// <summary>
		/// Both arrays are In-only and passed by value, so anything the native side writes into
		/// them is not copied back. The design parameters arrive as raw bytes (VT_UI1) and the line
		/// ids as 32-bit ints (VT_I4).
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(201)]
		public virtual extern int Add([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] System.Array DesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		/// <summary>
		/// The out array is allocated and filled by the callee, so the caller passes no buffer and
		/// receives a new array.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(203)]
		public virtual extern int GetDesignParameters([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out System.Array DesignParameters);
		
		/// <summary>
		/// The byte block for the member at Index goes in In-only, so the caller's array is left
		/// unchanged by the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(204)]
		public virtual extern int SetDesignParameters([In()] int Index, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] System.Array DesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(205)]
		public virtual extern int Delete([In()] int Index);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(206)]
		public virtual extern int Clear();
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(209)]
		public virtual extern int DeleteSelected();
		
		/// <summary>
		/// ELongBoolean is passed as its enum integer value rather than being marshalled as a Win32
		/// BOOL or a VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(210)]
		public virtual extern int SelectAll([In()] ELongBoolean Select);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(211)]
		public virtual extern int GetLineIds([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LineIds);
		
		/// <summary>
		/// This getter returns the double directly, so unlike most methods here it yields no int
		/// result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(212)]
		public virtual extern double get_Length([In()] int Index);
		
		/// <summary>
		/// The callee allocates the int array of selected ids, and the caller's variable is
		/// overwritten.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(213)]
		public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array ItemIds);
		
		/// <summary>
		/// The record is passed by ref with In and Out, so the native side gets a copy of the
		/// caller's struct and any fields it writes are copied back after the call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(214)]
		public virtual extern int Add2([In(), Out()] ref RSteelDesignParameters SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		/// <summary>
		/// Index selects the member, and the same In/Out record carries the values out to the
		/// caller.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(215)]
		public virtual extern int GetDesignParameters2([In()] int Index, [In(), Out()] ref RSteelDesignParameters SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(216)]
		public virtual extern int SetDesignParameters2([In()] int Index, [In(), Out()] ref RSteelDesignParameters SteelDesignParameters);
		
		/// <summary>
		/// Add_vb takes the same data as Add, but passes both arrays by ref In/Out, so the callee
		/// may replace either array and the caller then sees the replacement.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(217)]
		public virtual extern int Add_vb([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array DesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
		
		/// <summary>
		/// Add2_vb passes the same record as Add2, but its line id array is passed by ref In/Out
		/// instead of In-only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(218)]
		public virtual extern int Add2_vb([In(), Out()] ref RSteelDesignParameters SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
		
		/// <summary>
		/// Add3 uses the same marshalling as Add_vb, and its byte array is named
		/// SteelDesignParameters.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(219)]
		public virtual extern int Add3([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
		
		/// <summary>
		/// As with GetDesignParameters, the callee allocates the returned byte array.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(220)]
		public virtual extern int GetDesignParameters3([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out System.Array SteelDesignParameters);
		
		/// <summary>
		/// Here the byte array is passed by ref In/Out, unlike SetDesignParameters, where it is
		/// In-only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(221)]
		public virtual extern int SetDesignParameters3([In()] int Index, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref System.Array SteelDesignParameters);
		
		/// <summary>
		/// The array is a VT_RECORD SafeArray whose elements must be RSteelLTBSupport structs, and
		/// the native side allocates it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(222)]
		public virtual extern int GetLateralSupports([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelLTBSupport))] out System.Array LateralSupports);
		
		/// <summary>
		/// The caller builds the RSteelLTBSupport array, and because it is passed by ref In/Out the
		/// callee may hand back a different array.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(223)]
		public virtual extern int SetLateralSupports([In()] int Index, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelLTBSupport))] ref System.Array LateralSupports);
		
		/// <summary>
		/// get_CrossSetionID and set_CrossSetionID share DispId 224 because they form one indexed
		/// property, and IDispatch tells the getter from the setter by invocation kind rather than
		/// by id.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(224)]
		public virtual extern int get_CrossSetionID(
						[In()] int Index);
		
		/// <summary>
		/// The setter returns void, so it reports no int result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(224)]
		public virtual extern void set_CrossSetionID([In()] int Index, [In()] int Value);
		
		/// <summary>
		/// This method marshals like Add2, but it takes the RSteelDesignParameters_V153 record.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(225)]
		public virtual extern int Add_V153([In(), Out()] ref AxisVM.RSteelDesignParameters_V153 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(226)]
		public virtual extern int GetDesignParameters_V153([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V153 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(227)]
		public virtual extern int SetDesignParameters_V153([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V153 SteelDesignParameters);
		
		/// <summary>
		/// The records travel as a VT_RECORD array, while LineIds is a VT_VARIANT array, so each of
		/// its elements is marshalled as its own VARIANT rather than as an int. Both arrays are
		/// passed by ref In/Out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(228)]
		public virtual extern int BulkAdd([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelDesignParameters_V153))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);
		
		/// <summary>
		/// This method marshals like Add_V153, but it takes the RSteelDesignParameters_V172 record.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(229)]
		public virtual extern int Add_V172([In(), Out()] ref AxisVM.RSteelDesignParameters_V172 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(230)]
		public virtual extern int GetDesignParameters_V172([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V172 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(231)]
		public virtual extern int SetDesignParameters_V172([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V172 SteelDesignParameters);
		
		/// <summary>
		/// This method marshals like BulkAdd, but its record array holds
		/// RSteelDesignParameters_V172 elements.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(232)]
		public virtual extern int BulkAdd_V172([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelDesignParameters_V172))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);
		
		/// <summary>
		/// This Get method passes its record In/Out, like the other _V153 and _V172 Get methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(233)]
		public virtual extern int GetDesignParameters_V181([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V181 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(234)]
		public virtual extern int SetDesignParameters_V181([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V181 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(235)]
		public virtual extern int Add_V181([In(), Out()] ref AxisVM.RSteelDesignParameters_V181 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		/// <summary>
		/// This method marshals like BulkAdd, but its record array holds
		/// RSteelDesignParameters_V181 elements.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(236)]
		public virtual extern int BulkAdd_V181([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelDesignParameters_V181))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);
		
		/// <summary>
		/// The record is a plain out parameter, so the caller's value is never sent and only the
		/// callee's result is copied back. This differs from the earlier ref In/Out Get methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(237)]
		public virtual extern int GetDesignParameters_HotRolledAndWelded_V27([In()] int Index, out AxisVM.RSteelDesignParameters_V27 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(238)]
		public virtual extern int SetDesignParameters_HotRolledAndWelded_V27([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V27 SteelDesignParameters);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(239)]
		public virtual extern int Add_HotRolledAndWelded_V27([In(), Out()] ref AxisVM.RSteelDesignParameters_V27 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		/// <summary>
		/// Unlike the earlier BulkAdd methods, LineIds here is passed by value and In-only, so the
		/// native side cannot return a replaced array.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(240)]
		public virtual extern int BulkAdd_HotRolledAndWelded_V27([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelDesignParameters_V27))] ref System.Array SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] System.Array LineIds);
		
		/// <summary>
		/// A single call fills two out records, the RSteelDesignParameters_V27 and the
		/// RColdFormedSection, and neither is sent in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(241)]
		public virtual extern int GetDesignParameters_ColdFormed([In()] int Index, out AxisVM.RSteelDesignParameters_V27 SteelDesignParameters, out AxisVM.RColdFormedSection ColdFormedParameters);
		
		/// <summary>
		/// Both records are passed by ref In/Out, so values written by the native side come back in
		/// the caller's structs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(242)]
		public virtual extern int SetDesignParameters_ColdFormed([In()] int Index, [In(), Out()] ref AxisVM.RSteelDesignParameters_V27 SteelDesignParameters, [In(), Out()] ref AxisVM.RColdFormedSection ColdFormedParameters);
		
		/// <summary>
		/// This method takes the same two records as SetDesignParameters_ColdFormed, plus an
		/// In-only int array of line ids.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(243)]
		public virtual extern int Add_ColdFormed([In(), Out()] ref AxisVM.RSteelDesignParameters_V27 SteelDesignParameters, [In(), Out()] ref AxisVM.RColdFormedSection ColdFormedParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
		
		/// <summary>
		/// Two VT_RECORD arrays, one for each record type, are passed by ref In/Out, while LineIds
		/// is an In-only VARIANT array, as in BulkAdd_HotRolledAndWelded_V27.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(244)]
		public virtual extern int BulkAdd_ColdFormed([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RSteelDesignParameters_V27))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColdFormedSection))] ref System.Array ColdFormedParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] System.Array LineIds);
	}
}
