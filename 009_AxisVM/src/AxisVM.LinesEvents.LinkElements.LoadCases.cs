/*
 * Declares the .NET interop surface for two COM objects that are implemented outside this code:
 * one manages link elements and one manages load cases. Managed code calls in through the dual
 * interfaces IAxisVMLinkElements and IAxisVMLoadCases, whose member order and DispIds fix the
 * vtable and dispatch layout that the server expects. Notifications come back through the
 * IDispatch-only event interfaces. The ComVisible(false) delegates give managed handlers
 * signatures that mirror those event methods. No state is held here, and each struct passed by ref
 * is marshaled in and then back out, so the caller owns and initializes the record before every
 * call.
 */
#pragma warning disable CS1591

namespace AxisVM
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    /// <summary>
    /// Handler shape for a line-deletion notification. UIDs arrives as a VARIANT
    /// (UnmanagedType.Struct) and reaches managed code boxed as object, so the handler has to check
    /// its runtime type before using it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinesEvents_AfterDeletedEventHandler([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object UIDs);

    /// <summary>
    /// Parameterless handler for a lines "cleared" notification. ComVisible(false) keeps this
    /// delegate type out of any type library exported from this assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinesEvents_ClearedEventHandler();

    /// <summary>
    /// Handler for the deletion of a single line, identified only by the Index passed with the
    /// notification.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinesEvents_DeletedEventHandler([System.Runtime.InteropServices.InAttribute()] int Index);

    /// <summary>
    /// Handler for a lines error notification, which reports the Index concerned together with an
    /// integer ErrorCode whose meaning the server defines.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinesEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);

    /// <summary>
    /// The FDual and FDispatchable flags, with no InterfaceType attribute, leave this as a dual
    /// interface, so calls bind through vtable slots in declaration order. Inserting, removing or
    /// reordering members shifts every later slot and breaks the binding to the server. Because
    /// PreserveSig is not used, each native method returns an HRESULT: the runtime turns a failure
    /// into a COMException, and the declared int return value is the retval.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("C6025A0E-0285-48A1-8ED3-BAED3ED705E4")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IAxisVMLinkElements
    {
        /// <summary>
        /// The record is marshaled in both directions, so any fields the server writes during the
        /// call are visible in the caller's variable afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        int AddNN([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNNLinkElementRec NNLinkElementRec);

        /// <summary>
        /// Uses the same in/out record marshaling as AddNN, but with the RLLLinkElementRec layout.
        /// The two add methods cannot share a record type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int AddLL([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RLLLinkElementRec LLLinkElementRec);

        /// <summary>
        /// Read by Index into a record the caller supplies. Because the parameter is ref with In
        /// and Out, the struct is sent in as well, so it must be a fully formed value even though
        /// the call is a read.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int GetRec([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RLinkElementRec LinkElementRec);

        /// <summary>
        /// Write counterpart of GetRec and takes the same RLinkElementRec layout. A usual pattern
        /// is to fill a record with GetRec, change fields, then pass it here with the same Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int SetRec([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RLinkElementRec LinkElementRec);

        /// <summary>
        /// Takes only an Index. Whether later indices move after a delete is decided by the server,
        /// so callers that loop over indices should not assume they stay stable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Clear and Delete here pair with the Cleared and Deleted callbacks declared in
        /// IAxisVMLinkElementsEvents.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int Clear();

        /// <summary>
        /// SpecialName, together with the DispId 209 it shares with set_Selected, makes this pair
        /// one indexed property, Selected. The runtime binds the getter and setter as separate
        /// vtable slots, in this order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        ELongBoolean get_Selected([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Setter half of the indexed Selected property. It returns void, so a failure can only
        /// surface as a COMException from the HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        void set_Selected([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELongBoolean Value);

        /// <summary>
        /// Takes no arguments, so it acts on whatever items the Selected state marks at the time of
        /// the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int DeleteSelected();

        /// <summary>
        /// A single ELongBoolean flag is applied to all items through one call instead of looping
        /// over set_Selected.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int SelectAll([System.Runtime.InteropServices.InAttribute()] ELongBoolean Select);

        /// <summary>
        /// The ids come back as a SAFEARRAY of VT_I4, marshaled to a System.Array of int. Callers
        /// cast or enumerate it, and should read its bounds rather than assume a lower bound of
        /// zero, since a SAFEARRAY carries its own bounds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
    }

    /// <summary>
    /// Event sink contract. InterfaceIsIDispatch means the server calls a sink only through
    /// IDispatch::Invoke by DispId, so DispIds 201 to 203 must match what the server fires. Member
    /// order and vtable layout do not matter here.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("6C3CC3FB-CAF9-48D1-85FF-7975F311C3B5")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IAxisVMLinkElementsEvents
    {
        /// <summary>
        /// Fired with no arguments, so a sink that caches link-element state has to drop all of it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Cleared();

        /// <summary>
        /// Carries the Index of the removed item. A sink can no longer read that item through the
        /// collection by this Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        void Deleted([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Reports an Index and an ErrorCode. Its signature matches
        /// IAxisVMLinkElementsEvents_ErrorEventHandler so a handler can be forwarded straight
        /// through.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }

    /// <summary>
    /// Managed mirror of Cleared on IAxisVMLinkElementsEvents. Its parameter list must stay
    /// identical to that interface method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinkElementsEvents_ClearedEventHandler();

    /// <summary>
    /// Mirror of Deleted(int Index) from the link-element event interface.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinkElementsEvents_DeletedEventHandler([System.Runtime.InteropServices.InAttribute()] int Index);

    /// <summary>
    /// Mirror of Error(int Index, int ErrorCode) from the link-element event interface, with the
    /// same argument order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLinkElementsEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);

    /// <summary>
    /// This is also a dual interface, so vtable slots follow declaration order, including the
    /// getter/setter pairs and the Count property near the end. A failed HRESULT surfaces as a
    /// COMException.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("731985AE-EEA3-467D-8812-5AD9B0670CBC")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IAxisVMLoadCases
    {
        /// <summary>
        /// Getter only, with no matching set_LoadCaseType, so the type of an existing case is
        /// read-only through this interface. It is chosen when the case is created, through Add or
        /// AddWithGroup.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        ELoadCaseType get_LoadCaseType([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Forms an indexed property, GroupID, with set_GroupID through the shared DispId 204.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int get_GroupID([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Setter of GroupID. It returns void, so the only failure signal is an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        void set_GroupID([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int Value);

        /// <summary>
        /// Read-only per-case value keyed by the load-case Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int get_LoadCount([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Name is marshaled as a BSTR. The int result comes from the server's retval.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] ELoadCaseType LoadCaseType);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Takes only a Name. The seismic settings it uses are exchanged separately through
        /// GetSeismicParams and SetSeismicParams or their _V153 forms.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int CreateStandardSeismicCases([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Same inputs as Add plus a GroupID, so a case can be placed into a group at creation
        /// instead of through set_GroupID afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int AddWithGroup([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] ELoadCaseType LoadCaseType, [System.Runtime.InteropServices.InAttribute()] int GroupID);

        /// <summary>
        /// RPushOverParams is marshaled in and back out, so the caller's struct may hold
        /// server-written values after the call. The same record type is used by GetPushOverParams
        /// and SetPushOverParams.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int CreatePushOverCases([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPushOverParams PushOverParams);

        /// <summary>
        /// Forms an indexed property, LoadDurationClass, with set_LoadDurationClass through DispId
        /// 212.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        ELoadDurationClass get_LoadDurationClass([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Setter of LoadDurationClass, addressed by load-case Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        void set_LoadDurationClass([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELoadDurationClass Value);

        /// <summary>
        /// Takes a LoadGroup integer rather than a record, unlike the other Create methods that
        /// take parameter structs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int CreatePreStressCases([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] int LoadGroup);

        /// <summary>
        /// The in/out RImperfectionParams record matches GetImperfectionParams and
        /// SetImperfectionParams. The _V153 variant takes a different record type and cannot be
        /// mixed with these.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int CreateImperfectionCase([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RImperfectionParams ImperfectionParams);

        /// <summary>
        /// Takes no Index, unlike GetImperfectionParams. The ref record goes in and comes back, so
        /// pass an initialized struct.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int GetPushOverParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPushOverParams PushOverParams);

        /// <summary>
        /// Write side of GetPushOverParams, using the same record type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int SetPushOverParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPushOverParams PushOverParams);

        /// <summary>
        /// Keyed by load-case Index, so the imperfection settings are read per case.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int GetImperfectionParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RImperfectionParams ImperfectionParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int SetImperfectionParams([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RImperfectionParams ImperfectionParams);

        /// <summary>
        /// Maps a load-case Index to its UID through the indexed getter at DispId 219.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int get_UID([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Indexed getter keyed by UID, not by Index, which is the direction opposite to get_UID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        int get_IndexOfUID([System.Runtime.InteropServices.InAttribute()] int UID);

        /// <summary>
        /// Takes a load-case Index and leaves the case itself in place, unlike Delete and
        /// Delete_V153.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        int DeleteAllLoadsFromLoadCase([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// The unsuffixed snow methods use RSnowLoadParams, and the _V171 methods use
        /// RSnowLoadParams_V171. A record has to be passed to the family that declares its type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        int CreateSnowCases([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams SnowLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        int GetSnowLoadParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams SnowLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        int SetSnowLoadParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams SnowLoadParams);

        /// <summary>
        /// Follows the wind pattern: this create method plus GetWindLoadParams and
        /// SetWindLoadParams share one RWindLoadParams record type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        int CreateWindCases([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RWindLoadParams WindLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        int GetWindLoadParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RWindLoadParams WindLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        int SetWindLoadParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RWindLoadParams WindLoadParams);

        /// <summary>
        /// The unsuffixed seismic get and set take no GroupID. The _V153 getter adds one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        int GetSeismicParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSeismicParams SeismicParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        int SetSeismicParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSeismicParams SeismicParams);

        /// <summary>
        /// The GroupID selects which group's settings come back. Valid values can be listed with
        /// SeismicGroupIds or read per case with get_SeismicGroupID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        int GetSeismicParams_V153([System.Runtime.InteropServices.InAttribute()] int GroupID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSeismicParams_V153 SeismicParams);

        /// <summary>
        /// Unlike its getter, this takes only the record and no GroupID argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        int SetSeismicParams_V153([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSeismicParams_V153 SeismicParams);

        /// <summary>
        /// Returns a SAFEARRAY of VT_I4 as System.Array. These ids are the kind of value
        /// GetSeismicParams_V153, SeismicSpectrumH and SeismicSpectrumV accept as GroupID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        int SeismicGroupIds([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array GroupIds);

        /// <summary>
        /// Spectrum comes back as a COM interface pointer marshaled to AxisVMSpectrum through a
        /// runtime callable wrapper, so the caller holds a live reference to a server object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        int SeismicSpectrumH([System.Runtime.InteropServices.InAttribute()] int GroupID, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVMSpectrum Spectrum);

        /// <summary>
        /// Vertical counterpart of SeismicSpectrumH, with the same GroupID key and the same
        /// interface-pointer marshaling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        int SeismicSpectrumV([System.Runtime.InteropServices.InAttribute()] int GroupID, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVMSpectrum Spectrum);

        /// <summary>
        /// Getter-only indexed property that maps a load-case Index to a seismic group id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        int get_SeismicGroupID([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// The two ELongBoolean flags are passed straight through to the server, which decides how
        /// grouped cases and emptied groups are handled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(236)]
        int Delete_V153([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELongBoolean GroupedDelete, [System.Runtime.InteropServices.InAttribute()] ELongBoolean DeleteEmptiedGroup);

        /// <summary>
        /// Takes RImperfectionParams_V153 instead of RImperfectionParams. The index-keyed Get and
        /// Set imperfection methods use the unsuffixed record.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        int CreateImperfectionCase_V153([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RImperfectionParams_V153 ImperfectionParams);

        /// <summary>
        /// Pairs with GetSnowLoadParams_V171 and SetSnowLoadParams_V171, which share the
        /// RSnowLoadParams_V171 record.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        int CreateSnowCases_V171([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams_V171 SnowLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(239)]
        int GetSnowLoadParams_V171([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams_V171 SnowLoadParams);

        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(240)]
        int SetSnowLoadParams_V171([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RSnowLoadParams_V171 SnowLoadParams);

        /// <summary>
        /// Takes no arguments. Per-case removal goes through Delete or Delete_V153 instead.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(241)]
        int DeleteSnowLoadCases();
        /// <summary>
        /// A property whose getter occupies the next vtable slot. It is declared without
        /// InternalCall, which ComImport interfaces do not need.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(242)]
        int Count { get; }
        /// <summary>
        /// Declared as a plain method with a BSTR return, not as a SpecialName indexed property, so
        /// callers invoke get_Name(Index) directly.
        /// </summary>
        [DispId(243)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
    }

    /// <summary>
    /// Dispatch-only sink for load-case notifications. It reuses the same DispIds, 201 to 203, as
    /// the link-element sink, which is harmless because each sink is called separately by DispId.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("F05A389A-D208-414D-9B49-4D0ED4D2AF6F")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface IAxisVMLoadCasesEvents
    {
        /// <summary>
        /// Fired with no arguments when the load-case collection is cleared, so cached indices and
        /// UIDs should be discarded.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Cleared();

        /// <summary>
        /// Gives the Index of the removed case. Cached index-based data at or after it may no
        /// longer line up, so re-read it through get_UID or get_IndexOfUID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        void Deleted([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Carries an Index and a server-defined ErrorCode, in the same order as
        /// IAxisVMLoadCasesEvents_ErrorEventHandler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }

    /// <summary>
    /// Managed mirror of Cleared on IAxisVMLoadCasesEvents. Keep it parameterless to match.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLoadCasesEvents_ClearedEventHandler();

    /// <summary>
    /// Mirror of Deleted(int Index) on the load-case event interface.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLoadCasesEvents_DeletedEventHandler([System.Runtime.InteropServices.InAttribute()] int Index);

    /// <summary>
    /// Mirror of Error(int Index, int ErrorCode) on the load-case event interface, with the same
    /// argument order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMLoadCasesEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
}
