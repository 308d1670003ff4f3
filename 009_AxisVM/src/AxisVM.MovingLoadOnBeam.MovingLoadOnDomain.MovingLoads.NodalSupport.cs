/*
 * Declares COM interop contracts through which .NET code drives objects held by an external
 * server: lists of moving-load items that follow a beam path or a domain path, a collection
 * holding moving loads of both kinds, and the settings of one nodal support. Each object interface
 * is dual, so a call can bind through the vtable or late through IDispatch by DispId. Each events
 * interface is dispatch-only and defines a single Error callback, and a delegate with the same
 * signature serves .NET-side handlers. Data crosses the boundary as structs passed by reference,
 * as SAFEARRAYs of int, double or RPoint3d records, and, in the collection, as interface pointers
 * to the beam and domain objects.
 */
namespace AxisVM
{
    /// <summary>
    /// ComImport with a Guid means no managed implementation exists: the runtime wraps a COM object
    /// whose interface ID equals this Guid, so the Guid must stay identical to the server's. FDual
    /// makes the interface callable through its vtable as well as through IDispatch. Early-bound
    /// calls use slot positions taken from declaration order, so inserting, removing or reordering
    /// members below shifts every later slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("82BA79DC-502F-4522-BEE4-7793321689C7")]
    public interface IAxisVMMovingLoadOnBeam
    {
        
        /// <summary>
        /// InternalCall marks the method as having no managed body, so the runtime forwards the
        /// call to the COM object. Late-bound callers use DispId 202, so that number must match the
        /// server's. The item struct is passed by reference with In and Out: the server reads it
        /// and may write fields back into the caller's copy. The int result comes straight from the
        /// server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int AddItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        
        /// <summary>
        /// Takes only an in-only index by value. Nothing is written back, so the returned int is
        /// the only feedback.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int DeleteItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex);
        
        /// <summary>
        /// The struct is In as well as Out, so the caller's instance is marshaled to the server
        /// before the call. It must therefore be a valid value even though the server fills it, and
        /// whatever the server writes comes back into that same variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int GetItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        
        /// <summary>
        /// Same shape as GetItem, with the struct carrying the values in. Because the struct is
        /// also Out, reread it after the call, since the server may have changed fields.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int SetItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem MovingLoadOnBeamItem);
        
        /// <summary>
        /// The node array and both end nodes are out parameters, so the server allocates the array.
        /// It arrives as a SAFEARRAY of VT_I4, one 32-bit int per element. Read it through
        /// System.Array members, because a SAFEARRAY can carry a lower bound other than zero.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int GetPath([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Path, out int StartNode, out int EndNode);
        
        /// <summary>
        /// The array goes in by value as a VT_I4 SAFEARRAY, so its elements must be Int32 to match
        /// the declared subtype. StartNode and EndNode travel beside it, mirroring the three values
        /// GetPath returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int SetPath([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array Path, [System.Runtime.InteropServices.InAttribute()] int StartNode, [System.Runtime.InteropServices.InAttribute()] int EndNode);
        
        /// <summary>
        /// Takes no arguments. Its effect stays inside the server, so read the items, path or
        /// positions afterwards to observe the result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int Clear();
        
        /// <summary>
        /// Takes the same three values as SetPath, but the array goes by reference with In and Out.
        /// The server therefore receives a reference to the caller's SAFEARRAY and can hand back a
        /// different array in the same variable. Keep this method apart from SetPath: they have
        /// different DispIds, 214 and 208.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int SetPath_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array Path, [System.Runtime.InteropServices.InAttribute()] int StartNode, [System.Runtime.InteropServices.InAttribute()] int EndNode);
        
        /// <summary>
        /// Works like AddItem but carries RMovingLoadOnBeamItem_V181, which is a separate struct
        /// type. Its layout must match the record the server expects for DispId 215, independently
        /// of RMovingLoadOnBeamItem.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int AddItem_V181([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        
        /// <summary>
        /// Fills an RMovingLoadOnBeamItem_V181 passed In and Out, in the same way GetItem fills the
        /// other struct type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int GetItem_V181([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        
        /// <summary>
        /// Writes an RMovingLoadOnBeamItem_V181 at ItemIndex. Because the struct is also Out,
        /// reread it after the call, as with SetItem.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int SetItem_V181([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnBeamItem_V181 MovingLoadOnBeamItem);
        
        /// <summary>
        /// Returns a server-allocated SAFEARRAY of VT_R8, one double per element. No count is
        /// returned alongside it, so take the length and bounds from the array itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int GetPositions([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Positions);
        
        /// <summary>
        /// Sends doubles in a VT_R8 SAFEARRAY passed in-only, so nothing is written back through
        /// the argument. Only the int result returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int SetPositions([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] System.Array Positions);
    }

