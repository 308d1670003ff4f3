/*
 * Wraps a COM load-case collection so managed code can create, inspect and delete load cases by
 * integer Index and adjust their parameter sets. Every member is an extern that the runtime
 * forwards to the COM object. Indexed properties appear as get_/set_ method pairs sharing one
 * DispId, and structs marked In, Out are copied to the COM side and back after the call.
 * Push-over, imperfection, snow and wind parameters each have a Create call taking a name and a
 * record, plus Get and Set calls on that same record type. Seismic parameters have Get and Set
 * only, and the suffixed variants use record types of their own.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Constructing this class activates the COM object named by the Guid. Events arrive through
    /// the interface named in ComSourceInterfaces, whose string ends with the double null that the
    /// attribute's list format uses.
    /// </summary>
    [ComImport, ComSourceInterfaces("AxisVM.IAxisVMLoadCasesEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("BC479C5C-1E25-4887-99D7-0DAB473A2137")]
    public class AxisVMLoadCasesClass : IAxisVMLoadCases, AxisVMLoadCases, IAxisVMLoadCasesEvents_Event
    {
        /// <summary>
        /// The Index-taking members here accept any int, because the managed declaration does no
        /// range check before the call reaches COM.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        public virtual extern ELoadCaseType get_LoadCaseType([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        public virtual extern int get_GroupID([In] int Index);
        /// <summary>
        /// Shares DispId 0xcc with get_GroupID; together they form one indexed GroupID property for
        /// late-bound callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        public virtual extern void set_GroupID([In] int Index, [In] int Value);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcd)]
        public virtual extern int get_LoadCount([In] int Index);
        /// <summary>
        /// Add creates a case with no group argument, while AddWithGroup (DispId 210, which is 0xd2
        /// in the hex used elsewhere) takes an extra GroupID. Both pass Name as a BSTR.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ELoadCaseType LoadCaseType);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd0)]
        public virtual extern int Delete([In] int Index);
        /// <summary>
        /// Unlike the Create calls that take a record, this one takes only a name; in this class
        /// seismic records are exchanged only through the separate Get and Set calls below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd1)]
        public virtual extern int CreateStandardSeismicCases([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddWithGroup([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ELoadCaseType LoadCaseType, [In] int GroupID);
        /// <summary>
        /// The push-over record is passed by reference with In, Out, so values the COM side writes
        /// into it during creation show up in the caller's struct afterwards.
        /// </summary>
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CreatePushOverCases([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RPushOverParams PushOverParams);
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELoadDurationClass get_LoadDurationClass([In] int Index);
        /// <summary>
        /// Shares DispId 0xd4 with get_LoadDurationClass, so the two form one indexed property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd4)]
        public virtual extern void set_LoadDurationClass([In] int Index, [In] ELoadDurationClass Value);
        /// <summary>
        /// LoadGroup is a plain int, the same type used for GroupID elsewhere in this class.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd5)]
        public virtual extern int CreatePreStressCases([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int LoadGroup);
        [DispId(0xd6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CreateImperfectionCase([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RImperfectionParams ImperfectionParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xd7)]
        public virtual extern int GetPushOverParams([In, Out] ref RPushOverParams PushOverParams);
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetPushOverParams([In, Out] ref RPushOverParams PushOverParams);
        /// <summary>
        /// Unlike the push-over, snow and wind getters and setters, the imperfection calls take an
        /// Index as well as the record, so callers must name the case they are reading or writing.
        /// </summary>
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetImperfectionParams([In] int Index, [In, Out] ref RImperfectionParams ImperfectionParams);
        [DispId(0xda), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetImperfectionParams([In] int Index, [In, Out] ref RImperfectionParams ImperfectionParams);
        /// <summary>
        /// get_UID takes a case Index, and get_IndexOfUID (DispId 220, that is 0xdc) takes a UID.
        /// Both are plain ints, so the compiler cannot catch one being passed where the other
        /// belongs.
        /// </summary>
        [DispId(0xdb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_UID([In] int Index);
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_IndexOfUID([In] int UID);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdd)]
        public virtual extern int DeleteAllLoadsFromLoadCase([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        public virtual extern int CreateSnowCases([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RSnowLoadParams SnowLoadParams);
        [DispId(0xdf), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSnowLoadParams([In, Out] ref RSnowLoadParams SnowLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe0)]
        public virtual extern int SetSnowLoadParams([In, Out] ref RSnowLoadParams SnowLoadParams);
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CreateWindCases([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RWindLoadParams WindLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe2)]
        public virtual extern int GetWindLoadParams([In, Out] ref RWindLoadParams WindLoadParams);
        [DispId(0xe3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetWindLoadParams([In, Out] ref RWindLoadParams WindLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe4)]
        public virtual extern int GetSeismicParams([In, Out] ref RSeismicParams SeismicParams);
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetSeismicParams([In, Out] ref RSeismicParams SeismicParams);
        /// <summary>
        /// GetSeismicParams_V153 (DispId 230 = 0xe6) takes a GroupID, whereas GetSeismicParams
        /// takes none; SetSeismicParams_V153 takes only the record. SeismicGroupIds returns its ids
        /// through an out VT_I4 SAFEARRAY.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(230)]
        public virtual extern int GetSeismicParams_V153([In] int GroupID, [In, Out] ref RSeismicParams_V153 SeismicParams);
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetSeismicParams_V153([In, Out] ref RSeismicParams_V153 SeismicParams);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SeismicGroupIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array GroupIds);
        /// <summary>
        /// SeismicSpectrumH and SeismicSpectrumV have the same signature and differ only in DispId
        /// (0xe9 against 0xea). Each hands back an AxisVMSpectrum through an out parameter
        /// marshalled as an interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe9)]
        public virtual extern int SeismicSpectrumH([In] int GroupID, [MarshalAs(UnmanagedType.Interface)] out AxisVMSpectrum Spectrum);
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SeismicSpectrumV([In] int GroupID, [MarshalAs(UnmanagedType.Interface)] out AxisVMSpectrum Spectrum);
        [DispId(0xeb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_SeismicGroupID([In] int Index);
        /// <summary>
        /// Delete_V153 adds two ELongBoolean flags to the single-Index Delete above. ELongBoolean,
        /// not bool, is the flag type throughout these classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xec)]
        public virtual extern int Delete_V153([In] int Index, [In] ELongBoolean GroupedDelete, [In] ELongBoolean DeleteEmptiedGroup);
        [DispId(0xed), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int CreateImperfectionCase_V153([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RImperfectionParams_V153 ImperfectionParams);
        /// <summary>
        /// The _V171 snow calls (DispIds 0xee, 0xef and 240 = 0xf0) use RSnowLoadParams_V171. A
        /// record from GetSnowLoadParams is a different type and cannot be passed to them directly.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xee)]
        public virtual extern int CreateSnowCases_V171([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out] ref RSnowLoadParams_V171 SnowLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xef)]
        public virtual extern int GetSnowLoadParams_V171([In, Out] ref RSnowLoadParams_V171 SnowLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(240)]
        public virtual extern int SetSnowLoadParams_V171([In, Out] ref RSnowLoadParams_V171 SnowLoadParams);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf1)]
        public virtual extern int DeleteSnowLoadCases();
        /// <summary>
        /// Count is the only C# property in this class (DispId 242 = 0xf2). It declares a getter
        /// only, so managed code cannot assign it.
        /// </summary>
        [DispId(242)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// get_Name (DispId 243 = 0xf3) returns a BSTR that the marshaller turns into a managed
        /// string. With no set_Name here, names enter this class only through the Name arguments of
        /// Add, AddWithGroup and the Create calls.
        /// </summary>
        [DispId(243)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
    }
}
