/// <summary>Prefix for AxisVM library</summary>
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;

    /// <summary>Description of an event interface of the time increment function</summary>
    [Guid("8D8ECB32-3DE7-4277-BD3E-C8B9691F57DC")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface IAxisVMTimeIncrementFunctionsEvents
    {
        /// <summary>Occurs after all functions are cleared from the current list</summary>
        [DispId(201)]
        void Cleared();

        /// <summary>Occurs after the function is deleted from the current list</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        [DispId(202)]
        void Deleted([In] int Index);

        /// <summary>Occurs when IAxisVMTimeIncrementFunctions::Error method was called by AxisVM</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ErrorCode">Serial number of the error message in the multilanguage textfiles</param>
        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>Description of an event interface of the time increment function</summary>
    [ComVisible(false)]
    public delegate void IAxisVMTimeIncrementFunctionsEvents_ClearedEventHandler();

    /// <summary>Description of an event interface of the time increment function</summary>
    [ComVisible(false)]
    public delegate void IAxisVMTimeIncrementFunctionsEvents_DeletedEventHandler([In] int Index);

    /// <summary>Description of an event interface of the time increment function</summary>
    [ComVisible(false)]
    public delegate void IAxisVMTimeIncrementFunctionsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);

    /// <summary>Description of the Velocity interface</summary>
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("1D5DF269-4781-40E7-96C6-CFEE8C4D3106")]
    [ComImport]
    public interface IAxisVMVelocity
    {
        /// <summary>Gets nodal velocity in a given load case</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="LoadCaseId">Load case ID</param>
        /// <param name="TimeStep">Time step</param>
        /// <param name="AnalysisType">Analysis type</param>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(201)]
        int GetNodalVelocityByLoadCaseId([In] int NodeId, [In] int LoadCaseId, [In] int TimeStep, [In] EAnalysisType AnalysisType, [In] [Out] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets envelope nodal velocity</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="MinMaxType">Min/Max type</param>
        /// <param name="AnalysisType">Analysis type</param>
        /// <param name="Component">Velocity component</param>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(202)]
        int GetEnvelopeNodalVelocity([In] int NodeId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EVelocity Component, [In] [Out] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets all nodal velocities in a given load case</summary>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combinations">[out] Combination names</param>
        /// <param name="AnalysisType">Analysis type</param>
        /// <param name="LoadCaseId">Load case ID</param>
        /// <param name="TimeStep">Time step</param>
        [DispId(203)]
        int GetAllNodalVelocitiesByLoadCaseId([In] int LoadCaseId, [In] int TimeStep, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVelocityValues))] [Out] out Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] [Out] out Array Combinations);

        /// <summary>Gets all envelope nodal velocities</summary>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combinations">[out] Combination names</param>
        /// <param name="MinMaxType">Min/Max type</param>
        /// <param name="AnalysisType">Analysis type</param>
        /// <param name="Component">Velocity component</param>
        [DispId(204)]
        int GetAllEnvelopeNodalVelocities([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EVelocity Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVelocityValues))] [Out] out Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] [Out] out Array Combinations);

        /// <summary>Gets nodal velocity in a given load case</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(210)]
        int NodalVelocityByLoadCaseId([In] int NodeId, [In] [Out] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets envelope nodal velocity</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(211)]
        int EnvelopeNodalVelocity([In] int NodeId, [In] [Out] ref RVelocityValues VelocityValues, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets all nodal velocities in a given load case</summary>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combinations">[out] Combination names</param>
        [DispId(212)]
        int AllNodalVelocitiesByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVelocityValues))] [Out] out Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] [Out] out Array Combinations);

        /// <summary>Gets all envelope nodal velocities</summary>
        /// <param name="VelocityValues">[out] Resulting values</param>
        /// <param name="Combinations">[out] Combination names</param>
        [DispId(213)]
        int AllEnvelopeNodalVelocities([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVelocityValues))] [Out] out Array VelocityValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] [Out] out Array Combinations);
    }

    /// <summary>Description of the Velocity events</summary>
    [ComVisible(false)]
    public delegate void IAxisVMVelocityEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);

    /// <summary>Description of the Velocity events</summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("0B6BFC9D-B069-42E4-9601-C7694A74D224")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface IAxisVMVelocityEvents
    {
        /// <summary>Occurs when IAxisVMVelocity::Error method was called by AxisVM</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ErrCode">Serial number of the error message in the file *.xml</param>
        [DispId(201)]
        void Error([In] int Index, [In] int ErrCode);
    }

    /// <summary>Description of the VerticalDisplacements</summary>
    [Guid("D265EA5F-B18E-4A3F-8069-989A5D7C9A22")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IAxisVMVerticalDisplacements
    {
        /// <summary>Gets envelope nodal displacement</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="EnvelopeID">Envelope ID</param>
        /// <param name="Component">Displacement vector component</param>
        /// <param name="VerticalDisplacement">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(201)]
        int GetEnvelopeNodalDisplacement([In] int NodeId, [In] int EnvelopeID, [In] EVerticalDisplacement Component, [In] [Out] ref RVerticalDisplacementValues VerticalDisplacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets all envelope nodal displacements</summary>
        /// <param name="VerticalDisplacements">[out] Resulting values</param>
        /// <param name="EnvelopeID">Envelope ID</param>
        /// <param name="Component">Displacement vector component</param>
        [DispId(202)]
        int GetAllEnvelopeNodalDisplacements([In] int EnvelopeID, [In] EVerticalDisplacement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVerticalDisplacementValues))] [Out] out Array VerticalDisplacements);

        /// <summary>Gets envelope nodal displacement</summary>
        /// <param name="NodeId">Node ID</param>
        /// <param name="VerticalDisplacement">[out] Resulting values</param>
        /// <param name="Combination">[out] Loadcase name</param>
        [DispId(205)]
        int EnvelopeNodalDisplacement([In] int NodeId, [In] [Out] ref RVerticalDisplacementValues VerticalDisplacement, [MarshalAs(UnmanagedType.BStr)] out string Combination);

        /// <summary>Gets all envelope nodal displacements</summary>
        /// <param name="VerticalDisplacements">[out] Resulting values</param>
        [DispId(206)]
        int AllEnvelopeNodalDisplacements([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RVerticalDisplacementValues))] [Out] out Array VerticalDisplacements);
    }

    /// <summary>Description of the VerticalDisplacements events</summary>
    [ComVisible(false)]
    public delegate void IAxisVMVerticalDisplacementsEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);

    /// <summary>Description of the VerticalDisplacements events</summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    [Guid("227ED940-CBA6-43F6-A8FB-7DFF2E68ACBF")]
    public interface IAxisVMVerticalDisplacementsEvents
    {
        /// <summary>Occurs when IAxisVMVerticalDisplacements::Error method was called by AxisVM</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ErrCode">Serial number of the error message in the multilanguage textfiles</param>
        [DispId(201)]
        void Error([In] int Index, [In] int ErrCode);
    }

    /// <summary>Description of the Virtual Beam interface</summary>
    [Guid("36F4884C-FD38-4D52-8E6A-2EFA8D92690F")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport]
    public interface IAxisVMVirtualBeams
    {
        /// <summary>Virtual Beam length</summary>
        /// <returns>Virtual Beam length</returns>
        [DispId(203)]
        [SpecialName]
        double get_Length([In] int Index, [In] int ChainIndex);

        /// <summary>Returns the virtual beam types</summary>
        /// <returns>Virtual Beam type</returns>
        [DispId(204)]
        [SpecialName]
        EVirtualBeamType get_VirtualBeamType([In] int Index);

        /// <summary>Gets all Domain IDs belonging to the specified virtual beam</summary>
        /// <param name="DomainIds">[out] Domain ID(s)</param>
        /// <returns> HRESULT</returns>
        [DispId(205)]
        int GetDomains([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [Out] out Array DomainIds);

        /// <summary>Deleté virtual Beam from de current list</summary>
        [DispId(206)]
        int Delete([In] int Index);

        /// <summary>Delete virtual Beamsfrom the current list</summary>
        [DispId(207)]
        int Clear();

        /// <summary>IndexOnume of a virtual Beams in the currentlist</summary>
        [DispId(208)]
        int IndexOf([MarshalAs(UnmanagedType.BStr)] [In] string Name);

        /// <summary>Creates a new Virtual Beam</summary>
        [DispId(209)]
        int AddNewVirtualBeam([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array DomainIds, [In] EVBDomainsDuplicateMode DuplicateMode, [In] [Out] ref RVirtualBeamParams VirtualBeamParams);

        /// <summary>Adds new Domain to the specified virtual Beam</summary>
        /// <param name="DomainId">Domain Id</param>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="DuplicateMode">Enum DomainsDuplicateMode</param>
        [DispId(210)]
        int AddNewDomainToVirtualBeam([In] int Index, [In] int DomainId, [In] EVBDomainsDuplicateMode DuplicateMode);

        /// <summary>Modifys the Domains of the specified virtual Beam</summary>
        /// <returns>Error message</returns>
        [DispId(211)]
        int ModifyDomains([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array DomainIds, [In] EVBDomainsDuplicateMode DuplicateMode);

        /// <summary>Gets the virtual beam parameters</summary>
        /// <returns>Error message</returns>
        [DispId(212)]
        int GetVirtualBeamParams([In] int Index, [In] [Out] ref RVirtualBeamParams VirtualBeamParams);

        /// <summary>Gets virtual strip parameters</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="VirtualStripParams">[in/out] Record RVirtualStripParams</param>
        /// <returns>Error message</returns>
        [DispId(213)]
        int GetVirtualStripParams([In] int Index, [In] [Out] ref RVirtualStripParams VirtualStripParams);

        /// <summary>Set the virtual beam parameters</summary>
        /// <returns>Error message</returns>
        [DispId(214)]
        int SetVirtualBeamParams([In] int Index, [In] [Out] ref RVirtualBeamParams VirtualBeamParams);

        /// <summary>Set virtual strip parameters</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="VirtualStripParams">[in/out] Record RVirtualStripParams</param>
        /// <returns>Error message</returns>
        [DispId(215)]
        int SetVirtualStripParams([In] int Index, [In] [Out] ref RVirtualStripParams VirtualStripParams);

        /// <summary>Gets the coordinates of the Virtual Beam Center</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ChainIndex">Zero-based chain index</param>
        /// <param name="CenterCoordinates">[out] Virtual Beam Center Coordinates</param>
        [DispId(216)]
        int GetCenterCoordinates([In] int Index, [In] int ChainIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPoint3d))] [Out] out Array CenterCoordinates);

        /// <summary>Reads count of the Virtual Beam chains</summary>
        [DispId(217)]
        [SpecialName]
        int get_ChainCount([In] int Index);

        /// <summary>Count of the Virtual Beam sections</summary>
        /// <param name="Index">Index of the Virtual Beam</param>
        /// <param name="ChainIndex">Index of the Virtual Beam chain</param>
        [DispId(218)]
        [SpecialName]
        int get_SectionCount([In] int Index, [In] int ChainIndex);

        /// <summary>Creates a new virtual beam consisting of one section</summary>
        /// <param name="VirtualStripParams">[in/out] Record RVirtualStripParams</param>
        [DispId(219)]
        int AddNewVirtualStrip([In] [Out] ref RVirtualStripParams VirtualStripParams);

        /// <summary>Reads UID of the virtual beam</summary>
        /// <param name="Index">Index of the virtual beam</param>
        /// <returns>UID of the virtual beam assigned by AxisVM</returns>
        [DispId(220)]
        [SpecialName]
        int get_UID([In] int Index);

        /// <summary>IndexOnumber of a defined virtual beam by UID</summary>
        /// <param name="UID">UID assigned by AxisVM</param>
        [DispId(221)]
        [SpecialName]
        int get_IndexOfUID([In] int UID);

        /// <summary>Reads the coordinates of virtual beam reduction points</summary>
        /// <param name="Index">zero based index of virtual beam in the list</param>
        /// <param name="ChainIndex">zero based index of chain inside virtual beam</param>
        /// <param name="ReductionPointCoordinates">[out] VB reduction point coordinates. Contains sectionCount+1 points.</param>
        [DispId(222)]
        int GetReductionPointCoordinates([In] int Index, [In] int ChainIndex, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPoint3d))] [Out] out Array ReductionPointCoordinates);

        /// <summary>Gets the extended list of domain identifiers used to define a virtual beam</summary>
        /// <param name="Index">zero based index of virtual beam in the list</param>
        /// <param name="DomainIds">[out] List of domain ids used to define a virtual beam. The number of domain ids can be higher then the numbers of the domain id in the dll tree!</param>
        [DispId(223)]
        int GetExtendedDomainList([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [Out] out Array DomainIds);
    }

    /// <summary>Description of the Virtual Beam events</summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("D90CCB3E-54C4-47E2-88BC-C3363973BEDB")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    public interface IAxisVMVirtualBeamsEvents
    {
        /// <summary>Occurs after all virtual beams are cleared from the current list</summary>
        [DispId(201)]
        void Cleared();

        /// <summary>Occurs after the virtual beam was deleted from the current list</summary>
        /// <param name="Index">Index of the virtual beam in the list of virtual beams</param>
        [DispId(202)]
        void Deleted([In] int Index);

        /// <summary>Occurs when IAxisVMVirtualBeams::Error method was called by AxisVM</summary>
        /// <param name="Index">Index of the virtual beam in the list of virtual beams</param>
        /// <param name="ErrorCode">Serial number of the error message in the multilanguage textfiles</param>
        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>Occurs after all virtual beams are cleared from the current list</summary>
    [ComVisible(false)]
    public delegate void IAxisVMVirtualBeamsEvents_ClearedEventHandler();

    /// <summary>Occurs after the virtual beam was deleted from the current list</summary>
    [ComVisible(false)]
    public delegate void IAxisVMVirtualBeamsEvents_DeletedEventHandler([In] int Index);

    /// <summary>Occurs when IAxisVMVirtualBeams::Error method was called by AxisVM</summary>
    [ComVisible(false)]
    public delegate void IAxisVMVirtualBeamsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);

    /// <summary>Description of the WindLoad interface</summary>
    [ComImport]
    [Guid("619ADD2D-692B-4130-99F0-D285E2747BD1")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMWindLoad
    {
        /// <summary>Create new wind load case</summary>
        /// <returns>Error code</returns>
        [DispId(204)]
        int Add([In] RWindSubStructParams Params, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [In] Array LoadPanels);

        /// <summary>Deletes a wind load case</summary>
        [DispId(205)]
        int Delete([In] int Index);

        /// <summary>Create the wind load cases of the current wind load</summary>
        /// <returns>Error code</returns>
        [DispId(208)]
        int CreateWindCases();

        /// <summary>Delete the wind load cases of the current wind load</summary>
        /// <returns>Error code</returns>
        [DispId(209)]
        int DeleteWindCases();
    }

    /// <summary>Description of the WindLoad Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindLoad_AddEventHandler([In] RWindSubStructParams Params, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [In] Array LoadPanels);

    /// <summary>Description of the WindLoad Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindLoad_CreateWindCasesEventHandler();

    /// <summary>Description of the WindLoad Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindLoad_DeleteEventHandler([In] int Index);

    /// <summary>Description of the WindLoad Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindLoad_DeleteWindCasesEventHandler();

    /// <summary>Description of the WindLoad Events</summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("CB2CAD4C-4FB0-4D27-BD12-0D4C8F4FEE42")]
    [ComImport]
    public interface IAxisVMWindLoadEvents
    {
        /// <summary>Occurs when IAxisVMWindLoad::Error method was called by AxisVM</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ErrorCode">Serial number of the error message in the multilanguage textfiles</param>
        [DispId(201)]
        void Error([In] int Index, [In] int ErrorCode);
    }

    /// <summary>Skeleton for the WindSubStructure interface</summary>
    [ComImport]
    [Guid("5135B5DF-C1D4-439C-A6A1-BCC3D0972AEB")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMWindSubStructure
    {
        /// <summary>Modifies the wind load cases of the current wind load</summary>
        /// <returns>Error code</returns>
        [DispId(202)]
        int SetPanels([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [In] Array LoadPanels);

        /// <summary>Queries the wind load cases of the current wind load</summary>
        /// <param name="LoadPanels">[Out]</param>
        /// <returns>Error code</returns>
        [DispId(203)]
        int GetPanels([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [Out] out Array LoadPanels);
    }

    /// <summary>Description of the WindSubStructure Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindSubStructure_GetPanelsEventHandler([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [Out] out Array LoadPanels);

    /// <summary>Description of the WindSubStructure Events</summary>
    [ComVisible(false)]
    public delegate int IAxisVMWindSubStructure_SetPanelsEventHandler([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] [In] Array LoadPanels);

    /// <summary>Description of the WindSubStructure Events</summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport]
    [Guid("079C12B2-5EA7-48F3-AB45-B7029ACF63AF")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMWindSubStructureEvents
    {
        /// <summary>Occurs when IAxisVMWindSubStructure::Error method was called by AxisVM</summary>
        /// <param name="Index">Zero-based index in the current list</param>
        /// <param name="ErrorCode">Serial number of the error message in the multilanguage textfiles</param>
        [DispId(201)]
        void Error([In] int Index, [In] int ErrorCode);
    }
}
