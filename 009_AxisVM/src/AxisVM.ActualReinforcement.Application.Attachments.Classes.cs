/*
 * Declares COM-imported classes whose members have no managed bodies. Each extern InternalCall
 * method or property is forwarded by the runtime to a COM object created from the class Guid, and
 * the MarshalAs rule on each parameter decides how its argument is converted on the way in and
 * out. AxisVMActualReinforcementClass passes RActualReinforcement records to and from the server
 * as four SafeArrays per call. AxisVMApplicationClass hands out further COM objects through its
 * Models, Catalog and ObjectCreator properties. AxisVMAttachmentsClass moves byte arrays addressed
 * by a Name and an ItemIndex. Each class implements its matching _Event interface, whose events
 * arrive through the source interface named in ComSourceInterfaces.
 */
namespace AxisVM
{
    /// <summary>
    /// Constructing this class with new asks COM to create the object registered under this Guid,
    /// which FCanCreate permits, so it works only where that class is registered.
    /// ComSourceInterfaces takes a null-separated list ending in a double null, and here it names
    /// one event interface. ClassInterfaceType.None means no generated class interface is exposed,
    /// only the implemented interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("7B1777D2-E48E-4421-AECD-B9D1911027F7"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMActualReinforcementEvents\0\0")]
    public class AxisVMActualReinforcementClass : IAxisVMActualReinforcement, AxisVMActualReinforcement, IAxisVMActualReinforcementEvents_Event
    {
        /// <summary>
        /// Every member in this class is virtual extern with InternalCall, so no managed code runs
        /// and the call crosses straight into the COM object. The DispId must match the id the
        /// server's type library assigns, or late-bound callers reach a different member or fail. A
        /// failing HRESULT from the server surfaces as a COMException, while the int result is the
        /// server's own status value and nothing here checks it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(204)]
        public virtual extern int Delete([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Takes no arguments, so whatever it affects is decided entirely by state held on the
        /// server. Its int status is the only feedback the caller gets.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(205)]
        public virtual extern int DeleteSelected();
        /// <summary>
        /// Select is the ELongBoolean enum rather than a bool, so it is passed as that enum's
        /// underlying integer and no VARIANT_BOOL conversion happens.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(206)]
        public virtual extern int SelectAll([System.Runtime.InteropServices.In] AxisVM.ELongBoolean Select);
        /// <summary>
        /// ItemIds comes back as a new SafeArray of VT_I4, seen in C# as a System.Array of int that
        /// must be cast or copied before typed use. A SafeArray need not start at index zero, so
        /// GetLowerBound and GetUpperBound are the reliable loop limits.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(207)]
        public virtual extern int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        /// <summary>
        /// Takes no arguments and returns only the server's int status.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(208)]
        public virtual extern int Clear();
        /// <summary>
        /// The four arrays are SafeArrays of VT_RECORD whose element type is the
        /// RActualReinforcement struct, so every element must be that struct or marshaling fails.
        /// Because they are typed as System.Array the compiler cannot check this. They are In-only,
        /// so changes the server makes to them are never copied back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(209)]
        public virtual extern int AddDomainReinforcement([System.Runtime.InteropServices.In] int DomainId, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array X_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array X_Top, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array Y_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array Y_Top);
        /// <summary>
        /// Takes the same four RActualReinforcement record arrays as AddDomainReinforcement. The
        /// region is given by Polygon, an AxisVMLines3d passed as a COM interface pointer, instead
        /// of a DomainId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(210)]
        public virtual extern int AddPolygonReinforcement([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array X_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array X_Top, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array Y_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] System.Array Y_Top);
        /// <summary>
        /// SpecialName marks this as the getter of an indexed property, so COM clients see an
        /// ActualReinforcementType read that takes Index as its argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.CompilerServices.SpecialName, System.Runtime.InteropServices.DispId(211)]
        public virtual extern AxisVM.EActualReinforcementType get_ActualReinforcementType([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Looks up by DomainId and returns a plain int, the same type that Delete,
        /// GetReinforcement and get_Selected accept as Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(212)]
        public virtual extern int IndexOfDomainReinforcement([System.Runtime.InteropServices.In] int DomainId);
        /// <summary>
        /// All seven results are out parameters written by the server. Polygon arrives as an
        /// interface pointer wrapped in a runtime callable wrapper, and the four arrays arrive as
        /// new RActualReinforcement SafeArrays. The type, the domain id and the polygon are all
        /// returned together in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(213)]
        public virtual extern int GetReinforcement([System.Runtime.InteropServices.In] int Index, out AxisVM.EActualReinforcementType ActualReinforcementType, out int DomainId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Top);
        /// <summary>
        /// Keyed by SurfaceId plus an ESurfaceVertexIndex enum value instead of an entry index. It
        /// returns only the four record arrays, with no type, domain id or polygon.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(214)]
        public virtual extern int GetSurfaceReinforcement([System.Runtime.InteropServices.In] int SurfaceId, [System.Runtime.InteropServices.In] AxisVM.ESurfaceVertexIndex SurfaceVertexIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] out System.Array Y_Top);
        /// <summary>
        /// Here the four out arrays are SafeArrays of VT_VARIANT rather than of
        /// RActualReinforcement records. Each element therefore arrives as an object that must be
        /// inspected and cast one by one, and the array cannot be treated as a struct array
        /// directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(215)]
        public virtual extern int GetSurfaceReinforcements([System.Runtime.InteropServices.In] int SurfaceId, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array X_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array X_Top, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array Y_Bottom, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out System.Array Y_Top);
        /// <summary>
        /// Takes the same inputs as AddDomainReinforcement, but each array is a ref parameter
        /// marked both In and Out. Each array is marshaled to the server and then back again, so
        /// the caller's variable may be replaced by the array the server returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(216)]
        public virtual extern int AddDomainReinforcement_vb([System.Runtime.InteropServices.In] int DomainId, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Top, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array Y_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array Y_Top);
        /// <summary>
        /// Like AddPolygonReinforcement, but its four record arrays are ref In and Out, so each is
        /// marshaled back to the caller after the call. Polygon remains an In-only interface
        /// pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(217)]
        public virtual extern int AddPolygonReinforcement_vb([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] AxisVM.AxisVMLines3d Polygon, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array X_Top, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array Y_Bottom, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RActualReinforcement))] ref System.Array Y_Top);
        /// <summary>
        /// get_Selected and set_Selected share DispId 203 because COM models them as the get and
        /// put halves of one indexed Selected property. Giving them different ids would split that
        /// property in two for late-bound clients.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(203)]
        public virtual extern AxisVM.ELongBoolean get_Selected([System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Returns void, so unlike most members of this class there is no int status to inspect
        /// after the selection changes. A server failure shows up only as a COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(203)]
        public virtual extern void set_Selected([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.In] AxisVM.ELongBoolean Value);
    }

    /// <summary>
    /// Same creation rules as the class above: new creates the COM object registered under this
    /// Guid. The attributes are listed in a different order here, which makes no difference to
    /// their effect.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMApplicationEvents\0\0"), System.Runtime.InteropServices.Guid("E00B240E-1EA4-4EC7-8C4F-BD3C047B0190"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMApplicationClass : IAxisVMApplication, AxisVMApplication, IAxisVMApplicationEvents_Event
    {
        /// <summary>
        /// Title and Message are marshaled as BSTRs. Buttons is a uint here, while MessageDlg_vb
        /// takes an int in the same position. The result is an EMessageDialogButton value chosen by
        /// the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(210)]
        public virtual extern AxisVM.EMessageDialogButton MessageDlg([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Message, [System.Runtime.InteropServices.In] AxisVM.EMessageDialogType DlgType, [System.Runtime.InteropServices.In] uint Buttons);
        /// <summary>
        /// The DispIds in this class switch between hex and decimal. For example, 0xdb is 219, and
        /// the hex run ends at 0xf4, which is 244, just before the decimal 245 on Models.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xdb)]
        public virtual extern int BringToFront();
        /// <summary>
        /// Name is sent as a BSTR, and the int result is the only sign of whether the server
        /// accepted it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xde)]
        public virtual extern int ChangeUnitSystem([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Takes the same four arguments as MessageDlg, but Buttons is a signed int. Both are 32
        /// bits, so a uint mask above int.MaxValue must be converted with unchecked before it can
        /// be passed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xe2)]
        public virtual extern AxisVM.EMessageDialogButton MessageDlg_vb([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Message, [System.Runtime.InteropServices.In] AxisVM.EMessageDialogType DlgType, [System.Runtime.InteropServices.In] int Buttons);
        /// <summary>
        /// EnableMainForm and DisableMainForm return nothing, so a failure can surface only as a
        /// COMException. Wrapping the work between them in try/finally keeps an exception from
        /// leaving the pair unbalanced.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xe4)]
        public virtual extern void EnableMainForm();
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xe5)]
        public virtual extern void DisableMainForm();
        /// <summary>
        /// jsonIN goes to the server as a BSTR, and jsonOUT is a BSTR the server fills in, which
        /// the marshaler turns into a managed string. Nothing here parses or checks either text;
        /// its meaning for each CustomID is set by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xe8)]
        public virtual extern int CustomFunction([System.Runtime.InteropServices.In] int CustomID, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string jsonIN, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string jsonOUT);
        /// <summary>
        /// Returns the server's int status. Members called through this wrapper after a successful
        /// shutdown may fail with COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xe9)]
        public virtual extern int Quit();
        /// <summary>
        /// Takes no arguments and returns only the server's int status.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xeb)]
        public virtual extern int UnLoadCOMclients();
        /// <summary>
        /// Runs entirely on the server and returns void, so it gives the caller nothing to check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xec)]
        public virtual extern void HandleMessages();
        /// <summary>
        /// Takes no arguments and returns void, so any failure appears only as a COMException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xed)]
        public virtual extern void InitThread();
        /// <summary>
        /// Code is passed unchanged as a 32-bit int. This method and the next return void, so the
        /// caller gets no status from either.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xf2)]
        public virtual extern void COMAxisVMStartFromGrasshopper([System.Runtime.InteropServices.In] int Code);
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xf3)]
        public virtual extern void COMAxisVMStartFromDynamo([System.Runtime.InteropServices.In] int Code);
        /// <summary>
        /// The ELongBoolean result and RemainingDays are returned together from one call, with
        /// RemainingDays written through an out int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xf4)]
        public virtual extern AxisVM.ELongBoolean IsGrasshopperEnabled(out int RemainingDays);
        /// <summary>
        /// This read-only property's getter returns a COM interface pointer, which the runtime
        /// wraps in a runtime callable wrapper. Each read is a separate call into the server, so
        /// keeping the result in a local avoids repeated crossings.
        /// </summary>
        [System.Runtime.InteropServices.DispId(245)]
        public virtual extern AxisVMModels Models { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        /// <summary>
        /// Catalog and ObjectCreator below follow the same pattern as Models. Each is a getter-only
        /// property that returns a COM interface pointer wrapped for managed use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(246)]
        public virtual extern AxisVMCatalog Catalog { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        [System.Runtime.InteropServices.DispId(247)]
        public virtual extern AxisVMObjectCreator ObjectCreator { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
        /// <summary>
        /// Version and FullExePath are getter-only BSTR properties, and each read marshals a fresh
        /// managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(248)]
        public virtual extern string Version { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        [System.Runtime.InteropServices.DispId(249)]
        public virtual extern string FullExePath { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; }
        /// <summary>
        /// Loaded has only a getter and returns the ELongBoolean enum, not a bool, so callers
        /// compare it against enum members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(250)]
        public virtual extern ELongBoolean Loaded { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// Unlike Loaded, Visible has both a getter and a setter, and each of them is a separate
        /// call into the server.
        /// </summary>
        [System.Runtime.InteropServices.DispId(251)]
        public virtual extern ELongBoolean Visible { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// The major and minor numbers are two separate getter-only ints, so reading both takes two
        /// server calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(252)]
        public virtual extern int LibraryMajorVersion { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        [System.Runtime.InteropServices.DispId(253)]
        public virtual extern int LibraryMinorVersion { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// AskCloseOnLastReleased, AskSaveOnLastReleased and CloseOnLastReleased are read/write
        /// ELongBoolean properties, each on its own DispId from 254 to 256.
        /// </summary>
        [System.Runtime.InteropServices.DispId(254)]
        public virtual extern ELongBoolean AskCloseOnLastReleased { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispId(255)]
        public virtual extern ELongBoolean AskSaveOnLastReleased { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        [System.Runtime.InteropServices.DispId(256)]
        public virtual extern ELongBoolean CloseOnLastReleased { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// ApplicationClose is a read/write property typed by the EApplicationClose enum. Its value
        /// passes through as that enum's underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(257)]
        public virtual extern EApplicationClose ApplicationClose { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MainFormTab reads and writes an EMainFormTab enum value through the same DispId for get
        /// and set.
        /// </summary>
        [System.Runtime.InteropServices.DispId(258)]
        public virtual extern EMainFormTab MainFormTab { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// MainFormWindowState reads and writes an EWindowState enum value. Like the properties
        /// above, its get and set share one DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(259)]
        public virtual extern EWindowState MainFormWindowState { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// Created like the classes above from its own Guid, with FCanCreate. Its members all take a
    /// BSTR Name, and those that act on one entry also take an int ItemIndex.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None), System.Runtime.InteropServices.Guid("799F547E-DFF0-4F84-984C-6484DFF4D495"), System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMAttachmentsEvents\0\0"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMAttachmentsClass : IAxisVMAttachments, AxisVMAttachments, IAxisVMAttachmentsEvents_Event
    {
        /// <summary>
        /// ItemData is an In-only SafeArray of VT_UI1, so a byte array fits it, and nothing the
        /// server changes in it comes back. Name and ItemIndex together address where the data
        /// goes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xc9)]
        public virtual extern int AddData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        /// <summary>
        /// Takes the same arguments as AddData, but ItemData is a ref parameter marked In and Out.
        /// The array is marshaled back after the call and may replace the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xca)]
        public virtual extern int AddData_vb([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        /// <summary>
        /// ItemData comes back as a new VT_UI1 SafeArray for the given Name and ItemIndex. Its
        /// bounds should be read from the array itself rather than assumed to start at zero.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xcb)]
        public virtual extern int GetData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array ItemData);
        /// <summary>
        /// Returns an int for the given Name and ItemIndex without transferring any data, unlike
        /// GetData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xcc)]
        public virtual extern int GetSize([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex);
        /// <summary>
        /// Addresses the entry by Name and ItemIndex, just as AddData and GetData do, and returns
        /// the server's int status.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xcd)]
        public virtual extern int Delete([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In] int ItemIndex);
        /// <summary>
        /// ItemIndexes comes back as a VT_I4 SafeArray, so its elements are ints of the type the
        /// ItemIndex parameters above take. Only Name is given, so the result covers every index
        /// the server matches for that name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.DispId(0xcf)]
        public virtual extern int GetIndexesByName([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIndexes);
    }
}
