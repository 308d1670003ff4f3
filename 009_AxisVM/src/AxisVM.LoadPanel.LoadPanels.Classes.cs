/*
 * Declares two COM-imported coclass wrappers that let managed code work with load panels held by a
 * native AxisVM COM server: one for a single panel and one for the panel collection. Every member
 * is an extern marked InternalCall, so it has no managed body. The runtime's COM interop forwards
 * each call to the native object identified by the class Guid and the member's dispatch id, and
 * marshals arguments as the attributes direct. Panels are added to the collection from domains,
 * members, lines or a polygon, then selected, looked up by index or UID, or deleted. A single
 * panel exposes its edge parameters, its contour, and the lines, nodes and domains linked to it.
 * Arrays cross as SAFEARRAYs of ints or of records.
 */
namespace AxisVM
{
    // AxisVM.AxisVMLoadPanelClass
    [global::System.Runtime.InteropServices.ComImportAttribute]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.GuidAttribute("45B49986-1274-4A82-9F13-BF35689D4EF5")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLoadPanelClass : global::AxisVM.AxisVMLoadPanel, global::AxisVM.IAxisVMLoadPanel
    {
        /// <summary>
        /// First member of the single-panel coclass. ClassInterfaceType.None means no class
        /// interface is generated, so callers reach these members through IAxisVMLoadPanel.
        /// SetAllEdgeParameters sends an array of RLoadPanelEdgeParams marshaled as a SAFEARRAY of
        /// VT_RECORD. Because the parameter is ref with In and Out, the native side may write back,
        /// and the caller's Array reference can be replaced by the returned one, so read it again
        /// after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetAllEdgeParameters([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(global::AxisVM.RLoadPanelEdgeParams))] ref global::System.Array AllEdgeParameters);

        /// <summary>
        /// Writes the edge-parameter record at one Index. The struct is passed by ref in both
        /// directions, so any values the native side changes are copied back into the caller's
        /// variable.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(204)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetEdgeParameters([global::System.Runtime.InteropServices.InAttribute] int Index, [global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute] ref global::AxisVM.RLoadPanelEdgeParams EdgeParameters);

        /// <summary>
        /// Uses the same In/Out SAFEARRAY of records as SetAllEdgeParameters. The VT_RECORD subtype
        /// expects RLoadPanelEdgeParams elements, and the filled result comes back through the same
        /// ref.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetAllEdgeParameters([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(global::AxisVM.RLoadPanelEdgeParams))] ref global::System.Array AllEdgeParameters);

        /// <summary>
        /// Reads one edge's parameters into the ref struct. The struct is also marshaled in, so its
        /// starting contents reach the native side too.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(206)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetEdgeParameters([global::System.Runtime.InteropServices.InAttribute] int Index, [global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute] ref global::AxisVM.RLoadPanelEdgeParams EdgeParameters);

        /// <summary>
        /// Returns the panel outline through out as an AxisVMLines3d COM interface, so nothing is
        /// passed in. It is the same interface type that AddFromPolygon on the collection accepts.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetContourPolygon([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.Interface)] out global::AxisVM.AxisVMLines3d ContourPolygon);

        /// <summary>
        /// Fills a SAFEARRAY of VT_I4, which are 32-bit ints, through an In/Out ref. Unlike
        /// GetLines, which uses out, this call sends the caller's array, and the native side may
        /// replace it.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(208)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetContourLineIDs([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array LineIds);

        /// <summary>
        /// GetLines, GetNodes and GetDomains each use out. The native side allocates the VT_I4
        /// SAFEARRAY and the marshaler builds a new managed Array from it, so any earlier value of
        /// the variable is never sent.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetLines([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIds);

        /// <summary>
        /// SetLines, SetNodes and SetDomains each pair with a getter and take the dispatch id one
        /// above it. They pass the int ID array In/Out by ref, so the array the caller sent can
        /// come back changed.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(211)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetLines([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array LineIds);

        /// <summary>
        /// Node IDs arrive as 32-bit ints in an array the native side allocates.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(212)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetNodes([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array NodeIDs);

        /// <summary>
        /// Sends node IDs as VT_I4 In/Out, following the same rules as SetLines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetNodes([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array NodeIDs);

        /// <summary>
        /// Domain IDs are returned through out in a natively allocated int array.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(215)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetDomains([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array DomainIds);

        /// <summary>
        /// Sends domain IDs In/Out by ref, so the caller's Array may be swapped for the native
        /// result.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(216)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetDomains([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array DomainIds);

        /// <summary>
        /// Returns two natively allocated SAFEARRAYs of records in one call: edge parameters as
        /// RLoadPanelEdgeParams and line data as RLineData. Both are out, so neither array is read
        /// from the caller.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(217)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetSpecEdgeGeom([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(global::AxisVM.RLoadPanelEdgeParams))] out global::System.Array SpecEdgeParams, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(global::AxisVM.RLineData))] out global::System.Array LineData);
    }

    
    // AxisVM.AxisVMLoadPanelsClass
    [global::System.Runtime.InteropServices.ComImportAttribute]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.GuidAttribute("C392A19F-E7F8-4A46-9B18-A4791A1EA0E7")]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMLoadPanelsEvents\0\0")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxisVMLoadPanelsClass : global::AxisVM.AxisVMLoadPanels, global::AxisVM.IAxisVMLoadPanels, global::AxisVM.IAxisVMLoadPanelsEvents_Event
    {
        /// <summary>
        /// First member of the collection coclass, which also implements
        /// IAxisVMLoadPanelsEvents_Event. Its ComSourceInterfaces string names
        /// IAxisVMLoadPanelsEvents and ends with a double null, which marks the end of the list of
        /// source interfaces; this lets managed handlers subscribe to events raised on that
        /// interface. Delete removes a panel by Index, while get_UID and get_IndexOfUID take an
        /// index and a UID respectively.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(203)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([global::System.Runtime.InteropServices.InAttribute] int Index);

        /// <summary>
        /// Takes no arguments and acts on the native collection as a whole.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(204)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Clear();

        /// <summary>
        /// Selected is an indexed property split into get_Selected and set_Selected. Both use
        /// dispatch id 205 and are marked SpecialName, so interop treats them as an accessor pair
        /// rather than plain methods. The value is the enum ELongBoolean, not System.Boolean.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        public virtual extern global::AxisVM.ELongBoolean get_Selected([global::System.Runtime.InteropServices.InAttribute] int Index);

        /// <summary>
        /// Setter half of Selected. It returns void, so there is no int result to check, unlike the
        /// other mutating calls in this class.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(205)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        public virtual extern void set_Selected([global::System.Runtime.InteropServices.InAttribute] int Index, [global::System.Runtime.InteropServices.InAttribute] global::AxisVM.ELongBoolean Value);

        /// <summary>
        /// Takes no arguments; which panels it removes is decided by state held in the native
        /// object.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(207)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteSelected();

        /// <summary>
        /// Takes a single ELongBoolean for the whole collection, the same type that Selected uses
        /// for one panel at a time.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(208)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectAll([global::System.Runtime.InteropServices.InAttribute] global::AxisVM.ELongBoolean Select);

        /// <summary>
        /// Takes one domain id by value, so only that single id reaches the server.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(209)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddFromDomain([global::System.Runtime.InteropServices.InAttribute] int DomainId);

        /// <summary>
        /// Passes a VT_I4 array of member ids In/Out by ref, so the caller's Array may be replaced
        /// after the call.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(210)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddFromMemberIDs([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array MemberIds);

        /// <summary>
        /// The only add method that takes a COM interface. The AxisVMLines3d is marshaled In as an
        /// interface pointer, so the native side receives the caller's object rather than a copy of
        /// its lines.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(211)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddFromPolygon([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::AxisVM.AxisVMLines3d ContourPolygon);

        /// <summary>
        /// Works like AddFromMemberIDs but with line ids: an In/Out VT_I4 SAFEARRAY passed by ref.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(212)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddFromLineIDs([global::System.Runtime.InteropServices.InAttribute, global::System.Runtime.InteropServices.OutAttribute, global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] ref global::System.Array LineIds);

        /// <summary>
        /// SpecialName accessor of an indexed, read-only UID property, looked up by Index.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(213)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        public virtual extern int get_UID([global::System.Runtime.InteropServices.InAttribute] int Index);

        /// <summary>
        /// Takes a UID and returns an int. Like get_UID, it has only a getter, so there is no
        /// matching set accessor.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(214)]
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute]
        public virtual extern int get_IndexOfUID([global::System.Runtime.InteropServices.InAttribute] int UID);
        /// <summary>
        /// Read-only property at dispatch id 250. Only its getter is InternalCall, so each read
        /// goes to the native object rather than to a managed field.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(250)]
        public virtual extern int Count { [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
}
