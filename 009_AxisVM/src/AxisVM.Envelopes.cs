/*
 * Declares how .NET code reaches the server's envelope collection over COM. IAxisVMEnvelopes
 * carries the calls. IAxisVMEnvelopesEvents is the dispatch interface the server calls back with
 * an index and an error code, and the delegate passes that same pair to .NET handlers. Envelopes
 * are addressed by an int Index: the IndexOf, IndexOfName, IndexOfStandard, IndexOfUID and
 * IndexOfDefault members take other keys and return an int, and per-index members such as
 * get_Name, GetEnvelope or get_IsUser take one. Id lists cross the boundary as by-ref SAFEARRAYs
 * of 32-bit ints, so the server can hand back a different array.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
namespace AxisVM
{
    /// <summary>
    /// Dual interface, so calls can go through the vtable or through IDispatch by DispId; method
    /// order and DispIds must stay as declared to match the server's type library.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("AEB4BE16-ED1B-44BE-867B-C69F3DF81D06")]
    [ComImport]
    public interface IAxisVMEnvelopes
    {
        /// <summary>
        /// Method DispIds start at 202 because 201 belongs to Count. Count is declared last, so in
        /// the vtable it still comes after every method.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ClearUserEnvelopes();
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Delete([In] int Index);
        /// <summary>
        /// Both id arrays are SAFEARRAYs of VT_I4, so their elements must be Int32. Because they
        /// are [In][Out] by ref, after the call the caller's variables may refer to arrays the
        /// server supplied.
        /// </summary>
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Add([In][MarshalAs(UnmanagedType.BStr)] string Name, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCaseIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCombinationIds);
        /// <summary>
        /// Unlike the id arrays, Envelope is a SAFEARRAY of VT_RECORD elements typed as
        /// ELongBoolean, so its elements must be ELongBoolean values rather than int or bool.
        /// </summary>
        [DispId(207)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOf([In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(ELongBoolean))][In][Out] ref Array Envelope);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOfName([In][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOfStandard([In] EAnalysisType AnalysisType, [In] EEnvelopeGroup EnvelopeGroup);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOfUID([In] int EnvelopeUID);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int IndexOfDefault([In] EAnalysisType AnalysisType);
        /// <summary>
        /// C# cannot declare a named property that takes a parameter. The Name property indexed by
        /// Index therefore appears as separate get_Name and set_Name methods marked SpecialName.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [SpecialName]
        string get_Name([In] int Index);
        /// <summary>
        /// Shares DispId 212 with get_Name. IDispatch tells the two apart by invoke kind (property
        /// get versus property put), so both must keep the same id.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_Name([In] int Index, [In][MarshalAs(UnmanagedType.BStr)] string Value);
        /// <summary>
        /// GetEnvelope and SetEnvelope take the same pair of ref VT_I4 arrays as Add. Arrays
        /// obtained for one Index therefore have the right shape to pass to SetEnvelope for
        /// another.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetEnvelope([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCaseIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCombinationIds);
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetEnvelope([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCaseIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array LoadCombinationIds);
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        EAnalysisType get_AnalysisType([In] int Index);
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        EEnvelopeGroup get_Group([In] int Index);
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int Update();
        /// <summary>
        /// GetResultBlocks and SetResultBlocks share one shape: an Index plus an in/out VT_I4
        /// SAFEARRAY, the same form as the id lists.
        /// </summary>
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetResultBlocks([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array ResultBlocks);
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SetResultBlocks([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)][In][Out] ref Array ResultBlocks);
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        ELongBoolean get_IsUser([In] int Index);
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_EnvelopeUID([In] int Index);
        /// <summary>
        /// The only member without InternalCall. As a get-only property it maps to a single
        /// property-get under DispId 201.
        /// </summary>
        [DispId(201)]
        int Count { get; }
    }
    /// <summary>
    /// Dispatch-only outgoing interface; the server raises Error by DispId 201, so that id must not
    /// change.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("0A490CB3-6253-4F30-B1DF-49903B8AECB4")]
    [ComImport]
    public interface IAxisVMEnvelopesEvents
    {
        /// <summary>
        /// The pair (Index, ErrorCode) matches the delegate below argument for argument, so a sink
        /// can forward the call unchanged.
        /// </summary>
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Error([In] int Index, [In] int ErrorCode);
    }
    /// <summary>
    /// ComVisible(false) keeps this handler type out of COM registration; it only carries the same
    /// two arguments as the Error event to .NET subscribers.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMEnvelopesEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);
}
