/*
 * Exposes a COM object's shear capacity queries to .NET. The class is a ComImport wrapper: its
 * extern InternalCall methods have no managed body, so the runtime forwards each call to the COM
 * object behind it, and each DispId lets late-bound callers reach the same member. Per-surface
 * methods fill one caller-supplied RShearCapacities record and report the result through either a
 * Combination BSTR or plain out values. The All methods drop SurfaceId and instead return two
 * SafeArrays, one of records and one of BSTRs. Events are declared through the
 * IAxisVMShearCapacityEvents source interface. Every method returns an int whose meaning is set by
 * the COM side.
 */
namespace AxisVM
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// class AxisVMShearCapacityClass
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("F5F5AD3E-4AA7-43C8-AD9A-CAE2503ABFCD")]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMShearCapacityEvents\0\0")]
    public class AxisVMShearCapacityClass : IAxisVMShearCapacity, AxisVMShearCapacity, IAxisVMShearCapacityEvents_Event
    {
        /// <summary>
        /// Surface id, load case id, load level and analysis type go in by value. ShearCapacities
        /// is a ref record marshaled both in and out, so C# requires the caller to pass an assigned
        /// RShearCapacities, and the caller reads the values the COM side writes back into it.
        /// Combination is an out BSTR that becomes a managed string on return; the caller does not
        /// free it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(202)]
        public virtual extern int GetShearCapacitiesByLoadCaseId([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] int LoadCaseId, [System.Runtime.InteropServices.In()] int LoadLevel, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Uses the same marshaling as GetShearCapacitiesByLoadCaseId, but the second argument is a
        /// load combination id rather than a load case id. The record still has to be assigned
        /// before the call, because it is passed by ref in both directions.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(203)]
        public virtual extern int GetShearCapacitiesByLoadCombinationId([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] int LoadCombinationId, [System.Runtime.InteropServices.In()] int LoadLevel, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Takes no load case or combination id and no load level. The query is keyed by SurfaceId,
        /// MinMaxType, AnalysisType and an EShearCapacity Component, all passed by value as enums.
        /// Results come back through the same in/out record and out BSTR as the by-id methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(204)]
        public virtual extern int GetEnvelopeShearCapacities([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Has the same shape as GetEnvelopeShearCapacities with one extra input, an
        /// ECombinationType passed between MinMaxType and AnalysisType. Argument order matters
        /// here, because the COM side receives the arguments positionally.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(205)]
        public virtual extern int GetCriticalShearCapacities([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] ECombinationType CombinationType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Covers every surface at once, so there is no SurfaceId. Both outputs are out-only
        /// SafeArrays and need no initial value. The first holds VT_RECORD elements of type
        /// RShearCapacities, and the second holds BSTRs. Both arrive as an untyped System.Array, so
        /// elements must be cast when read. The sizes of the two arrays are set by the COM side;
        /// nothing in this signature ties them together.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(206)]
        public virtual extern int GetAllShearCapacitiesByLoadCaseId([System.Runtime.InteropServices.In()] int LoadCaseId, [System.Runtime.InteropServices.In()] int LoadLevel, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the all-surfaces counterpart of GetShearCapacitiesByLoadCombinationId. It takes a
        /// load combination id, a load level and an analysis type, and returns the same pair of out
        /// SafeArrays: RShearCapacities records and BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(207)]
        public virtual extern int GetAllShearCapacitiesByLoadCombinationId([System.Runtime.InteropServices.In()] int LoadCombinationId, [System.Runtime.InteropServices.In()] int LoadLevel, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the all-surfaces counterpart of GetEnvelopeShearCapacities. The MinMaxType,
        /// AnalysisType and Component enums are the only inputs, and results come back as a records
        /// array plus a strings array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(208)]
        public virtual extern int GetAllEnvelopeShearCapacities([System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the all-surfaces counterpart of GetCriticalShearCapacities. Its four enum inputs are
        /// in the same order as the per-surface method, minus SurfaceId, followed by the two out
        /// SafeArrays.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(209)]
        public virtual extern int GetAllCriticalShearCapacities([System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] ECombinationType CombinationType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Takes only SurfaceId. Load case, load level and analysis type are not parameters of this
        /// call, so any such selection is made on the COM side. The record is still passed by ref
        /// in both directions, and Combination comes back as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(217)]
        public virtual extern int ShearCapacitiesByLoadCaseId([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Mirrors ShearCapacitiesByLoadCaseId for load combinations. SurfaceId is the only input,
        /// and the result is written into the caller's assigned record plus an out string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(218)]
        public virtual extern int ShearCapacitiesByLoadCombinationId([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Is the reduced form of GetEnvelopeShearCapacities. MinMaxType, AnalysisType and
        /// Component are not parameters here, so only SurfaceId is sent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(219)]
        public virtual extern int EnvelopeShearCapacities([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Is the reduced form of GetCriticalShearCapacities. It takes only SurfaceId, and none of
        /// the four enum selectors are passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(220)]
        public virtual extern int CriticalShearCapacities([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Takes no inputs at all. It returns an out SafeArray of RShearCapacities records and an
        /// out SafeArray of BSTRs, both as untyped System.Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(221)]
        public virtual extern int AllShearCapacitiesByLoadCaseId([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the input-free counterpart of GetAllShearCapacitiesByLoadCombinationId, with the same
        /// two out SafeArrays.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(222)]
        public virtual extern int AllShearCapacitiesByLoadCombinationId([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the input-free counterpart of GetAllEnvelopeShearCapacities. It returns records and
        /// strings as two System.Array values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(223)]
        public virtual extern int AllEnvelopeShearCapacities([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Is the input-free counterpart of GetAllCriticalShearCapacities, with the same out
        /// SafeArray pair.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(224)]
        public virtual extern int AllCriticalShearCapacities([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out  System.Array ShearCapacities, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Combinations);

        /// <summary>
        /// Takes the same inputs as GetEnvelopeShearCapacities but reports differently. Instead of
        /// a Combination BSTR it returns two plain out ints, LoadCaseOrCombinationId and LoadLevel,
        /// so no string marshaling happens on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(228)]
        public virtual extern int GetEnvelopeShearCapacities2([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] out int LoadCaseOrCombinationId, [System.Runtime.InteropServices.Out()] out int LoadLevel);

        /// <summary>
        /// Takes the same inputs as GetCriticalShearCapacities. Beyond the record, it returns an
        /// ECombinationType and two out SafeArrays: Factors holds VT_R8 elements (doubles) and
        /// LoadCaseIds holds VT_I4 elements (ints), both as untyped System.Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(229)]
        public virtual extern int GetCriticalShearCapacities2([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] EMinMaxType MinMaxType, [System.Runtime.InteropServices.In()] ECombinationType CombinationType, [System.Runtime.InteropServices.In()] EAnalysisType AnalysisType, [System.Runtime.InteropServices.In()] EShearCapacity Component, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] out  ECombinationType CriticalCombinationType, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_R8)] out  System.Array Factors, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_I4)] out  System.Array LoadCaseIds);

        /// <summary>
        /// Is the reduced form of GetEnvelopeShearCapacities2. SurfaceId is the only input, and the
        /// two out ints replace the string result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(232)]
        public virtual extern int EnvelopeShearCapacities2([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] out int LoadCaseOrCombinationId, [System.Runtime.InteropServices.Out()] out int LoadLevel);

        /// <summary>
        /// Is the reduced form of GetCriticalShearCapacities2. SurfaceId is the only input, and it
        /// has the same outputs: the record, CriticalCombinationType, and the double and int
        /// SafeArrays.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(233)]
        public virtual extern int CriticalShearCapacities2([System.Runtime.InteropServices.In()] int SurfaceId, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RShearCapacities ShearCapacities, [System.Runtime.InteropServices.Out()] out  ECombinationType CriticalCombinationType, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_R8)] out  System.Array Factors, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_I4)] out  System.Array LoadCaseIds);

        /// <summary>
        /// Takes an ELongBoolean enum passed by value rather than a .NET bool, so the argument
        /// crosses to COM as that enum's integer value with no bool conversion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(234)]
        public virtual extern int SetUserCreep([System.Runtime.InteropServices.In()] ELongBoolean Creep);
    }
}
