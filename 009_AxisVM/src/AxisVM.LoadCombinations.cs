#pragma warning disable 1591

namespace AxisVM
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Handler type for the Cleared event; ComVisible(false) keeps it out of the COM type library,
    /// so only .NET clients subscribe through it. It takes no arguments, so a handler cannot tell
    /// what was cleared beyond that it was the whole set.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadCombinationsEvents_ClearedEventHandler();
    
    /// <summary>
    /// Handler type for the Deleted event; its signature must match
    /// IAxisVMLoadCombinationsEvents.Deleted so the event sink can forward the Index unchanged.
    /// Changing the parameter type breaks that mapping.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadCombinationsEvents_DeletedEventHandler([In()] int Index);
    
    /// <summary>
    /// Handler type for the Error event; Index and ErrorCode arrive in the same order as in
    /// IAxisVMLoadCombinationsEvents.Error, and swapping them here would silently swap the values a
    /// handler sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadCombinationsEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
    
    /// <summary>
    /// AxisVM load combinations
    /// </summary>
    [Guid("298EB74F-170C-437A-92D2-E90A9FD65133")]
    [ComVisible(true)]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMLoadCombinationsEvents
    {
        /// <summary>
        /// Fires when all load combinations has been cleared
        /// </summary>
        [DispId(201)]
        void Cleared();
        
        /// <summary>
        /// Fires when a selected load combinations has been deleted
        /// </summary>
        /// <param name="Index">index of the load combination</param>
        [DispId(202)]
        void Deleted([In()] int Index);
        
        /// <summary>
        /// Fires when error occured during load combination generation
        /// </summary>
        /// <param name="Index">index of the load combination</param>
        /// <param name="ErrorCode">error code</param>
        [DispId(203)]
        void Error([In()] int Index, [In()] int ErrorCode);
    }
    
    /// <summary>
    /// AxisVM load combinations
    /// </summary>
    [Guid("885A448F-1194-44F2-B5BC-2F030D47E3DD")]
    [ComVisible(true)]
    [ComImport()]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    public interface IAxisVMLoadCombinations
    {
        /// <summary>
        /// Type of the indexed combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        [DispId(203)]
        ECombinationType get_CombinationType([In()] int Index);
        
        /// <summary>
        /// Adds a new load combination
        /// </summary>
        /// <param name="Name">name of the load combination</param>
        /// <param name="CombinationType">type of the load combination</param>
        /// <param name="Factors">one-dimensional array of factors</param>
        /// <param name="LoadCaseIds">one-dimensional array of load case ids</param>
        [DispId(204)]
        int Add([In(), MarshalAs(UnmanagedType.BStr)] string Name, [In()] ECombinationType CombinationType, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] System.Array Factors, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LoadCaseIds);
        
        /// <summary>
        /// Deletes a selected load combination
        /// </summary>
        /// <param name="Index">index of the load combination</param>
        [DispId(205)]
        int Delete([In()] int Index);
        
        /// <summary>
        /// Returns the factors and case ids of a combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        /// <param name="Factors">one-dimensional array of factors</param>
        /// <param name="LoadCaseIds">one-dimensional array of load case IDs</param>
        [DispId(206)]
        int GetCombination([In()] int Index, [Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out System.Array Factors, [Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LoadCaseIds);
        
        /// <summary>
        /// Sets the factors and case ids of a combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        /// <param name="Factors">one-dimensional array of factors</param>
        /// <param name="LoadCaseIds">one-dimensional array of load case IDs</param>
        [DispId(207)]
        int SetCombination([In()] int Index, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] System.Array Factors, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LoadCaseIds);
        
        /// <summary>
        /// Comment of the combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        /// <param name="Value">load combination comment</param>
        [DispId(208)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Comment([In()] int Index);
        
        /// <summary>
        /// Setter half of the Comment property; it shares DispId 208 with get_Comment so late-bound
        /// callers see a single property. Give both halves the same id, or the property splits in
        /// two.
        /// </summary>
        [DispId(208)]
        void set_Comment([In()] int Index, [In(), MarshalAs(UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Generates load combinations in AxisVM
        /// </summary>
        /// <param name="CombinationTypes">Combination types to be generated</param>
        /// <param name="ShowForms">LongBoolean value governing whether or not to display dialog boxes</param>
        /// <param name="LoadCombinationGenParameters">load combination generation parameters</param>
        [DispId(209)]
        int GenerateAutoCombinations([In()] int CombinationTypes, [In()] ELongBoolean ShowForms, [In(), Out()] ref RLoadCombinationGenParameters LoadCombinationGenParameters);
        
        /// <summary>
        /// Adds a new load combination
        /// </summary>
        /// <param name="Name">name of the load combination</param>
        /// <param name="CombinationType">type of the load combination</param>
        /// <param name="Factors">one-dimensional array of factors</param>
        /// <param name="LoadCaseIds">one-dimensional array of load case ids</param>
        [DispId(210)]
        int Add_vb([In(), MarshalAs(UnmanagedType.BStr)] string Name, [In()] ECombinationType CombinationType, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array Factors, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LoadCaseIds);
        
        /// <summary>
        /// Sets the factors and case ids of a combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        /// <param name="Factors">one-dimensional array of factors</param>
        /// <param name="LoadCaseIds">one-dimensional array of load case IDs</param>
        [DispId(211)]
        int SetCombination_vb([In()] int Index, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref System.Array Factors, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LoadCaseIds);
        
        /// <summary>
        /// Returns the UID of the load combination
        /// </summary>
        /// <param name="Index">load combination index</param>
        [DispId(212)]
        int get_UID([In()] int Index);
        
        /// <summary>
        /// Inverse of get_UID: maps a stable UID back to the current index. An index can shift
        /// after Delete, so a client keeping a reference across edits should store the UID and look
        /// the index up again through this call.
        /// </summary>
        [DispId(213)]
        int get_IndexOfUID([In()] int UID);
        
        /// <summary>
        /// Returns the valid combination types of the model
        /// </summary>
        /// <param name="CombinationTypes">the combination types</param>
        [DispId(214)]
        int GetValidCombinationTypes([Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array CombinationTypes);
        
        /// <summary>
        /// Generates load combinations in AxisVM
        /// </summary>
        /// <param name="CombinationTypes">Combination types to be generated</param>
        /// <param name="ShowForms">LongBoolean value governing whether or not to display dialog boxes</param>
        /// <param name="LoadCombinationGenParameters">load combination generation parameters</param>
        [DispId(215)]
        int GenerateAutoCombinations_V27([In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array CombinationTypes, [In()] ELongBoolean ShowForms, [In(), Out()] ref RLoadCombinationGenParameters LoadCombinationGenParameters);
        [DispId(216)]
        int Count { get; }
        [DispId(217)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
    }
}
