/*
 * Declares COM-imported coclasses whose every member is an extern InternalCall method. The
 * runtime's COM interop forwards each call to the native object registered under the class's Guid,
 * and no managed code or state lives here. Each class implements its dispatch interface, a coclass
 * interface and an event interface, and each member carries the DispId that late-bound callers
 * use. Single values travel as ints, enums and structs passed by ref, which the marshaler copies
 * in and back out. Lists come back as SAFEARRAYs converted to System.Array: VT_RECORD elements map
 * to the named struct, VT_BSTR to strings and VT_I4 to ints.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM {
    /// <summary>
    /// IAxisVMVelocity
    /// </summary>
    [ComImport()]
    [Guid("9E952FFC-9C3A-4088-B3E2-4079889AA4AA")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IAxisVMVelocityEvents))]
    public class AxisVMVelocityClass : 
        IAxisVMVelocity,
        AxisVMVelocity,
        IAxisVMVelocityEvents_Event {
        
        /// <summary>
        /// Takes a node, load case, time step and analysis type. The ref struct is sent in and
        /// overwritten with the returned values, and the combination text arrives as a BSTR
        /// marshaled into the out string.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetNodalVelocityByLoadCaseId([In()] int NodeId, [In()] int LoadCaseId, [In()] int TimeStep, [In()] EAnalysisType AnalysisType, [In()] [Out()] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Envelope counterpart of the call above. Instead of a load case and time step, it takes a
        /// min or max choice and one EVelocity component, and it fills the same RVelocityValues
        /// struct and combination string for one node.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeNodalVelocity([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EVelocity Component, [In()] [Out()] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Returns the nodal velocity of all nodes by the specified load case identifier.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllNodalVelocitiesByLoadCaseId([In()] int LoadCaseId, [In()] int TimeStep, [In()] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVelocityValues))] out System.Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// Whole-model form of the envelope query. Rather than taking a NodeId, it returns two
        /// SAFEARRAYs, one of RVelocityValues records and one of BSTR strings. The marshaler
        /// allocates both managed arrays, so callers need not size them beforehand.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEnvelopeNodalVelocities([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EVelocity Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVelocityValues))] out System.Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// Takes only a NodeId; load case, time step and analysis type are not arguments here. The
        /// ref struct and combination string are filled as in GetNodalVelocityByLoadCaseId.
        /// </summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int NodalVelocityByLoadCaseId([In()] int NodeId, [In()] [Out()] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Node-level envelope call with no min/max, analysis type or component arguments, unlike
        /// GetEnvelopeNodalVelocity, which takes them explicitly.
        /// </summary>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeNodalVelocity([In()] int NodeId, [In()] [Out()] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no input: only the two out SAFEARRAYs, of RVelocityValues records and BSTR
        /// strings, cross the interface.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AllNodalVelocitiesByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVelocityValues))] out System.Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// Same out-array shape as AllNodalVelocitiesByLoadCaseId, reached under DispId 213.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AllEnvelopeNodalVelocities([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVelocityValues))] out System.Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
    }
    
    /// <summary>
    /// IAxisVMVerticalDisplacements
    /// </summary>
    [ComImport()]
    [Guid("2AA63602-B75C-4AC3-8E79-277E6C2CAAE6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IAxisVMVerticalDisplacementsEvents))]
    public class AxisVMVerticalDisplacementsClass : 
        IAxisVMVerticalDisplacements,
        AxisVMVerticalDisplacements,
        IAxisVMVerticalDisplacementsEvents_Event {
        
        /// <summary>
        /// Vertical displacement envelope for one node, chosen by an envelope id and an
        /// EVerticalDisplacement component. The RVerticalDisplacementValues struct is copied in and
        /// back out, and the combination is returned as a BSTR string.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeNodalDisplacement([In()] int NodeId, [In()] int EnvelopeID, [In()] EVerticalDisplacement Component, [In()] [Out()] ref RVerticalDisplacementValues VerticalDisplacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Whole-model form that returns a single SAFEARRAY of RVerticalDisplacementValues records.
        /// Unlike the velocity array queries, no array of combination strings comes back.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEnvelopeNodalDisplacements([In()] int EnvelopeID, [In()] EVerticalDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVerticalDisplacementValues))] out System.Array VerticalDisplacements);
        
        /// <summary>
        /// Takes just a NodeId; the envelope id and component are not arguments here.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeNodalDisplacement([In()] int NodeId, [In()] [Out()] ref RVerticalDisplacementValues VerticalDisplacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no input and yields a single out array of RVerticalDisplacementValues records.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AllEnvelopeNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RVerticalDisplacementValues))] out System.Array VerticalDisplacements);
    }
    
    /// <summary>
    /// IAxisVMVirtualBeams
    /// </summary>
    [ComImport()]
    [Guid("BE4A5F1C-B3C1-47F5-B32A-9EAF373686F6")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IAxisVMVirtualBeamsEvents))]
    public class AxisVMVirtualBeamsClass : 
        IAxisVMVirtualBeams,
        AxisVMVirtualBeams,
        IAxisVMVirtualBeamsEvents_Event {
        
        /// <summary>
        /// Marked SpecialName, so this is the getter of an indexed property keyed by an object
        /// Index and a ChainIndex. It returns a double directly rather than an int.
        /// </summary>
        [DispId(203)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern double get_Length([In()] int Index, [In()] int ChainIndex);
        
        /// <summary>
        /// Indexed property getter that returns the EVirtualBeamType enum for an object Index.
        /// </summary>
        [DispId(204)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern EVirtualBeamType get_VirtualBeamType([In()] int Index);
        
        /// <summary>
        /// Returns the domain ids of one object as a VT_I4 SAFEARRAY, marshaled into a System.Array
        /// of ints.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDomains([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
        
        /// <summary>
        /// Takes the Index of one object; the int result is handed back unchanged from the COM
        /// call.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Delete([In()] int Index);
        
        /// <summary>
        /// Takes no arguments and, unlike Delete, names no object.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Clear();
        
        /// <summary>
        /// Looks up by name: the managed string is marshaled as a BSTR, and the int result comes
        /// straight from the COM call.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int IndexOf([In()] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// DomainIds is a VT_I4 SAFEARRAY passed by ref, so the marshaler sends the caller's array
        /// and may replace the reference with the array the COM side returns. The
        /// EVBDomainsDuplicateMode value travels alongside, and the params struct is likewise
        /// copied in and back.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddNewVirtualBeam([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array DomainIds, [In()] EVBDomainsDuplicateMode DuplicateMode, [In()] [Out()] ref RVirtualBeamParams VirtualBeamParams);
        
        /// <summary>
        /// Adds one DomainId to the object at Index, passing the same EVBDomainsDuplicateMode enum
        /// that AddNewVirtualBeam takes.
        /// </summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddNewDomainToVirtualBeam([In()] int Index, [In()] int DomainId, [In()] EVBDomainsDuplicateMode DuplicateMode);
        
        /// <summary>
        /// As in AddNewVirtualBeam, DomainIds is passed by ref as a VT_I4 SAFEARRAY, so the
        /// caller's variable can hold a different array after the call.
        /// </summary>
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ModifyDomains([In()] int Index, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array DomainIds, [In()] EVBDomainsDuplicateMode DuplicateMode);
        
        /// <summary>
        /// Reads into a caller-supplied RVirtualBeamParams struct. Because it is [In][Out] ref, its
        /// fields go to COM and the returned fields overwrite them.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetVirtualBeamParams([In()] int Index, [In()] [Out()] ref RVirtualBeamParams VirtualBeamParams);
        
        /// <summary>
        /// Strip counterpart of GetVirtualBeamParams, using the RVirtualStripParams struct.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetVirtualStripParams([In()] int Index, [In()] [Out()] ref RVirtualStripParams VirtualStripParams);
        
        /// <summary>
        /// Although this sets values, the struct is still [In][Out] ref, so the caller's copy can
        /// be changed on return.
        /// </summary>
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetVirtualBeamParams([In()] int Index, [In()] [Out()] ref RVirtualBeamParams VirtualBeamParams);
        
        /// <summary>
        /// Strip counterpart of SetVirtualBeamParams, with the same in-and-out copying of
        /// RVirtualStripParams.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetVirtualStripParams([In()] int Index, [In()] [Out()] ref RVirtualStripParams VirtualStripParams);
        
        /// <summary>
        /// Returns an array of points of the given chain of a virtual object.
        /// </summary>
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCenterCoordinates([In()] int Index, [In()] int ChainIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out System.Array CenterCoordinates);
        
        /// <summary>
        /// Indexed getter taking only an object Index. The chain-based members get_Length,
        /// get_SectionCount, GetCenterCoordinates and GetReductionPointCoordinates take this Index
        /// plus a ChainIndex.
        /// </summary>
        [DispId(217)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_ChainCount([In()] int Index);
        
        /// <summary>
        /// Indexed getter keyed by the same Index and ChainIndex pair that get_Length uses.
        /// </summary>
        [DispId(218)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_SectionCount([In()] int Index, [In()] int ChainIndex);
        
        /// <summary>
        /// Unlike AddNewVirtualBeam, it takes no domain array or duplicate mode. Only the
        /// RVirtualStripParams struct crosses, copied in and back.
        /// </summary>
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddNewVirtualStrip([In()] [Out()] ref RVirtualStripParams VirtualStripParams);
        
        /// <summary>
        /// Indexed getter mapping an Index to an int, whereas get_IndexOfUID takes an int UID as
        /// its key.
        /// </summary>
        [DispId(220)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_UID([In()] int Index);
        
        /// <summary>
        /// Takes a UID rather than an Index and returns an int.
        /// </summary>
        [DispId(221)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int get_IndexOfUID([In()] int UID);
        
        /// <summary>
        /// Same Index and ChainIndex inputs and the same RPoint3d record SAFEARRAY output as
        /// GetCenterCoordinates, under a different DispId.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetReductionPointCoordinates([In()] int Index, [In()] int ChainIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out System.Array ReductionPointCoordinates);
        
        /// <summary>
        /// Same signature as GetDomains, with an Index in and a VT_I4 SAFEARRAY of ids out, reached
        /// under DispId 223.
        /// </summary>
        [DispId(223)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetExtendedDomainList([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array DomainIds);
    }
    
    /// <summary>
    /// IAxisVMWindLoad
    /// </summary>
    [ComImport()]
    [Guid("3118095A-6854-498E-B97A-C3172CB032BB")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IAxisVMWindLoad))]
    public class AxisVMWindLoadClass : 
        IAxisVMWindLoad,
        AxisVMWindLoad,
        IAxisVMWindLoad_Event {
        
        /// <summary>
        /// Params is passed by value with [In] only, so changes made on the COM side never reach
        /// the caller's struct. LoadPanels is an input-only SAFEARRAY of ints.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Add([In()] RWindSubStructParams Params, [In()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadPanels);
        
        /// <summary>
        /// Takes the Index of one entry and passes the COM call's int result straight back.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Delete([In()] int Index);
        
        /// <summary>
        /// Reload and calculate the wind action into wind cases.
        /// </summary>
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CreateWindCases();
        
        /// <summary>
        /// Delete all wind cases connected to wind load data.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int DeleteWindCases();
    }
    
    /// <summary>
    /// IAxisVMWindSubStructure
    /// </summary>
    [ComImport()]
    [Guid("054FF4D3-3B7C-496A-B5A9-FA7998DEC869")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces(typeof(IAxisVMWindSubStructure))]
    public class AxisVMWindSubStructureClass : 
        IAxisVMWindSubStructure,
        AxisVMWindSubStructure,
        IAxisVMWindSubStructure_Event {
        
        /// <summary>
        /// Sends the panel list as an input-only VT_I4 SAFEARRAY. The managed array is not passed
        /// by ref, so the call cannot swap it for another.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetPanels([In()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array LoadPanels);
        
        /// <summary>
        /// Read side of SetPanels: the ids come back through the out parameter in a newly marshaled
        /// System.Array of ints.
        /// </summary>
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetPanels([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LoadPanels);
    }
}
