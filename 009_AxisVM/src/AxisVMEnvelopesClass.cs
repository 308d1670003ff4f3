/*
 * Exposes a COM coclass that manages a collection of envelopes, each a named set of load case IDs
 * and load combination IDs tied to an analysis type. Every member is an extern call that the
 * runtime forwards to the COM object. Callers locate an envelope with one of the IndexOf methods
 * or by position below Count, then pass that index to the accessors. Lists of IDs cross the
 * boundary as SafeArrays of 32-bit integers passed by reference, so the server can read them and
 * write them back.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid lets the runtime create and bind the COM object. The
    /// ComSourceInterfaces string is a null-separated list of event interface names ending in a
    /// double null, and IAxisVMEnvelopesEvents_Event exposes those events as .NET events.
    /// </summary>
    [ComImport]
    [Guid("B1917A59-F926-4DF9-AF1B-49F8823636CF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMEnvelopesEvents\0\0")]
    public class AxisVMEnvelopesClass : IAxisVMEnvelopes, AxisVMEnvelopes, IAxisVMEnvelopesEvents_Event
    {
        /// <summary>
        /// Each DispId is the IDispatch member ID the server expects for this member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(202)]
        public extern virtual int ClearUserEnvelopes();
        [DispId(203), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int Delete([In] int Index);
        /// <summary>
        /// Both arrays are passed by reference with In and Out, so the server may replace the
        /// caller's arrays after the call returns.
        /// </summary>
        [DispId(206), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] EAnalysisType AnalysisType, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LoadCaseIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array LoadCombinationIds);
        /// <summary>
        /// Finds an envelope by matching a SafeArray of ELongBoolean records against the envelopes
        /// of the given analysis type.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int IndexOf([In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ELongBoolean)), In, Out] ref Array Envelope);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd0)]
        public extern virtual int IndexOfName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int IndexOfStandard([In] EAnalysisType AnalysisType, [In] EEnvelopeGroup EnvelopeGroup);
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int IndexOfUID([In] int EnvelopeUID);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd3)]
        public extern virtual int IndexOfDefault([In] EAnalysisType AnalysisType);
        /// <summary>
        /// get_Name and set_Name share DispId 0xd4, so COM treats them as the getter and setter of
        /// one indexed Name property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xd4)][return: MarshalAs(UnmanagedType.BStr)]
        public extern virtual string get_Name([In] int Index);
        [DispId(0xd4), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void set_Name([In] int Index, [MarshalAs(UnmanagedType.BStr), In] string Value);
        /// <summary>
        /// Fills the two by-reference arrays with the envelope's load case IDs and load combination
        /// IDs.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int GetEnvelope([In] int Index, [Out, In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LoadCaseIds, [Out, In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LoadCombinationIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd6)]
        public extern virtual int SetEnvelope([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array LoadCaseIds, [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In] ref Array LoadCombinationIds);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xd7)]
        public extern virtual EAnalysisType get_AnalysisType([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0xd8)]
        public extern virtual EEnvelopeGroup get_Group([In] int Index);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int Update();
        /// <summary>
        /// Results come back through the ResultBlocks array, and SetResultBlocks takes an array in
        /// the same form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xda)]
        public extern virtual int GetResultBlocks([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array ResultBlocks);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdb)]
        public extern virtual int SetResultBlocks([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array ResultBlocks);
        [DispId(220), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual ELongBoolean get_IsUser([In] int Index);
        [DispId(221), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int get_EnvelopeUID([In] int Index);
        /// <summary>
        /// Only a getter is declared, so callers can read the number of envelopes but cannot set
        /// it.
        /// </summary>
        [DispId(201)]
        public extern virtual int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
