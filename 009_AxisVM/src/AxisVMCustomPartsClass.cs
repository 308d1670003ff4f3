/*
 * Wraps a model's COM parts collection. Every member is an extern InternalCall stub forwarded to
 * the native object by DispId. Parts here are addressed by an int PartId or PartUID, not by the
 * folder-local PartIndex used by AxisVMCustomPartFolderClass. get_IndexOfUID takes a PartUID and
 * returns an int. Folder navigation enters through get_CustomPartFolders, or through
 * GetCustomPartFolderByPath with a BSTR path, and both return a folder wrapper whose members are
 * index-based. Part contents use the same by-reference SAFEARRAY of RPartItem records as the
 * folder class.
 */
namespace AxisVM
{
    /// <summary>
    /// The Guid serves as the CLSID when `new` creates the COM object. The event interface name in
    /// ComSourceInterfaces ends with a double null that terminates the list, and
    /// IAxisVMCustomPartsEvents_Event exposes those events as .NET events.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMCustomPartsEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("4ABDEF45-D4CE-4384-A22E-88A7D6ED1C0A")]
    public class AxisVMCustomPartsClass : IAxisVMCustomParts, AxisVMCustomParts, IAxisVMCustomPartsEvents_Event
    {

        /// <summary>
        /// Returns the owning model as an interface wrapper, the same return type that the
        /// diaphragm and dimension collections use for their owner.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMModel get_Owner();

        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern StringConstants get_Strings();

        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartCount();

        /// <summary>
        /// PartItems is a VT_RECORD SAFEARRAY of RPartItem passed by reference with In and Out.
        /// After the call, read the items from the caller's variable, which the server may have
        /// replaced with a new array.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetPart([System.Runtime.InteropServices.In()] int PartId, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeletePart([System.Runtime.InteropServices.In()] int PartId);

        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ModifyPartFromSelectedItems([System.Runtime.InteropServices.In()] int PartId);

        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ModifyPart([System.Runtime.InteropServices.In()] int PartId, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectPartItems([System.Runtime.InteropServices.In()] int PartId, [System.Runtime.InteropServices.In()] AxisVM.ESelectMode SelectMode);

        /// <summary>
        /// Same name as the folder's get_PartUID but keyed by PartId instead of a folder-local
        /// PartIndex, at DispId 208 instead of 204.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartUID([System.Runtime.InteropServices.In()] int PartId);

        [System.Runtime.InteropServices.DispId(209)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPartItemsFromSelectedItemsToPart([System.Runtime.InteropServices.In()] int PartId);

        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPartItemsToPart([System.Runtime.InteropServices.In()] int PartId, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        /// <summary>
        /// This is the only interface-returning member here without MarshalAs(Interface) on its
        /// return. An interface-typed return still marshals as an interface pointer by default, so
        /// callers receive an AxisVMCustomPartFolder wrapper either way.
        /// </summary>
        [System.Runtime.InteropServices.DispId(211)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern AxisVMCustomPartFolder get_CustomPartFolders();

        /// <summary>
        /// This is an ordinary method, not a SpecialName accessor, so it is called with its path
        /// argument rather than used as an indexed property. FullPath is passed as a temporary
        /// BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(212)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMCustomPartFolder GetCustomPartFolderByPath([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FullPath);

        /// <summary>
        /// The result is an ELongBoolean enum, not System.Boolean, so callers compare it with that
        /// enum's members instead of using it directly in a condition.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern AxisVM.ELongBoolean get_IsCustomPart([System.Runtime.InteropServices.In()] int PartUID);

        /// <summary>
        /// Keyed by PartUID, where GetPart is keyed by PartId. The ref RPartItem array follows the
        /// same in/out copy rules, and the items are read from the variable after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(215)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetPartItemsByUID([System.Runtime.InteropServices.In()] int PartUID, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        /// <summary>
        /// An indexed getter that maps an int PartUID to an int result. The code shows no value for
        /// a UID the server does not know.
        /// </summary>
        [System.Runtime.InteropServices.DispId(216)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_IndexOfUID([System.Runtime.InteropServices.In()] int PartUID);

        /// <summary>
        /// Unlike the folder's parameterless get_FullName, this getter takes a PartId. The returned
        /// BSTR is copied into a managed string and the native copy is freed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(217)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_FullName([System.Runtime.InteropServices.In()] int PartId);

        /// <summary>
        /// Same BSTR return handling as get_FullName, at its own DispId 218, so the two accessors
        /// reach distinct server members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(218)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name([System.Runtime.InteropServices.In()] int PartId);
    }
}
