/*
 * Declares the managed COM interop surface through which .NET code drives a running host
 * application: dual interfaces for actual reinforcement, the application object and named item
 * attachments, plus dispatch-only event interfaces and matching handler delegates. Every interface
 * is ComImport with a fixed Guid, so each call goes to an object the host supplies rather than to
 * managed code. Early-bound calls on a dual interface use vtable slots in declaration order, while
 * late-bound callers reach the same members through IDispatch by DispId. The event interfaces are
 * reached only by DispId. Data crosses the boundary as BSTR strings, SAFEARRAYs of int, byte,
 * variant or RActualReinforcement records, and interface pointers such as AxisVMLines3d.
 */
namespace AxisVM
{

    /// <summary>
    /// The runtime builds early-bound calls on this InterfaceIsDual interface from the order of the
    /// members below. Inserting, removing or reordering a member shifts every later vtable slot and
    /// sends calls to the wrong host method. DispIds govern only late-bound IDispatch calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("461014AD-C3C2-452A-B483-B4C8AA9143B6"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IAxisVMActualReinforcement
    {
        /// <summary>
        /// Removes the entry at Index; the int result is returned exactly as the host produces it
        /// and is not interpreted on the managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        int Delete([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Takes no arguments, so what it removes depends on the selection left by earlier
        /// SelectAll or set_Selected calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        int DeleteSelected();
        /// <summary>
        /// Select is an ELongBoolean rather than a bool, so this one call both selects and
        /// deselects, depending on the value passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        int SelectAll([System.Runtime.InteropServices.In] AxisVM.ELongBoolean Select);
        /// <summary>
        /// ItemIds comes back as a SAFEARRAY of 32-bit integers (VT_I4), surfaced as System.Array;
        /// cast it to int[] or read it with GetValue.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        [System.Runtime.InteropServices.DispId(208)]
        int Clear();
        /// <summary>
        /// Adds reinforcement tied to DomainId from four In-only arrays, X_Bottom, X_Top, Y_Bottom
        /// and Y_Top. Each array is marshalled as a VT_RECORD SAFEARRAY whose element layout is
        /// RActualReinforcement, so callers pass arrays of that struct type.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        int AddDomainReinforcement([System.Runtime.InteropServices.In] int DomainId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array Y_Top);
        /// <summary>
        /// Takes the same four record arrays as AddDomainReinforcement, but the region is an
        /// AxisVMLines3d passed as a COM interface pointer (UnmanagedType.Interface) instead of a
        /// domain id.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        int AddPolygonReinforcement([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] System.Array Y_Top);
        /// <summary>
        /// The get_ prefix mirrors a COM property getter that takes an Index argument. C#
        /// interfaces cannot declare a named property with a parameter, so it is written as a
        /// method.
        /// </summary>
        [System.Runtime.InteropServices.DispId(211)]
        AxisVM.EActualReinforcementType get_ActualReinforcementType([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Looks up an entry by DomainId and returns an int; the other members of this interface
        /// address entries by an int Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(212)]
        int IndexOfDomainReinforcement([System.Runtime.InteropServices.In] int DomainId);
        /// <summary>
        /// Reads every field of one entry in a single round trip: the type, DomainId, an
        /// AxisVMLines3d interface pointer and four RActualReinforcement arrays. The out parameters
        /// need no initialisation, because the marshaller turns the returned SAFEARRAYs into new
        /// System.Array instances.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        int GetReinforcement([System.Runtime.InteropServices.In] int Index, out AxisVM.EActualReinforcementType ActualReinforcementType, out int DomainId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Top);
        /// <summary>
        /// Reads the four record arrays for one surface at the ESurfaceVertexIndex the caller
        /// chooses, giving the X and Y bottom and top arrays for that position.
        /// </summary>
        [System.Runtime.InteropServices.DispId(214)]
        int GetSurfaceReinforcement([System.Runtime.InteropServices.In] int SurfaceId, [System.Runtime.InteropServices.In] AxisVM.ESurfaceVertexIndex SurfaceVertexIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Top);
        /// <summary>
        /// Unlike GetSurfaceReinforcement, it takes no vertex index and returns VT_VARIANT arrays
        /// instead of RActualReinforcement records. Each element therefore arrives as an object
        /// that the caller must inspect or cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(215)]
        int GetSurfaceReinforcements([System.Runtime.InteropServices.In] int SurfaceId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array Y_Top);
        /// <summary>
        /// Takes the same inputs as AddDomainReinforcement, but each array is passed by reference
        /// with In and Out. It is marshalled as a SAFEARRAY pointer in both directions, so the
        /// caller's variable may hold a different array after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(216)]
        int AddDomainReinforcement_vb([System.Runtime.InteropServices.In] int DomainId, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array Y_Top);
        /// <summary>
        /// By-reference counterpart of AddPolygonReinforcement: Polygon stays In-only, while the
        /// four record arrays use ref with In and Out.
        /// </summary>
        [System.Runtime.InteropServices.DispId(217)]
        int AddPolygonReinforcement_vb([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref System.Array Y_Top);
        /// <summary>
        /// get_Selected and set_Selected share DispId 203, which is how IDispatch pairs the getter
        /// and setter of one property. They are written as methods because that property needs an
        /// Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        AxisVM.ELongBoolean get_Selected([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Takes Index first and the new flag second, the argument order of a COM property put with
        /// an index; it returns nothing to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        void set_Selected([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] AxisVM.ELongBoolean Value);
    }

    /// <summary>
    /// Dispatch-only event interface (InterfaceIsIDispatch): the host raises these notifications
    /// through IDispatch::Invoke by DispId. The DispIds, not the member order, must match what the
    /// host sends.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("7B3F7A20-22DE-4196-8C13-7A39B01026F5"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMActualReinforcementEvents
    {
        [System.Runtime.InteropServices.DispId(201)]
        void Cleared();
        /// <summary>
        /// Carries only the int Index of the affected entry.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        void Deleted([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Index and ErrorCode are both plain ints passed through unchanged, with Index first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        void Error([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int ErrorCode);
    }

    /// <summary>
    /// Has the same empty signature as Cleared; ComVisible(false) keeps this delegate out of any
    /// type library exported from the assembly.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMActualReinforcementEvents_ClearedEventHandler();

    /// <summary>
    /// Mirrors Deleted with a single int Index, so a handler receives the same value the host
    /// passes to the event method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMActualReinforcementEvents_DeletedEventHandler([System.Runtime.InteropServices.In] int Index);

    /// <summary>
    /// Mirrors Error with Index first and ErrorCode second. Both are int, so swapping them in a
    /// handler would compile and silently mix the two values.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMActualReinforcementEvents_ErrorEventHandler([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int ErrorCode);

    /// <summary>
    /// Dual interface for the host application object. The order of its methods and properties
    /// fixes the vtable layout, including the get and set accessors of each property in the order
    /// written.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("ED8E232C-87F3-496D-B52A-3068A0153482"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IAxisVMApplication
    {
        /// <summary>
        /// Shows a host-side dialog and reports the pressed button as an EMessageDialogButton;
        /// Title and Message cross as BSTRs, and Buttons is a uint here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        AxisVM.EMessageDialogButton MessageDlg([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Message, [System.Runtime.InteropServices.In] AxisVM.EMessageDialogType DlgType, [System.Runtime.InteropServices.In] uint Buttons);
        [System.Runtime.InteropServices.DispId(219)]
        int BringToFront();
        /// <summary>
        /// Selects a unit system by Name, sent as a BSTR; the int result is the host's reply,
        /// passed back unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispId(222)]
        int ChangeUnitSystem([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Differs from MessageDlg only in taking Buttons as a signed int and in its own DispId
        /// 226, so both can be found by IDispatch lookups.
        /// </summary>
        [System.Runtime.InteropServices.DispId(226)]
        AxisVM.EMessageDialogButton MessageDlg_vb([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Message, [System.Runtime.InteropServices.In] AxisVM.EMessageDialogType DlgType, [System.Runtime.InteropServices.In] int Buttons);
        /// <summary>
        /// Counterpart of DisableMainForm below; neither call returns a status, so the call itself
        /// does not tell the caller whether the state changed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(228)]
        void EnableMainForm();
        [System.Runtime.InteropServices.DispId(229)]
        void DisableMainForm();
        /// <summary>
        /// Generic entry point keyed by CustomID: jsonIN goes in as a BSTR, and jsonOUT comes back
        /// as a BSTR that the marshaller turns into a managed string, alongside an int result.
        /// </summary>
        [System.Runtime.InteropServices.DispId(232)]
        int CustomFunction([System.Runtime.InteropServices.In] int CustomID, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string jsonIN, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string jsonOUT);
        [System.Runtime.InteropServices.DispId(233)]
        int Quit();
        [System.Runtime.InteropServices.DispId(235)]
        int UnLoadCOMclients();
        [System.Runtime.InteropServices.DispId(236)]
        void HandleMessages();
        [System.Runtime.InteropServices.DispId(237)]
        void InitThread();
        [System.Runtime.InteropServices.DispId(242)]
        void COMAxisVMStartFromGrasshopper([System.Runtime.InteropServices.In] int Code);
        [System.Runtime.InteropServices.DispId(243)]
        void COMAxisVMStartFromDynamo([System.Runtime.InteropServices.In] int Code);
        /// <summary>
        /// Returns the flag as ELongBoolean and RemainingDays through an out int, so both values
        /// arrive in one call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(244)]
        AxisVM.ELongBoolean IsGrasshopperEnabled(out int RemainingDays);
        /// <summary>
        /// Models, Catalog and ObjectCreator are read-only and return COM interface pointers
        /// (UnmanagedType.Interface), which lead from the application object to further host
        /// objects.
        /// </summary>
        [System.Runtime.InteropServices.DispId(245)]
        AxisVMModels Models { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        [System.Runtime.InteropServices.DispId(246)]
        AxisVMCatalog Catalog { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        [System.Runtime.InteropServices.DispId(247)]
        AxisVMObjectCreator ObjectCreator { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        /// <summary>
        /// Version and FullExePath are read-only BSTR properties, converted to new managed strings
        /// on each read.
        /// </summary>
        [System.Runtime.InteropServices.DispId(248)]
        string Version { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [System.Runtime.InteropServices.DispId(249)]
        string FullExePath { [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        /// <summary>
        /// Read-only flag; Visible below is read-write, so it takes two vtable slots, get then set,
        /// in that order.
        /// </summary>
        [System.Runtime.InteropServices.DispId(250)]
        ELongBoolean Loaded { get; }
        [System.Runtime.InteropServices.DispId(251)]
        ELongBoolean Visible { get; set; }
        /// <summary>
        /// LibraryMajorVersion and LibraryMinorVersion are separate read-only ints, so a version
        /// check reads both. For example, to require at least 5.2, compare the major first and
        /// check the minor only when the major equals 5.
        /// </summary>
        [System.Runtime.InteropServices.DispId(252)]
        int LibraryMajorVersion { get; }
        [System.Runtime.InteropServices.DispId(253)]
        int LibraryMinorVersion { get; }
        /// <summary>
        /// AskCloseOnLastReleased, AskSaveOnLastReleased and CloseOnLastReleased are read-write
        /// ELongBoolean flags; ApplicationClose below is an enum property with its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(254)]
        ELongBoolean AskCloseOnLastReleased { get; set; }
        [System.Runtime.InteropServices.DispId(255)]
        ELongBoolean AskSaveOnLastReleased { get; set; }
        [System.Runtime.InteropServices.DispId(256)]
        ELongBoolean CloseOnLastReleased { get; set; }
        [System.Runtime.InteropServices.DispId(257)]
        EApplicationClose ApplicationClose { get; set; }
        /// <summary>
        /// MainFormTab and MainFormWindowState are enum-typed read-write properties. The marshaller
        /// passes the underlying integer, so a value cast from outside the enum still reaches the
        /// host.
        /// </summary>
        [System.Runtime.InteropServices.DispId(258)]
        EMainFormTab MainFormTab { get; set; }
        [System.Runtime.InteropServices.DispId(259)]
        EWindowState MainFormWindowState { get; set; }
    }

    /// <summary>
    /// Dispatch-only events raised by the application object; as with the other event interfaces, a
    /// sink's methods are matched by DispId.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("B09422D5-D17D-4AED-8E7A-3C5613B95A0D"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMApplicationEvents
    {
        [System.Runtime.InteropServices.DispId(201)]
        void Loaded();
        [System.Runtime.InteropServices.DispId(202)]
        void MainFormActivated();
        [System.Runtime.InteropServices.DispId(203)]
        void MainFormDeactivated();
        [System.Runtime.InteropServices.DispId(204)]
        void ClientAliveTestCall();
        /// <summary>
        /// ModelLoaded, and NewModel below, carry only an int Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        void ModelLoaded([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Passes both OldFileName and NewFileName as BSTRs, so a handler can compare them to see
        /// whether the save changed the file name.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        void ModelSaved([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string OldFileName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string NewFileName);
        /// <summary>
        /// Carries the model's Index together with its FileName.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        void ModelClosed([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        [System.Runtime.InteropServices.DispId(208)]
        void NewModel([System.Runtime.InteropServices.In] int Index);
    }

    /// <summary>
    /// Each handler delegate below copies the parameter list and marshalling of the like-named
    /// event method, and ComVisible(false) keeps all of them out of exported type libraries.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_ClientAliveTestCallEventHandler();
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_LoadedEventHandler();
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_MainFormActivatedEventHandler();
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_MainFormDeactivatedEventHandler();

    /// <summary>
    /// Index then FileName, matching ModelClosed; the BStr attribute repeats the event method's
    /// marshalling.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_ModelClosedEventHandler([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_ModelLoadedEventHandler([System.Runtime.InteropServices.In] int Index);

    /// <summary>
    /// OldFileName comes before NewFileName, and both are strings, so the compiler would not catch
    /// a swap.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_ModelSavedEventHandler([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string OldFileName, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string NewFileName);
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMApplicationEvents_NewModelEventHandler([System.Runtime.InteropServices.In] int Index);

    /// <summary>
    /// Dual interface that stores and reads byte payloads addressed by a Name plus an ItemIndex;
    /// every member except GetIndexesByName takes that pair.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("C6BA45CB-42D5-4B99-973E-366A111B4F5B"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IAxisVMAttachments
    {
        /// <summary>
        /// ItemData is an In-only SAFEARRAY of bytes (VT_UI1), so a managed byte[] is the expected
        /// argument.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        int AddData([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] [System.Runtime.InteropServices.In] System.Array ItemData);
        /// <summary>
        /// By-reference form of AddData: ItemData is passed with In and Out, so the caller's array
        /// variable may be replaced on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        int AddData_vb([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        /// <summary>
        /// Returns the bytes for the Name and ItemIndex pair as an out VT_UI1 SAFEARRAY; GetSize
        /// below takes the same pair and returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        int GetData([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array ItemData);
        [System.Runtime.InteropServices.DispId(204)]
        int GetSize([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex);
        /// <summary>
        /// Deletes by the same Name and ItemIndex pair that AddData and GetData use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        int Delete([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex);
        /// <summary>
        /// Takes only a Name and returns item indexes as a VT_I4 SAFEARRAY, whose values are ints
        /// of the kind the ItemIndex parameters above accept.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        int GetIndexesByName([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIndexes);
    }

    /// <summary>
    /// Dispatch-only event interface with a single Error notification at DispId 201.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, 
    System.Runtime.InteropServices.Guid("F53766CC-F735-4849-B86B-D839E0BAC5F7"), 
    System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch), 
    System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMAttachmentsEvents
    {
        /// <summary>
        /// Named ErrCode here but ErrorCode in the reinforcement events; both are plain ints sent
        /// in the order Index, then code.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        void Error([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int ErrCode);
    }

    /// <summary>
    /// Mirrors this Error event; a handler may use other parameter names, but the types and their
    /// order must match the event method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMAttachmentsEvents_ErrorEventHandler([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] int ErrCode);
}
