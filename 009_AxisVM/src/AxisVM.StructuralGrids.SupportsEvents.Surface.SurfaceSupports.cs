/*
 * Declares the COM interop contracts through which managed code drives an application's structural
 * grids, surfaces and surface supports, and receives their events. The dual interfaces are called
 * through vtable slots in declaration order, and the DispIds matter only to late-bound IDispatch
 * callers. The event interfaces are dispatch-only, so incoming events are matched to methods
 * purely by DispId. Records travel by ref with In and Out, so each call copies the record to the
 * application and its contents back again; strings go as BSTRs and arrays as SAFEARRAYs of a fixed
 * element type. No state lives here: each member is a direct call into the COM object, and each
 * event interface is paired with delegates of identical signatures.
 */
namespace AxisVM
{
    /// <summary>
    /// Dual interface: calls bind through the vtable, so members must stay in this order and keep
    /// their signatures, or calls reach the wrong slot.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("C6399585-2484-48CA-A0F9-09C679217CFB")]
    public interface IAxisVMStructuralGrid
    {
        
        /// <summary>
        /// Params are passed by ref because the record is marshalled in both directions; the
        /// application may write back into the caller's copy.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddLine(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                string Title, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridLineParams StructuralGridLineParams);
        
        /// <summary>
        /// Title comes back as a BSTR that the marshaller turns into a managed string and frees.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetLine(
                [System.Runtime.InteropServices.In()] int Index, 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                out string Title, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridLineParams StructuralGridLineParams);
        
