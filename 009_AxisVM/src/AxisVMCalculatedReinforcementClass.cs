/*
 * Declares a COM-imported class whose method and property bodies are all supplied by the runtime,
 * so each call is marshaled to the COM object created from the Guid and the managed side keeps no
 * state or logic. Single-surface queries fill one RReinforcements record passed by reference and
 * report the governing combination as a string, or as ids in the newer forms. The All… queries
 * return SAFEARRAYs that the marshaler turns into managed Arrays. EnvelopeUID and AnalysisType are
 * read and written on the server object. The event interface lets callers attach handlers to
 * events raised by that object.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None generates no class interface, so members are reached through the
    /// implemented interfaces. FCanCreate together with ComImport lets new create the object from
    /// the Guid. The ComSourceInterfaces value is a null-terminated list of event interface names.
    /// </summary>
    [Guid("1D189D13-5AEF-4DC6-843A-94FB0D03E073"), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("AxisVM.IAxisVMCalculatedReinforcementEvents\x0\0"), ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class AxisVMCalculatedReinforcementClass : IAxisVMCalculatedReinforcement, IAxisVMCalculatedReinforcementEvents_Event, AxisVMCalculatedReinforcement
    {
        /// <summary>
        /// Reinforcements is marshaled both ways: values the caller sets go to the server, and
        /// fields the server writes come back in the same variable. The returned BSTR in
        /// Combination becomes a managed string. The int result is passed back unchecked.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        public virtual extern int GetCalculatedReinforcementsByLoadCaseId([In] int SurfaceId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetCalculatedReinforcementsByLoadCombinationId([In] int SurfaceId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// The envelope form takes no load case, combination or load level, only the surface and
        /// the analysis type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        public virtual extern int GetEnvelopeCalculatedReinforcements([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// Adds CombinationType and Component selectors to the surface and analysis type, and drops
        /// the load case and level arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        public virtual extern int GetCriticalCalculatedReinforcements([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// Takes no SurfaceId. The SafeArray attributes make the marshaler turn the returned record
        /// array into an Array of RReinforcements and the BSTR array into an Array of strings.
        /// Nothing on this side ties the length of one Array to the other.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xce)]
        public virtual extern int GetAllCalculatedReinforcementsByLoadCaseId([In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCalculatedReinforcementsByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEnvelopeCalculatedReinforcements([In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [DispId(0xd1), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCriticalCalculatedReinforcements([In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        /// <summary>
        /// Takes only SurfaceId. No load case, load level or analysis type is passed through this
        /// signature, unlike GetCalculatedReinforcementsByLoadCaseId.
        /// </summary>
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CalculatedReinforcementsByLoadCaseId([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xda)]
        public virtual extern int CalculatedReinforcementsByLoadCombinationId([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeCalculatedReinforcements([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// 220 is decimal for 0xdc, so the dispatch ids still run in order from 0xdb to 0xdd. Each
        /// id must match the server's for late-bound calls to reach the right member.
        /// </summary>
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CriticalCalculatedReinforcements([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        /// <summary>
        /// Takes no selection arguments at all and returns both Arrays through out parameters.
        /// </summary>
        [DispId(0xdd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AllCalculatedReinforcementsByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xde)]
        public virtual extern int AllCalculatedReinforcementsByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xdf)]
        public virtual extern int AllEnvelopeCalculatedReinforcements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe0)]
        public virtual extern int AllCriticalCalculatedReinforcements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RReinforcements))] out Array Reinforcements, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Combinations);
        /// <summary>
        /// Instead of a combination string, it returns the governing load case or combination id
        /// and the load level as two ints. Like the critical query, it takes a Component selector.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe4)]
        public virtual extern int GetEnvelopeCalculatedReinforcements2([In] int SurfaceId, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In, Out] ref RReinforcements Reinforcements, out int LoadCaseOrCombinationId, out int LoadLevel);
        /// <summary>
        /// Returns the critical combination type plus two SAFEARRAYs, marshaled as an Array of
        /// doubles (VT_R8) and an Array of ints (VT_I4). Their lengths are not checked against each
        /// other here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe5)]
        public virtual extern int GetCriticalCalculatedReinforcements2([In] int SurfaceId, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [In, Out] ref RReinforcements Reinforcements, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LoadCaseIds);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeCalculatedReinforcements2([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, out int LoadCaseOrCombinationId, out int LoadLevel);
        [DispId(0xe9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int CriticalCalculatedReinforcements2([In] int SurfaceId, [In, Out] ref RReinforcements Reinforcements, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Factors, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LoadCaseIds);
        /// <summary>
        /// Both accessors are runtime-implemented, so each get or set reaches the server object and
        /// nothing is cached here. 225 is 0xe1, which follows the last method id, 0xe9.
        /// </summary>
        [DispId(225)]
        public virtual extern int EnvelopeUID { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// 226 is 0xe2. Like EnvelopeUID, this value lives on the server object rather than in a
        /// managed field.
        /// </summary>
        [DispId(226)]
        public virtual extern EAnalysisType AnalysisType { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
    }
}
