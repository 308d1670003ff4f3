/*
 * Declares managed wrappers for three COM classes: crack-width results, critical group
 * combinations, and cross sections. Each member is an extern InternalCall, so the CLR's COM
 * interop forwards every call or property read to the COM object behind the class Guid and
 * converts arguments as the MarshalAs attributes direct: strings become BSTRs, and arrays become
 * SAFEARRAYs of records, strings, doubles, ints or bytes. No managed state is kept, so repeated
 * reads return whatever the COM object reports at that moment. Most members return an int straight
 * from the COM side and pass data through ref or out parameters. The first two classes also list
 * an events source interface, so handlers can be attached through their _Event interfaces.
 */
namespace AxisVM
{
    
    [System.Runtime.InteropServices.GuidAttribute("A4405FE5-4742-44B8-8FA5-F88B1ADAAF20")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMCrackWidthEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class AxisVMCrackWidthClass : AxisVM.IAxisVMCrackWidth, AxisVM.AxisVMCrackWidth, AxisVM.IAxisVMCrackWidthEvents_Event
    {
        
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        
        public virtual extern int GetCrackWidthsByLoadCaseId([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] int LoadCaseId, [System.Runtime.InteropServices.InAttribute()] int LoadLevel, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes the same arguments as GetCrackWidthsByLoadCaseId, except that the second int is a
        /// load combination id. CrackWidths is ref, so the caller's struct is marshalled in, and
        /// the COM side's values are copied back into the same variable. Combination comes back as
        /// a BSTR, which interop turns into a managed string and frees. The int result is returned
        /// unchanged. A failing HRESULT from the COM call surfaces as an exception, not as this
        /// int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCrackWidthsByLoadCombinationId([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] int LoadCombinationId, [System.Runtime.InteropServices.InAttribute()] int LoadLevel, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Unlike the load case and combination lookups, this takes no id and no load level. It
        /// takes an ECrackWidth Component selector after the analysis type. It still fills one
        /// RCrackWidths for the single SurfaceId and returns one combination string. Arguments are
        /// positional, so keeping AnalysisType before Component matters for callers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeCrackWidths([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Adds an ECombinationType as the second argument. Otherwise it has the same shape as
        /// GetEnvelopeCrackWidths: one surface, one ref RCrackWidths filled in place, and one BSTR
        /// combination text.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCriticalCrackWidths([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECombinationType CombinationType, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// The surface-wide form of GetCrackWidthsByLoadCaseId: there is no SurfaceId, and results
        /// come back as two SAFEARRAYs instead of one struct and one string. CrackWidths is a
        /// VT_RECORD array whose element type is RCrackWidths, so each element of the returned
        /// System.Array is a boxed RCrackWidths and must be unboxed or cast. Combinations holds
        /// strings. The signature does not tie the two lengths together, so compare them before
        /// reading both arrays in step. Use GetLowerBound rather than assuming index 0, because
        /// System.Array allows other bases.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCrackWidthsByLoadCaseId([System.Runtime.InteropServices.InAttribute()] int LoadCaseId, [System.Runtime.InteropServices.InAttribute()] int LoadLevel, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The all-surfaces counterpart of GetCrackWidthsByLoadCombinationId. It marshals the same
        /// two SAFEARRAYs as GetAllCrackWidthsByLoadCaseId, so the same unboxing and bounds
        /// handling applies.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCrackWidthsByLoadCombinationId([System.Runtime.InteropServices.InAttribute()] int LoadCombinationId, [System.Runtime.InteropServices.InAttribute()] int LoadLevel, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The all-surfaces envelope query. Only the analysis type and component are sent; both
        /// outputs are SAFEARRAYs, read as in GetAllCrackWidthsByLoadCaseId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEnvelopeCrackWidths([System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The all-surfaces critical query. The combination type, analysis type and component are
        /// sent in that order, and RCrackWidths records plus strings come back as SAFEARRAYs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCriticalCrackWidths([System.Runtime.InteropServices.InAttribute()] AxisVM.ECombinationType CombinationType, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The only input is SurfaceId. This call passes no load case id, load level or analysis
        /// type. The struct and string outputs are marshalled like those of
        /// GetCrackWidthsByLoadCaseId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CrackWidthsByLoadCaseId([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Has the same shape as CrackWidthsByLoadCaseId: only SurfaceId goes in, and no
        /// combination id is among the arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CrackWidthsByLoadCombinationId([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes only SurfaceId. Unlike GetEnvelopeCrackWidths, neither an analysis type nor a
        /// component selector is passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeCrackWidths([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes only SurfaceId, with no combination type, analysis type or component arguments.
        /// One RCrackWidths and one combination string come back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CriticalCrackWidths([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// Takes no inputs at all. It returns the RCrackWidths SAFEARRAY and the string SAFEARRAY,
        /// to be unboxed and bounds-checked as for GetAllCrackWidthsByLoadCaseId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AllCrackWidthsByLoadCaseId([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// A parameterless counterpart with the same two output arrays as
        /// AllCrackWidthsByLoadCaseId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AllCrackWidthsByLoadCombinationId([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// A parameterless envelope form that returns record and string SAFEARRAYs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AllEnvelopeCrackWidths([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// A parameterless critical form. Its outputs are marshalled exactly like those of
        /// AllEnvelopeCrackWidths.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AllCriticalCrackWidths([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// Takes the same inputs as GetEnvelopeCrackWidths. Instead of a combination string, it
        /// reports two ints, LoadCaseOrCombinationId and LoadLevel, which come back as plain out
        /// values with no BSTR conversion. A single id parameter carries either kind of id, and
        /// nothing in this signature says which kind was returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeCrackWidths2([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, ref AxisVM.RCrackWidths CrackWidths, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// Takes the same inputs as GetCriticalCrackWidths. Instead of text, it returns the
        /// combination structurally: an ECombinationType, a VT_R8 SAFEARRAY whose elements read as
        /// double, and a VT_I4 SAFEARRAY whose elements read as int. Check the lengths and lower
        /// bounds of Factors and LoadCaseIds before pairing their elements.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCriticalCrackWidths2([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECombinationType CombinationType, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrackWidth Component, ref AxisVM.RCrackWidths CrackWidths, out AxisVM.ECombinationType CriticalCombinationType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Factors, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// The SurfaceId-only form of GetEnvelopeCrackWidths2. It fills the ref struct and returns
        /// the id and load level as two out ints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int EnvelopeCrackWidths2([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, out int LoadCaseOrCombinationId, out int LoadLevel);
        
        /// <summary>
        /// The SurfaceId-only form of GetCriticalCrackWidths2. Its outputs are the combination type
        /// plus the double and int SAFEARRAYs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int CriticalCrackWidths2([System.Runtime.InteropServices.InAttribute()] int SurfaceId, ref AxisVM.RCrackWidths CrackWidths, out AxisVM.ECombinationType CriticalCombinationType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Factors, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Creep is an ELongBoolean enum rather than a bool, so it crosses to COM as that enum's
        /// integer value. Passing a C# bool will not compile here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(234)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserCreep([System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Creep);
        
        /// <summary>
        /// Has no Component argument, unlike GetEnvelopeCrackWidths. It still fills one ref
        /// RCrackWidths for the surface, but returns the combination texts as a BSTR SAFEARRAY
        /// instead of a single string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetEnvelopeCrackWidthsBothSides([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The critical counterpart of GetEnvelopeCrackWidthsBothSides. It takes the combination
        /// type and analysis type, fills one struct, and returns a string array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetCriticalCrackWidthsBothSides([System.Runtime.InteropServices.InAttribute()] int SurfaceId, [System.Runtime.InteropServices.InAttribute()] AxisVM.ECombinationType CombinationType, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, ref AxisVM.RCrackWidths CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The all-surfaces form of the envelope query with no component selector. Both outputs are
        /// SAFEARRAYs, read as in GetAllCrackWidthsByLoadCaseId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(239)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEnvelopeCrackWidthsBothSides([System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
        
        /// <summary>
        /// The all-surfaces form of GetCriticalCrackWidthsBothSides. It sends the combination type
        /// and analysis type and receives record and string arrays.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(240)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllCriticalCrackWidthsBothSides([System.Runtime.InteropServices.InAttribute()] AxisVM.ECombinationType CombinationType, [System.Runtime.InteropServices.InAttribute()] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RCrackWidths))] out System.Array CrackWidths, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Combinations);
    }
    
    [System.Runtime.InteropServices.GuidAttribute("23F7DB55-80A2-4487-ABDC-C21DD8B03F09")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMCriticalGroupCombinationsEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class AxisVMCriticalGroupCombinationsClass : AxisVM.IAxisVMCriticalGroupCombinations, AxisVM.AxisVMCriticalGroupCombinations, AxisVM.IAxisVMCriticalGroupCombinationsEvents_Event
    {
        
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Clear();
        
        /// <summary>
        /// The Index is passed through unchanged. The valid range is decided by the COM object, and
        /// an out-of-range value is reported through the int result or an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// SpecialName marks this as the accessor of an indexed COM property. C# cannot declare
        /// properties with parameters, so the property is exposed as a get_ method and called
        /// directly. It is keyed by LoadGroupId, not by the list Index used by Delete and Linking.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern AxisVM.ELongBoolean get_Editable([System.Runtime.InteropServices.InAttribute()] int LoadGroupId);
        
        /// <summary>
        /// Takes no arguments and returns the COM int. Whatever defaults it adds come entirely from
        /// the COM side's current model.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddDefaultCombinations();
        
        /// <summary>
        /// Reads the Linking flag at a list Index. It shares DispId 207 with set_Linking because
        /// the two are the get and put halves of one indexed COM property. Late-bound callers reach
        /// both through that id, distinguished by invoke kind.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern AxisVM.ELongBoolean get_Linking([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// The put half of the Linking property. It returns void, so unlike most members there is
        /// no int status to check, and only an exception signals failure. The Index must address
        /// the same entry that get_Linking reads.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Linking([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean Value);
        
        /// <summary>
        /// Keyed by LoadGroupId, like get_Editable, while get_Linking and set_Linking take an
        /// Index. Passing a list position here, or a group id to set_Linking, addresses a different
        /// item.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern AxisVM.ELongBoolean get_LinkingEditable([System.Runtime.InteropServices.InAttribute()] int LoadGroupId);
        
        /// <summary>
        /// Takes no arguments. Its result is only the returned int, with no out parameters to
        /// inspect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Validate();
    }
    
    [System.Runtime.InteropServices.GuidAttribute("DC885C90-EDA8-4FC6-A714-038C9B69CE4F")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public partial class AxisVMCrossSectionClass : AxisVM.IAxisVMCrossSection, AxisVM.AxisVMCrossSection
    {
        
        // Methods
        [System.Runtime.InteropServices.DispIdAttribute(248)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddStressPoint(ref AxisVM.RStressPoint Point);
        
        /// <summary>
        /// Removes the stress point at Index. The same Index convention applies to GetStressPoint,
        /// SetStressPoint and the params accessors, and StressPointCount gives the count to compare
        /// against.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(249)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteStressPoint([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// The two offsets are sent by value in the order dy then dz. Swapping the arguments
        /// silently produces a different movement with no compile error.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Move([System.Runtime.InteropServices.InAttribute()] double dy, [System.Runtime.InteropServices.InAttribute()] double dz);
        
        /// <summary>
        /// Three doubles are sent by value in the order oy, oz, Alfa. Alfa is the only one with a
        /// non-coordinate name, so check it is passed last.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(251)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Rotate([System.Runtime.InteropServices.InAttribute()] double oy, [System.Runtime.InteropServices.InAttribute()] double oz, [System.Runtime.InteropServices.InAttribute()] double Alfa);
        
        /// <summary>
        /// Four doubles are sent positionally as y1, z1, y2, z2. The COM side receives them in
        /// exactly this order, so grouping them by pair in the call matters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(252)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Mirror([System.Runtime.InteropServices.InAttribute()] double y1, [System.Runtime.InteropServices.InAttribute()] double z1, [System.Runtime.InteropServices.InAttribute()] double y2, [System.Runtime.InteropServices.InAttribute()] double z2);
        
        /// <summary>
        /// A no-argument check on the cross section. The outcome is only the returned int, or an
        /// exception when the HRESULT fails.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(253)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int VerifyProperties();
        
        /// <summary>
        /// Value is ref, not out, so C# requires the caller to initialise it (for example with
        /// default) before the call. The COM side's values are then copied back into that variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(254)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetStressPoint([System.Runtime.InteropServices.InAttribute()] int Index, ref AxisVM.RStressPoint Value);
        
        /// <summary>
        /// Although this writes a stress point, Value is still passed by ref. Any changes the COM
        /// side makes to the struct during the call are visible to the caller afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(255)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetStressPoint([System.Runtime.InteropServices.InAttribute()] int Index, ref AxisVM.RStressPoint Value);
        
        /// <summary>
        /// Reads the RStressPointParams record at Index into the caller's initialised ref struct.
        /// It is separate from GetStressPoint, so one point's data is split across two record
        /// types.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(256)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetStressPointParams([System.Runtime.InteropServices.InAttribute()] int Index, ref AxisVM.RStressPointParams Value);
        
        /// <summary>
        /// Writes an RStressPointParams record at Index. It pairs with GetStressPointParams, which
        /// uses the same Index and record type, so a read-modify-write sequence passes the same
        /// Index to both.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(257)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetStressPointParams([System.Runtime.InteropServices.InAttribute()] int Index, ref AxisVM.RStressPointParams Value);
        
        /// <summary>
        /// Fills the caller's RCrossSectionUserParams in place through ref. Initialise the struct
        /// first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(258)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetUserParams(ref AxisVM.RCrossSectionUserParams Value);
        
        /// <summary>
        /// Sends an RCrossSectionUserParams by ref. It mirrors GetUserParams, so a struct read
        /// there can be edited and passed back here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(259)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserParams(ref AxisVM.RCrossSectionUserParams Value);
        
        /// <summary>
        /// An array-based alternative to GetUserParams. It returns an int lParam and a SAFEARRAY
        /// whose elements read as double. Its outputs match the inputs of SetUserParamsAsArray, so
        /// values read here fit that call directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(260)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetUserParamsAsArray(out int lParam, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] out System.Array Value);
        
        /// <summary>
        /// The array is marked In only, so its contents are marshalled to COM and nothing is copied
        /// back into it. lParam and the double array have the same shape as the outputs of
        /// GetUserParamsAsArray.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(261)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserParamsAsArray([System.Runtime.InteropServices.InAttribute()] int lParam, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] System.Array Value);
        
        /// <summary>
        /// The byte form of the user params: a VT_UI1 SAFEARRAY comes back as a System.Array of
        /// byte elements. It fits the input of SetUserParamsAsByteArray.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(262)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetUserParamsAsByteArray([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array Value);
        
        /// <summary>
        /// Sends a byte SAFEARRAY with In-only marshalling, so the caller's array is not updated
        /// from the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(263)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserParamsAsByteArray([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array Value);
        
        /// <summary>
        /// Same inputs as SetUserParamsAsArray, but the array is In and Out by ref. It is
        /// marshalled to COM and copied back afterwards, and the caller's variable may end up
        /// referring to a different Array instance.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(266)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserParamsAsArray_vb([System.Runtime.InteropServices.InAttribute()] int lParam, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] ref System.Array Value);
        
        /// <summary>
        /// The byte-array counterpart of SetUserParamsAsArray_vb. It uses the same In/Out ref
        /// marshalling, so the caller's array reference may be replaced after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(267)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetUserParamsAsByteArray_vb([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute(), System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array Value);
        /// <summary>
        /// A read-only property whose getter returns a BSTR, converted by interop into a managed
        /// string. Each read is a separate COM call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(268)]
        public virtual extern string Name { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        /// <summary>
        /// A get-only double. Every access goes through the COM getter, so store it in a local when
        /// reading it in a loop.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(269)]
        public virtual extern double Alpha { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// A get-only ECrossSectionShape value read from the COM object on each access.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(270)]
        public virtual extern ECrossSectionShape CrossSectionShape { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The getter returns a COM interface, marshalled as UnmanagedType.Interface. The caller
        /// therefore receives a runtime-callable wrapper for an AxisVMPolygon2dList, not a managed
        /// copy of the polygons.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(271)]
        public virtual extern AxisVMPolygon2dList ShapePolygonList { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(272)]
        public virtual extern double Hy { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(273)]
        public virtual extern double Hz { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(274)]
        public virtual extern double Tf { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(275)]
        public virtual extern double Tw { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(276)]
        public virtual extern double B { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(277)]
        public virtual extern double H { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(278)]
        public virtual extern double aX { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispIdAttribute(279)]
        public virtual extern double r1 { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Unlike the other enum and double properties here, Process has both a getter and a
        /// setter. Assigning it makes a COM call that changes the cross section's state.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(280)]
        public virtual extern ECrossSectionProcess Process { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(281)]
        public virtual extern double aY { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispIdAttribute(282)]
        public virtual extern double aZ { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The count to check Index arguments against before calling the stress point methods. It
        /// is read fresh on each access, so it reflects AddStressPoint and DeleteStressPoint calls
        /// made earlier.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(283)]
        public virtual extern int StressPointCount { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// A read-only double that is fetched from the COM object each time it is accessed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(284)]
        public virtual extern double OuterPerimeter { [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
}
