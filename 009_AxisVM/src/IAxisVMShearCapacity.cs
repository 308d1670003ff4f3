/*
 * Declares the dual COM interface through which managed code reads shear capacity results for
 * surfaces from the COM server; no method has a managed body, and every call is forwarded by the
 * runtime to the COM object. Per-surface queries fill one RShearCapacities record by reference.
 * All-surface queries return a SafeArray of those records beside a second array of combination
 * strings. The Get variants take selectors such as load case or combination, load level, analysis
 * type, extreme and component, while the shorter-named variants take only a surface id or nothing.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMShearCapacity
    /// </summary>
    [ComImport()]
    [Guid("14A243BA-CEBF-44DD-9C7B-36E619507C56")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMShearCapacity
    {
        
        /// <summary>
        /// Because the interface is dual and ComImport, the order in which members are declared
        /// fixes the vtable slot each one binds to, so members must not be reordered or inserted,
        /// and each DispId must equal the server's dispatch id. ShearCapacities is marshaled to the
        /// server and copied back, so the caller's struct is overwritten with the results, and
        /// Combination arrives as a BSTR converted to a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        int GetShearCapacitiesByLoadCaseId(
                        [In] int SurfaceId, 
                        [In] int LoadCaseId, 
                        [In] int LoadLevel, 
                        [In] EAnalysisType AnalysisType, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Same shape as the load-case query, but the second argument selects a load combination
        /// instead of a load case; the record and combination string come back the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        int GetShearCapacitiesByLoadCombinationId(
                        [In] int SurfaceId, 
                        [In] int LoadCombinationId, 
                        [In] int LoadLevel, 
                        [In] EAnalysisType AnalysisType, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Envelope query for one surface: MinMaxType picks the extreme and Component picks the
        /// shear capacity quantity, with no load case or level argument; the governing combination
        /// is returned as text.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        int GetEnvelopeShearCapacities(
                        [In] int SurfaceId, 
                        [In] EMinMaxType MinMaxType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Like the envelope query but adds CombinationType, which narrows the search to the chosen
        /// kind of combination before the result is written into ShearCapacities.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        int GetCriticalShearCapacities(
                        [In] int SurfaceId, 
                        [In] EMinMaxType MinMaxType, 
                        [In] ECombinationType CombinationType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// All-surface form of the load-case query with no SurfaceId: ShearCapacities comes back as
        /// a SafeArray of RShearCapacities records in a managed Array that callers must cast or
        /// index as that struct type, and Combinations is a separate Array of strings converted
        /// from BSTRs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int GetAllShearCapacitiesByLoadCaseId(
                        [In] int LoadCaseId, 
                        [In] int LoadLevel, 
                        [In] EAnalysisType AnalysisType, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// All-surface counterpart of the load-combination query, returning the same pair of record
        /// and string arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        int GetAllShearCapacitiesByLoadCombinationId(
                        [In] int LoadCombinationId, 
                        [In] int LoadLevel, 
                        [In] EAnalysisType AnalysisType, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// All-surface envelope query; MinMaxType and Component mean the same as in the per-surface
        /// envelope call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        int GetAllEnvelopeShearCapacities(
                        [In] EMinMaxType MinMaxType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// All-surface critical query; it adds CombinationType to the envelope arguments, mirroring
        /// the per-surface critical call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        int GetAllCriticalShearCapacities(
                        [In] EMinMaxType MinMaxType, 
                        [In] ECombinationType CombinationType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);

        /// <summary>
        /// Takes only the surface id, without load case, level or analysis type, so this call
        /// passes none of those selections; results return through the same by-reference record and
        /// string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        int ShearCapacitiesByLoadCaseId(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Combination counterpart of the short load-case query, with the same reduced argument
        /// list.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        int ShearCapacitiesByLoadCombinationId(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>
        /// Short envelope form: no MinMaxType, AnalysisType or Component argument is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        int EnvelopeShearCapacities(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Short critical form: neither CombinationType nor the extreme, analysis or component
        /// selectors are passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        int CriticalShearCapacities(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no selectors at all and returns the records and combination strings for every
        /// surface as two SafeArrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        int AllShearCapacitiesByLoadCaseId(
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Combination counterpart of the argument-free all-surface load-case query.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        int AllShearCapacitiesByLoadCombinationId(
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Argument-free all-surface envelope query returning record and string arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        int AllEnvelopeShearCapacities(
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Argument-free all-surface critical query returning record and string arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(224)]
        int AllCriticalShearCapacities(
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RShearCapacities))] out Array ShearCapacities, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        
        /// <summary>
        /// Same inputs as GetEnvelopeShearCapacities, but the governing source comes back as two
        /// plain ints, a load case or combination id and a load level, instead of a combination
        /// string; both are out-only, so their values on entry are not sent.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        int GetEnvelopeShearCapacities2(
                        [In] int SurfaceId, 
                        [In] EMinMaxType MinMaxType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        out int LoadCaseOrCombinationId, 
                        out int LoadLevel);
        
        /// <summary>
        /// Same inputs as GetCriticalShearCapacities, but the governing combination is described by
        /// parts: CriticalCombinationType as the enum, Factors as a SafeArray of doubles (VT_R8)
        /// and LoadCaseIds as a SafeArray of 32-bit ints (VT_I4); nothing in the declaration ties
        /// the lengths of the two arrays together.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        int GetCriticalShearCapacities2(
                        [In] int SurfaceId, 
                        [In] EMinMaxType MinMaxType, 
                        [In] ECombinationType CombinationType, 
                        [In] EAnalysisType AnalysisType, 
                        [In] EShearCapacity Component, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        out ECombinationType CriticalCombinationType, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Factors, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LoadCaseIds);
        
        /// <summary>
        /// Short envelope form that reports the governing id and load level as ints, like
        /// GetEnvelopeShearCapacities2 but without its selector arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        int EnvelopeShearCapacities2(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        out int LoadCaseOrCombinationId, 
                        out int LoadLevel);
        
        /// <summary>
        /// Short critical form returning the combination type, factor array and load case id array,
        /// like GetCriticalShearCapacities2 without its selector arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        int CriticalShearCapacities2(
                        [In] int SurfaceId, 
                        [In, Out] ref RShearCapacities ShearCapacities, 
                        out ECombinationType CriticalCombinationType, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Factors, 
                        [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LoadCaseIds);
        /// <summary>
        /// Takes an ELongBoolean enum rather than a .NET bool, so the value crosses as the enum's
        /// underlying integer with no bool marshaling conversion; no shear data is returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        int SetUserCreep(
                        [In] ELongBoolean Creep);
    }
}