    /// <summary>
    /// A dispatch-only source interface: InterfaceIsIDispatch means the server calls it solely
    /// through IDispatch::Invoke by DispId. Only the DispId and parameter types of Error therefore
    /// matter, not slot order.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("91495EFB-ADE3-4A8B-8A81-D147A7F9CA94")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMMovingLoadOnBeamEvents
    {
        
        /// <summary>
        /// Both arguments are in-only ints and the method returns void, so a handler cannot pass
        /// anything back to the server. Index and ErrorCode are not interpreted anywhere in this
        /// code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }
    
    /// <summary>
    /// ComVisibleAttribute(false) keeps this delegate out of what is exposed to COM. Its parameters
    /// match Error exactly, so a method written for it fits the callback's signature.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMMovingLoadOnBeamEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);

    /// <summary>
    /// Parallels the beam interface, but its path is geometric: points and NormV vectors as
    /// RPoint3d records instead of node numbers, with no start or end node. DispIds do not line up
    /// with the beam interface, for example GetItem is 204 here but 205 there. Each interface's
    /// numbers must be kept as they are rather than copied from the other.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("44B052D3-5822-44C1-A44E-6DAA44E6F7DC")]
    public interface IAxisVMMovingLoadOnDomain
    {
        /// <summary>
        /// The domain item struct goes In and Out by reference, so the server may write fields back
        /// into it. Late-bound callers reach this method through DispId 202.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int AddItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        
        /// <summary>
        /// Takes only an in-only index and returns the server's int, with nothing written back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int DeleteItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex);
        
        /// <summary>
        /// Fills the caller's RMovingLoadOnDomainItem. The struct is also marshaled in first, so
        /// pass a valid instance.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int GetItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        
        /// <summary>
        /// The struct carries new values in and, being Out too, may come back changed, so reread it
        /// after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int SetItem([System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RMovingLoadOnDomainItem MovingLoadOnDomainItem);
        
        /// <summary>
        /// Returns two server-allocated SAFEARRAYs of VT_RECORD whose element type is RPoint3d, one
        /// for Path and one for NormV. Read each through System.Array using its own bounds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int GetPath([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out System.Array Path, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out System.Array NormV);
        
        /// <summary>
        /// VT_RECORD marshaling needs the record type described to COM, and
        /// SafeArrayUserDefinedSubType supplies RPoint3d for that. Both arrays must therefore hold
        /// RPoint3d values, and both go in by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int SetPath([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] System.Array Path, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] System.Array NormV);
        
        /// <summary>
        /// Uses DispId 213, the same number as Clear on the beam interface. The effect is seen only
        /// by reading the object again afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int Clear();
        
        /// <summary>
        /// Passes both RPoint3d arrays by reference with In and Out, unlike SetPath, which passes
        /// them in only. Either variable may hold a different array when the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int SetPath_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array Path, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] ref System.Array NormV);
        
        /// <summary>
        /// Returns a server-allocated VT_R8 SAFEARRAY of doubles. Its length and bounds come from
        /// the array itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int GetPositions([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Positions);
        
        /// <summary>
        /// Sends a VT_R8 SAFEARRAY of doubles in-only. Only the int result comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int SetPositions([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] System.Array Positions);
    }
    
    /// <summary>
    /// The dispatch-only event source for the domain object. As with the beam events, the server
    /// calls Error by DispId 201 through IDispatch.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("212652EF-1CB4-498D-83D6-4AE94A69E42E")]
    public interface IAxisVMMovingLoadOnDomainEvents
    {
        /// <summary>
        /// Delivers two in-only ints with no return value. Neither is interpreted in this code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }
    
    /// <summary>
    /// Hidden from COM and matching the domain Error signature, for .NET-side handlers.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMMovingLoadOnDomainEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    
    /// <summary>
    /// Keeps moving loads of both kinds under one Index. GetMovingLoadType reports the kind stored
    /// at an Index, so a caller can check the kind before choosing the beam or the domain getter.
    /// Item objects cross as COM interface pointers.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("FDAB3220-C18D-4144-81D7-D604E15F337F")]
    public interface IAxisVMMovingLoads
    {
        /// <summary>
        /// The EMovingLoadType value comes back as an out parameter set by the server. Check the
        /// int result before relying on it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int GetMovingLoadType([System.Runtime.InteropServices.InAttribute()] int Index, out EMovingLoadType MovingLoadType);
        
        /// <summary>
        /// MarshalAs Interface passes an interface pointer, so the caller receives a runtime
        /// wrapper around the COM object the server hands out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int GetMovingLoadOnBeam([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVMMovingLoadOnBeam AxisVMMovingLoadOnBeam);
        
        /// <summary>
        /// Same as the beam getter but yields an AxisVMMovingLoadOnDomain wrapper for the entry at
        /// Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int GetMovingLoadOnDomain([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVMMovingLoadOnDomain AxisVMMovingLoadOnDomain);
        
        /// <summary>
        /// Takes an Index and an object passed in as an interface pointer. The getter and setter
        /// for one kind share the object type, so a value from GetMovingLoadOnBeam fits here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int SetAsMovingLoadOnBeam([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMMovingLoadOnBeam AxisVMMovingLoadOnBeam);
        
        /// <summary>
        /// Stores a domain-type moving load at Index, passed in as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int SetAsMovingLoadOnDomain([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMMovingLoadOnDomain AxisVMMovingLoadOnDomain);
        
        /// <summary>
        /// Unlike SetAsMovingLoadOnBeam, no Index is given, so where the new entry lands is decided
        /// by the server. Only the int result returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int AddMovingLoadOnBeam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMMovingLoadOnBeam MovingLoadOnBeam);
        
        /// <summary>
        /// Adds a domain-type moving load passed in as an interface pointer, again without an
        /// Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int AddMovingLoadOnDomain([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVMMovingLoadOnDomain MovingLoadOnDomain);
        
        /// <summary>
        /// Takes only the Index of the entry to remove and returns the server's int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int Delete([System.Runtime.InteropServices.InAttribute()] int Index);
    }

    /// <summary>
    /// The dispatch-only event source for the collection. Only the DispId and parameter types of
    /// Error bind the server to a sink.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("694DB902-44D1-4C22-9651-836C24381DE5")]
    public interface IAxisVMMovingLoadsEvents
    {
        /// <summary>
        /// Two in-only ints with a void return, so a handler cannot answer the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);
    }
    
    /// <summary>
    /// Hidden from COM. It has the same signature as the collection's Error callback.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMMovingLoadsEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrorCode);

    /// <summary>
    /// Controls one support attached to a node. Each of the four DefineAs methods sends stiffness,
    /// nonlinearity and resistance records together with the ids that method names: only NodeId for
    /// the global form, or NodeId plus BeamId, plus LineId with two surface and two domain ids, or
    /// plus ReferenceId. Separate getters and setters then read or change each record on its own.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("5E992905-72EA-4B92-843C-C16F49317B0E")]
    public interface IAxisVMNodalSupport
    {
        
        /// <summary>
        /// All three records are In and Out, so the server may write values back into the caller's
        /// structs. NodeId is the only id passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int DefineAsNodalGlobal([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffnesses, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId);
        
        /// <summary>
        /// Same three In and Out records as the global form, with BeamId passed after NodeId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int DefineAsNodalBeamRelative([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffnesses, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int BeamId);
        
        /// <summary>
        /// Takes nine arguments, and the six ids are plain in-only ints, so swapping two of them
        /// still compiles. Their order is NodeId, LineId, SurfaceId1, SurfaceId2, DomainId1,
        /// DomainId2.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int DefineAsNodalEdgeRelative([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffnesses, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int LineId, [System.Runtime.InteropServices.InAttribute()] int SurfaceId1, [System.Runtime.InteropServices.InAttribute()] int SurfaceId2, [System.Runtime.InteropServices.InAttribute()] int DomainId1, [System.Runtime.InteropServices.InAttribute()] int DomainId2);
        
        /// <summary>
        /// Same three In and Out records, with ReferenceId passed after NodeId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int DefineAsNodalReference([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Stiffnesses, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity NonLinearity, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Resistances, [System.Runtime.InteropServices.InAttribute()] int NodeId, [System.Runtime.InteropServices.InAttribute()] int ReferenceId);
        
        /// <summary>
        /// Fills an RStiffnesses passed by reference. Because it is also marshaled in, pass an
        /// initialized struct.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int GetStiffnesses([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Value);
        
        /// <summary>
        /// Sends RStiffnesses In and Out, so reread the struct afterwards in case the server
        /// changed it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int SetStiffnesses([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStiffnesses Value);
        
        /// <summary>
        /// Fills an RNonLinearity the caller passes by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        int GetNonLinearity([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity Value);
        
        /// <summary>
        /// Sends RNonLinearity In and Out, so the struct may come back changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        int SetNonLinearity([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNonLinearity Value);
        
        /// <summary>
        /// Fills an RResistances the caller passes by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        int GetResistances([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Value);
        
        /// <summary>
        /// Sends RResistances In and Out, so the struct may come back changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        int SetResistances([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RResistances Value);
        
        /// <summary>
        /// Reads into an RNodalSupportStiffParams passed In and Out, a record separate from
        /// RStiffnesses.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        int GetStiffnessCalcParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportStiffParams Value);
        
        /// <summary>
        /// Sends RNodalSupportStiffParams In and Out, with DispId 230 pairing it with the getter at
        /// 229.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        int SetStiffnessCalcParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RNodalSupportStiffParams Value);
        
        /// <summary>
        /// Fills an RPadFootingDimensions passed by reference with In and Out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        int GetFootingDimensions([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPadFootingDimensions Value);
        
        /// <summary>
        /// Fills an RPadFootingParams passed by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        int GetFootingParams([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPadFootingParams Params);
        
        /// <summary>
        /// Fills RPadFootingParams_V153, a struct type distinct from RPadFootingParams, under its
        /// own DispId 235.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        int GetFootingParams_V153([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RPadFootingParams_V153 Params);
        /// <summary>
        /// A read-only property with DispId 250, returning its int directly rather than a result
        /// code. It carries no InternalCall attribute, yet as a member of a ComImport interface its
        /// getter still goes to the COM object. It takes the vtable slot after
        /// GetFootingParams_V153.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        int NodeId { get; }
    }
}
