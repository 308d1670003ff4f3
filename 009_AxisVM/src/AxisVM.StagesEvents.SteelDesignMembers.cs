/*
 * Declares COM interop views of a server's steel design member collection and of two event
 * interfaces; no method has a managed body, as each is InternalCall inside a ComImport interface.
 * The member interface has no InterfaceType attribute, so it defaults to dual, as its FDual flag
 * also states, and calls bind by vtable slot in declaration order: reordering members, or
 * inserting one, shifts the slots of those after it. The IDispatch-only event interfaces bind by
 * DispId instead. Callers add entries pairing design parameters with line ids, then read, change
 * or delete an entry by Index.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// AxisVMStages
    ///</summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("C64FA916-9A00-4E45-A388-E0B041CD2723")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMStagesEvents {
        /// <summary>
        /// Error
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="ErrCode">In</param>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()] int Index, [In()] int ErrCode) ;
    }
    
    /// <summary>
    /// _RAxisVMSteelDesignMembers
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("9F3C5D00-F3D2-4F31-B238-83A455DC0F02")]
    [ComImport()]
    public interface IAxisVMSteelDesignMembers {
        /// <summary>
        /// Add
        /// </summary>
        /// <param name="DesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array DesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="DesignParameters">Out</param>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array DesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="DesignParameters">In</param>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters([In()] int Index, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array DesignParameters) ;
        
        /// <summary>
        /// Delete
        /// </summary>
        /// <param name="Index">In</param>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In()] int Index) ;
        
        /// <summary>
        /// Clear
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Clear() ;
        
        /// <summary>
        /// DeleteSelected
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteSelected() ;
        
        /// <summary>
        /// SelectAll
        /// </summary>
        /// <param name="Select">In</param>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SelectAll([In()] ELongBoolean Select) ;
        
        /// <summary>
        /// GetLineIds
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="LineIds">Out</param>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLineIds([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LineIds) ;
        
        /// <summary>
        /// Length
        /// </summary>
        /// <param name="Index">In</param>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_Length([In()] int Index) ;
        
        /// <summary>
        /// GetSelectedItemIds
        /// </summary>
        /// <param name="ItemIds">Out</param>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds) ;
        
        /// <summary>
        /// Add2
        /// </summary>
        /// <param name="SteelDesignParameters">Out</param>
        /// <param name="LineIds">In</param>
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add2([In(), Out()] ref RSteelDesignParameters SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters2
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">Out</param>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters2([In()] int Index, [In(), Out()] ref RSteelDesignParameters SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters2
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters2([In()] int Index, [In(), Out()] ref RSteelDesignParameters SteelDesignParameters) ;
        
        /// <summary>
        /// Add_vb
        /// </summary>
        /// <param name="DesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_vb([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array DesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds) ;
        
        /// <summary>
        /// Add2_vb
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add2_vb([In(), Out()] ref RSteelDesignParameters SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds) ;
        
        /// <summary>
        /// Add3
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add3([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters3
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">Out</param>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters3([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters3
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters3([In()] int Index, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array SteelDesignParameters) ;
        
        /// <summary>
        /// GetLateralSupports
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="LateralSupports">Out</param>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetLateralSupports([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelLTBSupport))] out System.Array LateralSupports) ;
        
        /// <summary>
        /// SetLateralSupports
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="LateralSupports">In</param>
        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetLateralSupports([In()] int Index, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelLTBSupport))] ref System.Array LateralSupports) ;
        
        /// <summary>
        /// CrossSetionID
        /// </summary>
        /// <param name="Index">In</param>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_CrossSetionID([In()] int Index) ;
        
        /// <summary>
        /// CrossSetionID
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="Value">In</param>
        [DispId(224)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_CrossSetionID([In()] int Index, [In()] int Value) ;
        
        /// <summary>
        /// Add_V153
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_V153([In(), Out()] ref RSteelDesignParameters_V153 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters_V153
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(226)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_V153([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V153 SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters_V153
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(227)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_V153([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V153 SteelDesignParameters) ;
        
        /// <summary>
        /// BulkAdd
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(228)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelDesignParameters_V153))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] ref System.Array LineIds) ;
        
        /// <summary>
        /// Add_V172
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(229)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_V172([In(), Out()] ref RSteelDesignParameters_V172 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters_V172
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(230)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_V172([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V172 SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters_V172
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(231)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_V172([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V172 SteelDesignParameters) ;
        
        /// <summary>
        /// BulkAdd_V172
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(232)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd_V172([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelDesignParameters_V172))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] ref System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters_V181
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(233)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_V181([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V181 SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters_V181
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(234)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_V181([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V181 SteelDesignParameters) ;
        
        /// <summary>
        /// Add_V181
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(235)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_V181([In(), Out()] ref RSteelDesignParameters_V181 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// BulkAdd_V181
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(236)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd_V181([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelDesignParameters_V181))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] ref System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters_HotRolledAndWelded_V27
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">Out</param>
        [DispId(237)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_HotRolledAndWelded_V27([In()] int Index, out RSteelDesignParameters_V27 SteelDesignParameters) ;
        
        /// <summary>
        /// SetDesignParameters_HotRolledAndWelded_V27
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        [DispId(238)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_HotRolledAndWelded_V27([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V27 SteelDesignParameters) ;
        
        /// <summary>
        /// Add_HotRolledAndWelded_V27
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(239)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_HotRolledAndWelded_V27([In(), Out()] ref RSteelDesignParameters_V27 SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// BulkAdd_HotRolledAndWelded_V27
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(240)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd_HotRolledAndWelded_V27([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelDesignParameters_V27))] ref System.Array SteelDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] System.Array LineIds) ;
        
        /// <summary>
        /// GetDesignParameters_ColdFormed
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">Out</param>
        /// <param name="ColdFormedParameters">Out</param>
        [DispId(241)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetDesignParameters_ColdFormed([In()] int Index, out RSteelDesignParameters_V27 SteelDesignParameters, out RColdFormedSection ColdFormedParameters) ;
        
        /// <summary>
        /// SetDesignParameters_ColdFormed
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="ColdFormedParameters">In</param>
        [DispId(242)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetDesignParameters_ColdFormed([In()] int Index, [In(), Out()] ref RSteelDesignParameters_V27 SteelDesignParameters, [In(), Out()] ref RColdFormedSection ColdFormedParameters) ;
        
        /// <summary>
        /// Add_ColdFormed
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="ColdFormedParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(243)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add_ColdFormed([In(), Out()] ref RSteelDesignParameters_V27 SteelDesignParameters, [In(), Out()] ref RColdFormedSection ColdFormedParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LineIds) ;
        
        /// <summary>
        /// BulkAdd_ColdFormed
        /// </summary>
        /// <param name="SteelDesignParameters">In</param>
        /// <param name="ColdFormedParameters">In</param>
        /// <param name="LineIds">In</param>
        [DispId(244)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int BulkAdd_ColdFormed([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSteelDesignParameters_V27))] ref System.Array SteelDesignParameters, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RColdFormedSection))] ref System.Array ColdFormedParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] System.Array LineIds) ;
    }
    
    /// <summary>
    /// _RAxisVMSteelDesignMembersEvents
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("59B53547-3C50-44C1-A8FC-F3B33C7C96B6")]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMSteelDesignMembersEvents {
        /// <summary>
        /// Cleared
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cleared() ;
        
        /// <summary>
        /// Deleted
        /// </summary>
        /// <param name="Index">In</param>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Deleted([In()] int Index) ;
        
        /// <summary>
        /// Error
        /// </summary>
        /// <param name="Index">In</param>
        /// <param name="ErrorCode">In</param>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In()] int Index, [In()] int ErrorCode) ;
    }
    /// <summary>
    /// Matches Cleared (DispId 201) in the member events interface, which takes no arguments and
    /// returns nothing. ComVisible(false) keeps this delegate type out of what the assembly exposes
    /// to COM, so it exists only for managed code. If the interface method's signature changes,
    /// this delegate must change with it to stay a matching handler shape.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMSteelDesignMembersEvents_ClearedEventHandler() ;

    /// <summary>
    /// Matches Deleted (DispId 202) in the member events interface: a single int Index, marked In
    /// just as the interface parameter is. Like the other two delegates it is hidden from COM and
    /// serves only as the managed handler shape. Its parameter list has to stay identical to that
    /// interface method's.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMSteelDesignMembersEvents_DeletedEventHandler([In()] int Index) ;

    /// <summary>
    /// Matches Error (DispId 203) in the member events interface, taking Index and then ErrorCode
    /// as two ints; both are positional, so their order must stay the same as in the interface
    /// method. The stages events interface declares an Error with the same two-int shape, but at
    /// DispId 201, and this delegate is named for the member events interface only.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMSteelDesignMembersEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode) ;
}