        /// <summary>
        /// Replaces the line at Index with Title and the record. The record is copied in and back
        /// out, so after the call the caller's variable holds whatever the application wrote into
        /// it, which need not equal what was sent. Reading the record with GetLine first gives a
        /// complete value to edit, because the whole record is always sent.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetLine(
            [System.Runtime.InteropServices.In()] int Index, 
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
                string Title, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridLineParams StructuralGridLineParams);
        
        /// <summary>
        /// Index is the only input and uses the same indexing as GetLine, SetLine and
        /// get_SpacingDirection. No member sets PreserveSig, so a failed HRESULT from the call is
        /// raised as a managed exception, and the int that comes back is the method's retval.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DeleteLine(
                [System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// SpecialName with the get_ prefix makes this the getter of an indexed property, so C#
        /// callers reach it as an accessor taking Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(211)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        EGridLineSpacingDirection get_SpacingDirection(
                    [System.Runtime.InteropServices.In()] int Index);
    }
    
    /// <summary>
    /// Dual interface over the grid collection: the vtable order of these members is binding and
    /// must not change.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("1397C3C6-F070-4FCC-A0CE-837DD77F57C6")]
    public interface IAxisVMStructuralGrids
    {
        
        /// <summary>
        /// Creates a grid from Name and the record. Because the record is In and Out, its fields
        /// may have changed on return, so read them after the call rather than reusing the values
        /// passed in. The int retval is passed through unchanged; nothing in this interface
        /// interprets it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Add(
                [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] 
            string Name, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridParams StructuralGridParams);
        
        /// <summary>
        /// All six labelling and spacing inputs are BSTRs marshalled as separate strings, with the
        /// X axis set first and the Y axis second; swapping the groups changes which axis gets
        /// which labels.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GenerateStructuralGrid([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PrefixX, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string StartCharX, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string RelativeSpacingX, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PrefixY, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string StartCharY, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string RelativeSpacingY, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridGenerationParams StructuralGridGenerationParams);
        
        /// <summary>
        /// Name is an out BSTR, so any value the caller held is ignored and replaced by a newly
        /// marshalled string. The record is ref, so it needs a value on entry (a default struct
        /// will do) even though the call is used to read it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetStructuralGridParams([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Name, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridParams StructuralGridParams);
        
        /// <summary>
        /// DispId 206 also appears on AddLine in IAxisVMStructuralGrid. DispIds are scoped to their
        /// own interface, so the two never clash, and the vtable binding of dual calls does not use
        /// them at all.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetStructuralGridParams([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStructuralGridParams StructuralGridParams);
        
        /// <summary>
        /// Removes the grid at Index. DispId 207 is shared with GetLine on the single-grid
        /// interface, which is harmless because each interface resolves its own DispIds.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Delete([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// get_Name and set_Name share DispId 208 because they are the two accessors of one indexed
        /// Name property; through IDispatch they differ only by the invoke kind.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string get_Name([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Value is the last parameter, after Index, as the COM property-put convention requires;
        /// moving it breaks the property mapping.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_Name([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
    }
    
    /// <summary>
    /// Events for the grid collection; Cleared, Deleted and Error are matched by DispIds 201 to
    /// 203, not by name.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("B0A84FF7-CBDC-4F44-B14F-ADE11F7A9D53")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMStructuralGridsEvents
    {
        
        /// <summary>
        /// Takes no arguments, so a handler of IAxisVMStructuralGridsEvents_ClearedEventHandler,
        /// which also takes none, is the only shape that binds to DispId 201.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Cleared();
        
        /// <summary>
        /// Index identifies the grid the application reports as deleted. It arrives as a single
        /// 32-bit int, matching IAxisVMStructuralGridsEvents_DeletedEventHandler.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Deleted([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// IDispatch delivers arguments by position, so Index must stay first and ErrorCode second.
        /// Renaming either parameter has no effect, but swapping their order would hand each value
        /// to the other parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int ErrorCode);
    }
    
    /// <summary>
    /// Delegates for the grid events; each must match its event method's signature, and
    /// ComVisible(false) keeps them out of COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMStructuralGridsEvents_ClearedEventHandler();
    
    /// <summary>
    /// The single int parameter mirrors Deleted at DispId 202. Adding or changing parameters here
    /// would stop the delegate matching the event method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMStructuralGridsEvents_DeletedEventHandler([System.Runtime.InteropServices.In()] int Index);
    
    /// <summary>
    /// Keeps the same two ints, in the same order, as Error at DispId 203, so a handler receives
    /// Index first and ErrorCode second.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMStructuralGridsEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int ErrorCode);


    /// <summary>
    /// Dispatch-only event interface for supports; its Error event uses DispId 201, while the
    /// collection event interfaces use DispId 203 for Error.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("6CD81003-B4EF-4CED-9AC3-AFC00CA52A3B")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMSupportsEvents
    {
        
        /// <summary>
        /// Two ints arrive by position: Index first, ErrCode second. This is the only member of
        /// IAxisVMSupportsEvents, so there is no Cleared or Deleted event for supports in this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error(
            [System.Runtime.InteropServices.In()] int Index, 
            [System.Runtime.InteropServices.In()] int ErrCode);
    }


    /// <summary>
    /// The second parameter is named ErrCode here and ErrorCode in the other error handlers. Only
    /// position and type matter for binding, so the names may differ without effect.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMSupportsEvents_ErrorEventHandler(
        [System.Runtime.InteropServices.In()] int Index, 
        [System.Runtime.InteropServices.In()] int ErrCode);

    /// <summary>
    /// Dual interface: the DispIds have gaps, but the vtable order of the declared members still
    /// fixes the binding, so members must not be reordered.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("3B79F6A9-E2C0-41EB-95B5-466888A95324")]
    public interface IAxisVMSurface
    {
        
        /// <summary>
        /// LineIds is marshalled as a SAFEARRAY of 32-bit ints (VT_I4); an array of another element
        /// type does not match this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Modify(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                System.Array LineIds, 
                [System.Runtime.InteropServices.In()] 
                int DomainId, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceAttr SurfaceAttr);
        
        /// <summary>
        /// The SAFEARRAY is created on the application side and handed back; the managed
        /// System.Array is built from it and holds 32-bit ints.
        /// </summary>
        [System.Runtime.InteropServices.DispId(211)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetContourPoints(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array ContourPoints);
        
        /// <summary>
        /// Same pattern as GetContourPoints: the out SAFEARRAY of VT_I4 is allocated by the
        /// application and surfaced as a System.Array whose elements are ints, so callers read it
        /// through System.Array members or a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(212)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetMidPoints(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array MidPoints);
        
        /// <summary>
        /// Reads the same RSurfaceAttr record that Modify takes. Because it is ref, the caller
        /// supplies a value on entry, and the application's values replace it on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSurfaceAttr(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceAttr Value);
        
        /// <summary>
        /// Writes the record back to the surface. The In and Out marshalling copies it back after
        /// the call, so the caller's variable may show the values the application actually kept.
        /// </summary>
        [System.Runtime.InteropServices.DispId(214)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetSurfaceAttr(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceAttr Value);
        
        /// <summary>
        /// Fills an RPoint3d passed by ref. Any values the caller puts in beforehand are sent but
        /// may be overwritten by the result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(215)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetNormalVector(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RPoint3d Value);
        
        /// <summary>
        /// Returns an RMatrix3x3 through a ref parameter in the same in-and-out way as
        /// GetNormalVector; the struct layout must match the application's record for the copy to
        /// be correct.
        /// </summary>
        [System.Runtime.InteropServices.DispId(216)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTrMatrix(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RMatrix3x3 Value);
        
        /// <summary>
        /// The array is In only, so it is marshalled to the application and never copied back.
        /// SetContourLines_vb is the by-ref form for callers that need the array passed by
        /// reference.
        /// </summary>
        [System.Runtime.InteropServices.DispId(217)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetContourLines(
                    [System.Runtime.InteropServices.In()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    System.Array LineIds);
        
        /// <summary>
        /// Takes no arguments and acts on this surface alone. The DispIds jump from 217 to 219
        /// here, which has no effect on vtable binding, where only declaration order counts.
        /// </summary>
        [System.Runtime.InteropServices.DispId(219)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DeleteReinforcementParameters();
        
        /// <summary>
        /// DesignCodeParameters is an opaque byte SAFEARRAY (VT_UI1); it pairs with the structured
        /// parameters and should be passed back unchanged to the setter.
        /// </summary>
        [System.Runtime.InteropServices.DispId(220)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetReinforcementParameters(
                [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RReinforcementParameters ReinforcementParameters, 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] 
                out System.Array DesignCodeParameters);
        
        /// <summary>
        /// Sends the structured record together with the byte SAFEARRAY that
        /// GetReinforcementParameters returns. The bytes are In only, while the record is copied
        /// back after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(221)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetReinforcementParameters(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RReinforcementParameters ReinforcementParameters, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] 
                System.Array DesignCodeParameters);
        
        /// <summary>
        /// The _vb variants take the array by ref, in and out, for callers that can only pass
        /// arrays by reference; they use separate DispIds and slots from Modify.
        /// </summary>
        [System.Runtime.InteropServices.DispId(226)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Modify_vb(
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Out()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                ref System.Array LineIds, 
                [System.Runtime.InteropServices.In()] 
                int DomainId, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceAttr SurfaceAttr);
        
        /// <summary>
        /// Because LineIds is ref with In and Out, the marshaller builds a new managed array from
        /// whatever SAFEARRAY comes back, so the caller's variable can point to a different array
        /// after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(227)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetContourLines_vb(
                    [System.Runtime.InteropServices.In()] 
                    [System.Runtime.InteropServices.Out()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    ref System.Array LineIds);
        
        /// <summary>
        /// Same data as SetReinforcementParameters, but the byte array is passed by ref so callers
        /// limited to by-reference arrays can use it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(231)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetReinforcementParameters_vb(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RReinforcementParameters ReinforcementParameters, 
                [System.Runtime.InteropServices.In()] 
                [System.Runtime.InteropServices.Out()] 
                [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] 
                ref System.Array DesignCodeParameters);
        
        /// <summary>
        /// Thicknesses arrive as doubles (VT_R8), unlike the int arrays used for ids elsewhere in
        /// this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(232)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetVariableThickness(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] 
                    out System.Array Thicknesses);
        
        /// <summary>
        /// Reads the surface's RSurfaceStiffnessFactors into the ref record. Like the other getters
        /// it needs an initialised struct on entry, because the parameter is also In.
        /// </summary>
        [System.Runtime.InteropServices.DispId(233)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSurfaceStiffnessFactors(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceStiffnessFactors Value);
        
        /// <summary>
        /// Sends an RSurfaceStiffnessFactors record, which is copied back on return. Pairing it
        /// with the getter lets a caller read, change some fields and write the full record.
        /// </summary>
        [System.Runtime.InteropServices.DispId(234)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetSurfaceStiffnessFactors(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RSurfaceStiffnessFactors Value);
        
        /// <summary>
        /// A read-write property, so C# get and set calls map to the get_ and put accessors, which
        /// share DispId 235. It is a separate member from the DomainId argument that Modify takes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(235)]
        int DomainId { get; set; }
        
        /// <summary>
        /// Read-only: only a getter is declared, and it returns a VT_I4 SAFEARRAY marshalled into a
        /// new System.Array on each read. SetContourLines and SetContourLines_vb are the ways to
        /// write the lines.
        /// </summary>
        [System.Runtime.InteropServices.DispId(236)]
        System.Array ContourLines { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] get; }
        /// <summary>
        /// Read-only int with no setter. Nothing in this interface ties its value to the length of
        /// the arrays that GetContourPoints or GetMidPoints return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(237)]
        int PointCount { get; }
    }
    
    /// <summary>
    /// Dual interface for a single surface support; the Get and Set pairs exchange the same record
    /// types in both directions.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("A395D80F-6220-4F2F-8FF2-6D5C2BBD3DAD")]
    public interface IAxisVMSurfaceSupport
    {
        
        /// <summary>
        /// Reads the support's RStiffnessesXYZ record through a ref parameter that is marshalled
        /// both ways, so the caller passes an initialised struct and receives the application's
        /// values.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetStiffnessesXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStiffnessesXYZ Value);
        
        /// <summary>
        /// Writes RStiffnessesXYZ, the same record type that AddSurfaceElasticFoundation and
        /// AddSurfacePasternakFoundation take when a support is created.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetStiffnessesXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStiffnessesXYZ Value);
        
        /// <summary>
        /// Reads RNonLinearityXYZ with the same in-and-out copy as the other getters in this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetNonLinearityXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RNonLinearityXYZ Value);
        
        /// <summary>
        /// Sends an RNonLinearityXYZ record; it is copied back after the call, so the caller's
        /// variable may be updated.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetNonLinearityXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RNonLinearityXYZ Value);
        
        /// <summary>
        /// Reads RResistancesXYZ through a ref parameter, following the same pattern as the
        /// stiffness and non-linearity getters.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetResistancesXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RResistancesXYZ Value);
        
        /// <summary>
        /// Writes RResistancesXYZ. The DispIds of the three Get and Set pairs run from 205 to 210
        /// without gaps, and the next member jumps to 212.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetResistancesXYZ(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RResistancesXYZ Value);
        
        /// <summary>
        /// The getter passes the double by ref for the result, but the setter takes it by value;
        /// the two signatures are not symmetric.
        /// </summary>
        [System.Runtime.InteropServices.DispId(212)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetPasternakStiffness(
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref double Value);
        
        /// <summary>
        /// Value is In only and passed by value, so nothing is copied back to the caller, unlike
        /// the getter, which writes its result into a ref double.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetPasternakStiffness(
            [System.Runtime.InteropServices.In()] double Value);
    }
    
    /// <summary>
    /// Collection of surface supports; Selected is an indexed property whose two accessors share
    /// DispId 203.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.Guid("74C728AC-DE22-4526-91EA-9E4433297532")]
    public interface IAxisVMSurfaceSupports
    {
        
        /// <summary>
        /// Returns ELongBoolean rather than bool, so the value crosses COM as that enum and is not
        /// converted to a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        ELongBoolean get_Selected(
                    [System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Property put for Selected: Index comes first and Value last, as the put convention
        /// needs, and it shares DispId 203 with get_Selected, differing only in invoke kind.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_Selected(
                    [System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] ELongBoolean Value);
        
        /// <summary>
        /// Removes the support at Index; a failed HRESULT is raised as an exception, and the int
        /// retval is returned as the application gives it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Delete(
                    [System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Takes no arguments; which supports are removed is decided on the application side. The
        /// int retval is returned unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DeleteSelected();
        
        /// <summary>
        /// Creates a support on the surface given by SurfaceId from three records in a fixed order:
        /// stiffnesses, non-linearity, then resistances. Each is In and Out, so all three may be
        /// updated on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddSurfaceElasticFoundation(
                [System.Runtime.InteropServices.In()] int SurfaceId, 
                [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStiffnessesXYZ StiffnessesXYZ, 
                [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RNonLinearityXYZ NonLinearityXYZ, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// Select is passed as ELongBoolean, the same enum that get_Selected and set_Selected use,
        /// so callers pass an enum value rather than a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SelectAll(
                    [System.Runtime.InteropServices.In()] ELongBoolean Select);
        
        /// <summary>
        /// Returns the ids as a VT_I4 SAFEARRAY allocated by the application; the out parameter
        /// means any array held by the caller is replaced rather than filled.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSelectedItemIds(
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    out System.Array ItemIds);
        
        /// <summary>
        /// ShearStiffness is passed by value between the by-ref records; the argument order must
        /// follow this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int AddSurfacePasternakFoundation(
                [System.Runtime.InteropServices.In()] int SurfaceId, 
                [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RStiffnessesXYZ StiffnessesXYZ, 
                [System.Runtime.InteropServices.In()] double ShearStiffness, 
                [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RNonLinearityXYZ NonLinearityXYZ, 
            [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// Maps support ids to surface ids; both arrays are VT_I4, and the output is allocated on
        /// the application side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(214)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BulkGetSurfaces(
                    [System.Runtime.InteropServices.In()] 
                    [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
                    System.Array SurfaceSupportIDs, 
            [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] 
            out System.Array SurfaceIDs);
    }
    
    /// <summary>
    /// Events for the surface-support collection, matched by DispId like the grid events.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("FABB8248-98F4-4BD6-BBB5-B3B322084EF3")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMSurfaceSupportsEvents
    {
        
        /// <summary>
        /// No arguments. DispId 201 here matches Cleared on the grid events, but each dispatch
        /// interface is resolved on its own.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Cleared();
        
        /// <summary>
        /// Index is the single 32-bit int that IAxisVMSurfaceSupportsEvents_DeletedEventHandler
        /// also takes, so a handler gets it in the same position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Deleted([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Index comes first and ErrorCode second, delivered by position through IDispatch;
        /// changing their order here or in the handler would swap the two values.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int ErrorCode);
    }
    
    /// <summary>
    /// Delegates mirroring the surface-support events; their signatures must stay equal to the
    /// interface methods.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMSurfaceSupportsEvents_ClearedEventHandler();
    
    /// <summary>
    /// Mirrors Deleted at DispId 202 with one int, so the delegate and the event method stay
    /// identical in shape.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMSurfaceSupportsEvents_DeletedEventHandler([System.Runtime.InteropServices.In()] int Index);
    
    /// <summary>
    /// Carries Index then ErrorCode as two ints, matching Error at DispId 203 in
    /// IAxisVMSurfaceSupportsEvents.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMSurfaceSupportsEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] int ErrorCode);
}
