/*
 * Wraps a COM class whose methods read nodal acceleration results, either for one load case and
 * time step or as min/max envelopes, for one node or for all nodes. Each method is an extern
 * InternalCall, so the runtime forwards the call through the COM interface using the listed DispId
 * and marshalling attributes. Every method returns an int from the COM side. Single-node methods
 * fill a caller-supplied RAccelerationValues struct by reference and return one BSTR combination
 * string. The "All" variants return two SAFEARRAYs as System.Array: RAccelerationValues records
 * and BSTR combination strings. The DispId 210 to 213 variants take no load case, time step,
 * analysis type or component arguments.
 */
namespace AxisVM {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid makes `new AxisVMAccelerationClass()` activate the registered COM
    /// class by that CLSID instead of running managed code. ClassInterfaceType.None means callers
    /// reach the object only through the implemented interfaces. ComSourceInterfaces names the
    /// outgoing event interface as a double-null-terminated list, and FCanCreate marks the type as
    /// creatable.
    /// </summary>
    [ComImport()]
    [Guid("BE7174E1-08DD-42A2-8046-7967CD2E0FFC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMAccelerationEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMAccelerationClass : IAxisVMAcceleration, AxisVMAcceleration, IAxisVMAccelerationEvents_Event {
        
        /// <summary>
        /// GetNodalAccelerationByLoadCaseId Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern int GetNodalAccelerationByLoadCaseId([In()] int NodeId, [In()] int LoadCaseId, [In()] int TimeStep, [In()] EAnalysisType AnalysisType, [In()] [Out()] ref RAccelerationValues AccelerationValues, [Out()] [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// GetEnvelopeNodalAcceleration Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        public virtual extern int GetEnvelopeNodalAcceleration([In()] int NodeId, [In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EAcceleration Component, [In()] [Out()] ref RAccelerationValues AccelerationValues, [Out()] [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// GetAllNodalAccelerationsByLoadCaseId Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int GetAllNodalAccelerationsByLoadCaseId([In()] int LoadCaseId, [In()] int TimeStep, [In()] EAnalysisType AnalysisType, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RAccelerationValues))] out System.Array AccelerationValues, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// GetAllEnvelopeNodalAccelerations Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int GetAllEnvelopeNodalAccelerations([In()] EMinMaxType MinMaxType, [In()] EAnalysisType AnalysisType, [In()] EAcceleration Component, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RAccelerationValues))] out System.Array AccelerationValues, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// NodalAccelerationByLoadCaseId Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int NodalAccelerationByLoadCaseId([In()] int NodeId, [In()] [Out()] ref RAccelerationValues AccelerationValues, [Out()] [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// EnvelopeNodalAcceleration Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int EnvelopeNodalAcceleration([In()] int NodeId, [In()] [Out()] ref RAccelerationValues AccelerationValues, [Out()] [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// AllNodalAccelerationsByLoadCaseId Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int AllNodalAccelerationsByLoadCaseId([Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RAccelerationValues))] out System.Array AccelerationValues, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// AllEnvelopeNodalAccelerations Method
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int AllEnvelopeNodalAccelerations([Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RAccelerationValues))] out System.Array AccelerationValues, [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out System.Array Combinations);
    }
}
