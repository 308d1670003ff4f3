/*
 * Declares managed proxy classes for four COM collections: domain supports, a drawings library,
 * dynamic load functions and edge connections. Each class is imported rather than implemented.
 * Every member is an extern runtime call that the CLR forwards to the COM object behind the proxy,
 * marshalling strings as BSTRs, records by reference and arrays as SAFEARRAYs. No fields are
 * declared, so the items of each collection live only in the COM server, and many members address
 * them by integer indexes. The four classes never call one another, and each also implements its
 * event interface so handlers can be attached.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// ComImport with this Guid as the CLSID means that constructing the class asks COM to create
    /// the object, and FCanCreate marks it as creatable in the type library.
    /// ClassInterfaceType.None adds no generated class interface, so callers reach members only
    /// through the implemented interfaces or these declarations. The ComSourceInterfaces string
    /// names the event interface; entries in that string are separated and terminated by null
    /// characters, which is why it ends in two.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("68C57401-6E90-42EE-8D2C-9124954D3F15")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMDomainsSupportsEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDomainsSupportsClass : IAxisVMDomainsSupports, AxisVMDomainsSupports, IAxisVMDomainsSupportsEvents_Event
    {
        
        /// <summary>
        /// Indexed read-only property written as a get_ accessor, because C# cannot declare a named
        /// property that takes a parameter. SpecialName and DispId 203 let late-bound callers see
        /// it as property Name. The marshaller turns the returned BSTR into a managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern string get_Name([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Reads the int DomainId of the support at Index. The two add methods take an argument of
        /// the same name rather than an Index, so this is the value to compare when matching
        /// supports to the domains they were added on.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int get_DomainId([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// get_Selected and set_Selected share DispId 207, which is how IDispatch pairs the get and
        /// put of one property; both carry SpecialName, so together they form one indexed Selected
        /// property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern ELongBoolean get_Selected([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Returns nothing, unlike most members here. A failing HRESULT is turned into a
        /// COMException by the interop layer, as for every member without PreserveSig, so that
        /// exception is the only failure signal.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern void set_Selected([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELongBoolean Value);
        
        /// <summary>
        /// Reads the UID property of the support at Index through its own DispId, 208. No member of
        /// this class accepts a UID as input, so it cannot stand in for Index in later calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int get_UID([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// A ref record marked [In, Out] is sent to the server and then copied back, so C# requires
        /// the struct to be assigned before the call, and afterwards it holds whatever the server
        /// wrote. The int result is the method's own return value and not the HRESULT, which the
        /// interop layer has already checked.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int GetStiffnesses([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RStiffnesses Stiffness);
        
        /// <summary>
        /// Same two-way record marshalling as GetStiffnesses, with an RNonLinearity record. Each of
        /// the three per-support records is read by its own call, so reading all of them for one
        /// support takes three round trips to the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int GetNonLinearity([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RNonLinearity NonLinearity);
        
        /// <summary>
        /// Uses RResistances, while AddDomainsSupport takes RResistancesXYZ. The add and read paths
        /// use different record types, so a record passed in at creation cannot be passed straight
        /// to this call or to SetResistances.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int GetResistances([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RResistances Resistances);
        
        /// <summary>
        /// The server builds a SAFEARRAY of 4-byte integers, and the marshaller hands it back as a
        /// new System.Array. Because the parameter is out, nothing from the caller's variable is
        /// sent. The result reflects the current selection set through set_Selected or SelectAll.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        
        /// <summary>
        /// Creates a support on the domain given by DomainId from three XYZ records. All three are
        /// ref with [In, Out], so they must be initialised first and may come back changed after
        /// the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int AddDomainsSupport([System.Runtime.InteropServices.InAttribute()] int DomainId, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RStiffnessesXYZ StiffnessesXYZ, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RNonLinearityXYZ NonLinearityXYZ, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// Removes the support at Index. Nothing here fixes what happens to the indexes of the
        /// remaining supports, so read positions again after a delete instead of reusing ones
        /// fetched before it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Takes no argument and acts on the server's current selection. Its effect therefore
        /// depends on earlier set_Selected and SelectAll calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// Also acts on the selected supports. NewBase goes across as an int and FormatStr is
        /// converted to a BSTR for the call; both are interpreted by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int RenameSelected([System.Runtime.InteropServices.InAttribute()] int NewBase, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatStr);
        
        /// <summary>
        /// Changes the selection in one call from a single ELongBoolean instead of per index. The
        /// resulting selection is what DeleteSelected, RenameSelected and GetSelectedItemIds work
        /// from.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern int SelectAll([System.Runtime.InteropServices.InAttribute()] ELongBoolean Select);
        
        /// <summary>
        /// Writes an RStiffnesses record for the support at Index. Because the record is ref with
        /// [In, Out], the server may also write back into it, so refill a struct reused across
        /// several calls before each one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        public virtual extern int SetStiffnesses([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RStiffnesses Stiffness);
        
        /// <summary>
        /// Takes the same record type as GetNonLinearity, so a record read from one support can be
        /// passed here for another Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        public virtual extern int SetNonLinearity([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RNonLinearity NonLinearity);
        
        /// <summary>
        /// Counterpart of GetResistances. The three record setters are separate calls, so updating
        /// all three properties of one support takes three calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        public virtual extern int SetResistances([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RResistances Resistances);
        
        /// <summary>
        /// Same as AddDomainsSupport plus one by-value double, ShearStiffness, placed between the
        /// stiffness and nonlinearity records. COM passes arguments by position, so keep this order
        /// when wrapping or forwarding the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        public virtual extern int AddDomainPasternakSupport([System.Runtime.InteropServices.InAttribute()] int DomainId, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RStiffnessesXYZ StiffnessesXYZ, [System.Runtime.InteropServices.InAttribute()] double ShearStiffness, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RNonLinearityXYZ NonLinearityXYZ, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RResistancesXYZ ResistancesXYZ);
        
        /// <summary>
        /// Reads the shear stiffness through a ref double with [In, Out], so the variable must be
        /// initialised first and afterwards receives the value the server writes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        public virtual extern int GetPasternakStiffness([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref double ShearStiffness);
        
        /// <summary>
        /// Unlike the record setters, the value is passed by value only, so this call never changes
        /// the caller's variable.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        public virtual extern int SetPasternakStiffness([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] double ShearStiffness);
        
        /// <summary>
        /// Returns one support as its own COM object. MarshalAs Interface makes the marshaller wrap
        /// the returned interface pointer in a runtime callable wrapper typed as
        /// AxisVMDomainSupport. SpecialName and DispId 224 present it to late-bound callers as an
        /// indexed Item property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        public virtual extern AxisVMDomainSupport get_Item([System.Runtime.InteropServices.InAttribute()] int Index);
    }
    
    /// <summary>
    /// Imported the same way as AxisVMDomainsSupportsClass, with its own CLSID and event interface.
    /// Every member returns an int and takes only ints, strings or ELongBoolean flags.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("D351B930-C801-4C04-9BE9-577C1D4A9C32")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMDrawingsLibraryEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDrawingsLibraryClass : IAxisVMDrawingsLibrary, AxisVMDrawingsLibrary, IAxisVMDrawingsLibraryEvents_Event
    {
        
        /// <summary>
        /// Takes a window index and a name, with the name marshalled as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int AddWindow([System.Runtime.InteropServices.InAttribute()] int WindowIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Takes only a name, unlike AddWindow, so the caller picks no single window.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int AddWindows([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Takes one int under the same name, WindowIndex, as AddWindow. The server decides which
        /// entry that int removes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int WindowIndex);
        
        /// <summary>
        /// Takes two ints, Index and WindowIndex, followed by two ELongBoolean flags. Both pairs
        /// have matching types and are passed by position, so swapping either pair still compiles
        /// but changes the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int DisplayDrawing([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int WindowIndex, [System.Runtime.InteropServices.InAttribute()] ELongBoolean RestoreResultComponent, [System.Runtime.InteropServices.InAttribute()] ELongBoolean Units);
    }
    
    /// <summary>
    /// Imported like the other classes. The point data goes across as SAFEARRAYs of RPoint2d
    /// records or as a single RPoint2d.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("7701B900-7C0A-4D0B-AB22-006726E7E0F4")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMDynamicLoadFunctionsEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMDynamicLoadFunctionsClass : IAxisVMDynamicLoadFunctions, AxisVMDynamicLoadFunctions, IAxisVMDynamicLoadFunctionsEvents_Event
    {
        
        /// <summary>
        /// Takes no arguments and returns an int; the effect on the stored functions is decided by
        /// the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Clear();
        
        /// <summary>
        /// Sends a name and an in-only SAFEARRAY of RPoint2d records. The managed array is
        /// converted into a new SAFEARRAY for the call, so the caller's array is not changed by it.
        /// SafeArrayUserDefinedSubType declares RPoint2d as the element type the array should hold.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] System.Array FunctionPoints);
        
        /// <summary>
        /// Takes the integer Index used by the other per-function members, not a name; IndexOf is
        /// the member here that maps a name to an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Indexed read-only PointCount property for the function at Index, declared through
        /// SpecialName and DispId 206 like the other get_ accessors.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int get_PointCount([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Takes two indexes: Index selects the function and PointIndex a point within it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int DeletePoint([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int PointIndex);
        
        /// <summary>
        /// Passes StartPointIndex and EndPointIndex unchanged. The server defines whether the end
        /// is inclusive, so check get_PointCount after the call rather than assuming a count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int DeletePoints([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int StartPointIndex, [System.Runtime.InteropServices.InAttribute()] int EndPointIndex);
        
        /// <summary>
        /// Adds one RPoint2d by ref with [In, Out], so unlike the array in Add, the record can come
        /// back altered.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int AddPoint([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref RPoint2d FunctionPoint);
        
        /// <summary>
        /// The server builds a SAFEARRAY of RPoint2d records and the marshaller turns it into a new
        /// managed System.Array. Being out, nothing is sent in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int GetPoints([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] out System.Array FunctionPoints);
        
        /// <summary>
        /// Sends a point array for the function at Index, marshalled in-only like the array in Add,
        /// but addressed by Index instead of by name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int Modify([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] System.Array FunctionPoints);
        
        /// <summary>
        /// Takes a name as a BSTR and returns an int. It is the only member of this class that
        /// takes a name without also creating an entry.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int IndexOf([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Both Name and FileName go across as BSTRs with no path handling on the managed side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int AddFromFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Mirrors AddFromFile but picks the function by Index rather than by name; FileName is
        /// passed as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int SaveToFile([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Same arguments as Add except that the point array is ref with [In, Out]. It is
        /// marshalled to the server and the server's array is marshalled back, so afterwards the
        /// caller's variable may refer to a different System.Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int Add_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] ref System.Array FunctionPoints);
        
        /// <summary>
        /// Ref-array form of Modify, with the same two-way marshalling as Add_vb.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int Modify_vb([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] ref System.Array FunctionPoints);
    }
    
    /// <summary>
    /// Imported like the other classes. Here each connection is read and written as one whole
    /// record, in either of two record types.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("3F2F04C7-545B-4831-BF8C-6D61164E2F3B")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMEdgeConnectionsEvents\0\0")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class AxisVMEdgeConnectionsClass : IAxisVMEdgeConnections, AxisVMEdgeConnections, IAxisVMEdgeConnectionsEvents_Event
    {
        
        /// <summary>
        /// Takes one REdgeConnectionRec by ref with [In, Out]. Unlike the supports collection, a
        /// connection is described by a single record instead of several, and that record may come
        /// back altered.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Add([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec EdgeConnectionRec);
        
        /// <summary>
        /// Fills the caller's REdgeConnectionRec for the connection at Index. The struct must be
        /// assigned before the call, because the ref parameter is also marshalled inward.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int GetRec([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec EdgeConnectionRec);
        
        /// <summary>
        /// Writes a whole record for the connection at Index. To change one field, read the record
        /// with GetRec, change the field and pass it back here, since there is no per-field setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int SetRec([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec EdgeConnectionRec);
        
        /// <summary>
        /// Removes the connection at Index. As with the other Delete members, read indexes again
        /// afterwards instead of reusing earlier ones.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Takes no arguments and returns an int. The server decides its effect on the connections.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int Clear();
        
        /// <summary>
        /// Declared without SpecialName and without a matching getter, so C# callers invoke it as a
        /// plain method. It uses DispId 207, the same number as Selected on the supports class,
        /// which does not clash because DispIds belong to each interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern void set_Selected([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] ELongBoolean Value);
        
        /// <summary>
        /// Acts on the selection built by set_Selected and SelectAll, and takes no argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// Changes the selection of connections in one call from one ELongBoolean.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int SelectAll([System.Runtime.InteropServices.InAttribute()] ELongBoolean Select);
        
        /// <summary>
        /// Same out SAFEARRAY of 4-byte integers as the supports version. A new System.Array comes
        /// back and nothing is sent in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int GetSelectedItemIds([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array ItemIds);
        
        /// <summary>
        /// Same shape as Add but with REdgeConnectionRec_V172. The two record types are separate
        /// structs, so a record of one type cannot be passed to the other type's methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int Add_V172([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        
        /// <summary>
        /// Reads the connection at Index into the REdgeConnectionRec_V172 record type, with the
        /// same in-and-out marshalling as GetRec.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int GetRec_V172([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        
        /// <summary>
        /// Use this together with GetRec_V172 when modifying a record by reading it, changing it
        /// and writing it back, so that both calls use the same record type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int SetRec_V172([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.InAttribute()] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        /// <summary>
        /// The only member in these classes declared as a C# property. Having no index parameter,
        /// it fits a normal read-only property, and its getter is an extern runtime call with
        /// DispId 215, like the methods.
        /// </summary>
        [DispId(215)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
