#pragma warning disable 1591

namespace AxisVM
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Handler type for the load panels Cleared event; ComVisible(false) keeps it for .NET clients
    /// only, and it is bound to IAxisVMLoadPanelsEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadPanelsEvents_ClearedEventHandler();
    
    /// <summary>
    /// Handler type for the load panels Deleted event; the Index must keep matching
    /// IAxisVMLoadPanelsEvents.Deleted.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadPanelsEvents_DeletedEventHandler([In()] int Index);
    
    /// <summary>
    /// Handler type for the load panels Error event; parameter order must stay Index then ErrorCode
    /// to match the event method.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMLoadPanelsEvents_ErrorEventHandler([In()] int Index, [In()] int ErrorCode);
    
    /// <summary>
    /// AxisVM load panelss
    /// </summary>
    [Guid("CD85FE43-B057-4514-9CA3-3267F86FBE53")]
    [ComVisible(true)]
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMLoadPanelsEvents
    {
        /// <summary>
        /// Fires when all load panelss has been cleared
        /// </summary>
        [DispId(201)]
        void Cleared();
        
        /// <summary>
        /// Fires when a selected load panelss has been deleted
        /// </summary>
        /// <param name="Index">index of the load panels</param>
        [DispId(202)]
        void Deleted([In()] int Index);
        
        /// <summary>
        /// Fires when error occured during load panels generation
        /// </summary>
        /// <param name="Index">index of the load panels</param>
        /// <param name="ErrorCode">error code</param>
        [DispId(203)]
        void Error([In()] int Index, [In()] int ErrorCode);
    }
    
    /// <summary>
    /// AxisVM load panelss
    /// </summary>
    [Guid("2588EC34-C0AF-46AC-AEC6-562B013030EC")]
    [ComVisible(true)]
    [ComImport()]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    public interface IAxisVMLoadPanels
    {
        /// <summary>
        /// Deletes a selected load panels
        /// </summary>
        /// <param name="Index">index of the load panels</param>
        [DispId(203)]
        int Delete([In()] int Index);
        
        /// <summary>
        /// Clears all load panelss
        /// </summary>
        [DispId(204)]
        int Clear();
        
        /// <summary>
        /// True if the load panel is selected
        /// </summary>
        /// <param name="Index">index of the load panel</param>
        /// <param name="Value">true if selected</param>
        [DispId(205)]
        ELongBoolean get_Selected([In()] int Index);
        
        /// <summary>
        /// Setter half of the Selected property; it shares DispId 205 with get_Selected so the two
        /// form one indexed property for late-bound clients. The value is an ELongBoolean, not a
        /// .NET bool.
        /// </summary>
        [DispId(205)]
        void set_Selected([In()] int Index, [In()] ELongBoolean Value);
        
        /// <summary>
        /// Deletes the selected load panelss
        /// </summary>
        [DispId(207)]
        int DeleteSelected();
        
        /// <summary>
        /// Selects/deselects all load panelss
        /// </summary>
        /// <param name="Select">select/deselect</param>
        [DispId(208)]
        int SelectAll([In()] ELongBoolean Select);
        
        /// <summary>
        /// Collects all members of the domain and forms a load panels by the members
        /// </summary>
        /// <param name="DomainId">domain id</param>
        [DispId(209)]
        int AddFromDomain([In()] int DomainId);
        
        /// <summary>
        /// Creates a load panels by the given member ids
        /// </summary>
        /// <param name="MemberIds">one-dimensional array of member ids</param>
        [DispId(210)]
        int AddFromMemberIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array MemberIds);
        
        /// <summary>
        /// Creates a load panels by a polygon
        /// </summary>
        /// <param name="ContourPolygon">polygonal lines in 3D</param>
        [DispId(211)]
        int AddFromPolygon([In(), MarshalAs(UnmanagedType.Interface)] AxisVMLines3d ContourPolygon);
        
        /// <summary>
        /// Creates a load panels by the given line ids
        /// </summary>
        /// <param name="LineIds">one-dimensional array of line ids</param>
        [DispId(212)]
        int AddFromLineIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// Returns the UID of the load panels.
        /// </summary>
        /// <param name="Index">index of the load panels</param>
        [DispId(213)]
        int get_UID([In()] int Index);
        
        /// <summary>
        /// Maps a load panel UID back to its current index. Store UIDs rather than indexes across
        /// Delete, DeleteSelected or Clear, since those calls change which index refers to which
        /// panel.
        /// </summary>
        [DispId(214)]
        int get_IndexOfUID([In()] int UID);
        [DispId(250)]
        int Count { get; }
    }
    
    /// <summary>
    /// AxisVM load panel
    /// </summary>
    [Guid("28CA3B09-AD3F-4E7E-9DF0-FFFC359E8613")]
    [ComVisible(true)]
    [ComImport()]
    [TypeLibType((System.Int16)((System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)))]
    public interface IAxisVMLoadPanel
    {
        /// <summary>
        /// Sets the definition of all edge
        /// </summary>
        /// <param name="AllEdgeParameters">one-dimensional array of edge load parameters</param>
        [DispId(203)]
        int SetAllEdgeParameters([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLoadPanelEdgeParams))] ref System.Array AllEdgeParameters);
        
        /// <summary>
        /// Sets the definition of an edge
        /// </summary>
        /// <param name="Index">index of the load panels edge (0-based)</param>
        /// <param name="EdgeParameters">the edge load parameters</param>
        [DispId(204)]
        int SetEdgeParameters([In()] int Index, [In(), Out()] ref RLoadPanelEdgeParams EdgeParameters);
        
        /// <summary>
        /// Gets the definition of all edge
        /// </summary>
        /// <param name="AllEdgeParameters">one-dimensional array of edge load parameters</param>
        [DispId(205)]
        int GetAllEdgeParameters([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLoadPanelEdgeParams))] ref System.Array AllEdgeParameters);
        
        /// <summary>
        /// Gets the definition of an edge
        /// </summary>
        /// <param name="Index">index of the load panels edge (0-based)</param>
        /// <param name="EdgeParameters">the edge load parameters</param>
        [DispId(206)]
        int GetEdgeParameters([In()] int Index, [In(), Out()] ref RLoadPanelEdgeParams EdgeParameters);
        
        /// <summary>
        /// Extracts the contour polygon of the load panels
        /// </summary>
        /// <param name="ContourPolygon">result polygon</param>
        [DispId(207)]
        int GetContourPolygon([Out(), MarshalAs(UnmanagedType.Interface)] out AxisVMLines3d ContourPolygon);
        
        /// <summary>
        /// Returns the contour line ids of the load panels
        /// </summary>
        /// <param name="LineIds">one-dimensional array of line ids</param>
        [DispId(208)]
        int GetContourLineIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// Returns the line ids of the load panels
        /// </summary>
        /// <param name="LineIds">one-dimensional array of line ids</param>
        [DispId(210)]
        int GetLines([Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LineIds);
        
        /// <summary>
        /// Replaces the panel's line ids. The array is passed by ref with In and Out, so it is
        /// marshalled both ways and the caller's array variable may be replaced when the call
        /// returns.
        /// </summary>
        [DispId(211)]
        int SetLines([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// Returns the node ids members of the load panels
        /// </summary>
        /// <param name="NodeIDs">one-dimensional array of node IDs</param>
        [DispId(212)]
        int GetNodes([Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array NodeIDs);
        
        /// <summary>
        /// Replaces the panel's node ids; like SetLines, the ref SAFEARRAY is marshalled in and
        /// back out.
        /// </summary>
        [DispId(213)]
        int SetNodes([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array NodeIDs);
        
        /// <summary>
        /// Returns the domain ids that makes up the load panels
        /// </summary>
        /// <param name="DomainIds">one-dimensional array of domain IDs</param>
        [DispId(215)]
        int GetDomains([Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array DomainIds);
        
        /// <summary>
        /// Replaces the domain ids that make up the panel; the ref SAFEARRAY of VT_I4 is marshalled
        /// both ways, so pass an int array, not a boxed or wider type.
        /// </summary>
        [DispId(216)]
        int SetDomains([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array DomainIds);
        
        /// <summary>
        /// Returns the additional geometric definition (special edges and free lines) of the load panels
        /// </summary>
        /// <param name="SpecEdgeParams">one-dimensional array of load panels edge parameters</param>
        /// <param name="LineData">one-dimensional array of domain free lines parameters</param>
        [DispId(217)]
        int GetSpecEdgeGeom([Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLoadPanelEdgeParams))] out System.Array SpecEdgeParams, [Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineData))] out System.Array LineData);
    }
}
#pragma warning restore 1591
