/*
 * Exposes a COM part-folder object to .NET as a runtime callable wrapper. Every member is an
 * extern InternalCall stub, so the CLR interop layer forwards each call to the native object,
 * using its DispId and marshaling attributes. Accessors return related wrappers (parent folder,
 * owning parts collection, string constants), counts or BSTR names. Calls that act on an existing
 * part or subfolder take an int index and return an int. Part contents cross the boundary as
 * SAFEARRAYs of RPartItem records passed by reference, so the caller's array variable can be
 * replaced on return. Server events reach .NET handlers through
 * IAxisVMCustomPartFolderEvents_Event.
 */
namespace AxisVM
{

    /// <summary>
    /// ComImport with this Guid makes a `new` expression ask COM to create the object whose CLSID
    /// is the Guid, instead of running managed construction. ClassInterfaceType.None means no class
    /// interface is generated, so members are reached through the implemented interfaces. The
    /// ComSourceInterfaces string is a null-separated list of event interface names: here one name,
    /// closed by the double null.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMCustomPartFolderEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("521B3B48-83B3-480D-A903-6448FA927A59")]
    public class AxisVMCustomPartFolderClass : IAxisVMCustomPartFolder, AxisVMCustomPartFolder, IAxisVMCustomPartFolderEvents_Event
    {

        /// <summary>
        /// Each DispId must equal the dispatch ID in the server's type library, because late-bound
        /// IDispatch calls are routed by that number alone. Changing one would target a different
        /// server member. SpecialName marks get_Parent as a property accessor. MarshalAs Interface
        /// wraps the returned interface pointer in a runtime callable wrapper typed as
        /// AxisVMCustomPartFolder.
        /// </summary>
        [System.Runtime.InteropServices.DispId(1)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMCustomPartFolder get_Parent();

        /// <summary>
        /// The returned owner is typed as the parts collection wrapper, not the model, so going
        /// from a folder to its model takes a second step through that collection's get_Owner.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMCustomParts get_Owner();

        [System.Runtime.InteropServices.DispId(3)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_Index();

        [System.Runtime.InteropServices.DispId(100)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern StringConstants get_Strings();

        [System.Runtime.InteropServices.DispId(101)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartItemsCount();

        [System.Runtime.InteropServices.DispId(102)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartItemsTotalCount();

        [System.Runtime.InteropServices.DispId(103)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_SublevelCount();

        /// <summary>
        /// The marshaler copies the BSTR returned by the server into a managed string and frees the
        /// native BSTR, so the caller holds only the managed copy.
        /// </summary>
        [System.Runtime.InteropServices.DispId(104)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name();

        [System.Runtime.InteropServices.DispId(105)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_FullName();

        /// <summary>
        /// SpecialName on a method with a parameter makes it an indexed property getter. PartIndex
        /// travels as a plain 32-bit in-argument and the int result comes straight back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartUID([System.Runtime.InteropServices.In()] int PartIndex);

        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern AxisVMCustomPartFolder get_SubFolder([System.Runtime.InteropServices.In()] int SubFolderIndex);

        /// <summary>
        /// Unlike AddPart, no item array crosses the boundary. Only Name is marshaled, as a
        /// temporary BSTR that the marshaler frees once the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(209)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPartFromSelectedItems([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
string Name);

        /// <summary>
        /// PartItems is marshaled as a VT_RECORD SAFEARRAY whose record type is RPartItem, so its
        /// elements must be RPartItem values. Because it is ref with In and Out, the array is
        /// copied to native memory before the call. Whatever array the server leaves is then copied
        /// back into the caller's variable, which may afterwards refer to a different array
        /// instance than the one passed.
        /// </summary>
        [System.Runtime.InteropServices.DispId(210)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPart([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        [System.Runtime.InteropServices.DispId(211)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeletePart([System.Runtime.InteropServices.In()] int PartIndex);

        [System.Runtime.InteropServices.DispId(212)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddSubFolder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// PartControl is an EPartControl enum passed by value as its integral value. The managed
        /// enum members must therefore match the numbers the server expects.
        /// </summary>
        [System.Runtime.InteropServices.DispId(213)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteSubFolder([System.Runtime.InteropServices.In()] int SubFolderIndex, [System.Runtime.InteropServices.In()] AxisVM.EPartControl PartControl);

        [System.Runtime.InteropServices.DispId(214)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int RenamePart([System.Runtime.InteropServices.In()] int PartIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        [System.Runtime.InteropServices.DispId(215)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int RenameSubFolder([System.Runtime.InteropServices.In()] int SubFolderIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// Follows the same ref RPartItem SAFEARRAY contract as AddPart. The caller passes an array
        /// variable and reads the result from that same variable after the call, not from the
        /// original array object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(216)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetPart([System.Runtime.InteropServices.In()] int PartIndex, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        [System.Runtime.InteropServices.DispId(217)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ModifyPartFromSelectedItems([System.Runtime.InteropServices.In()] int PartIndex);

        /// <summary>
        /// Pairs an int PartIndex with the ref RPartItem array. The array's contents are copied in,
        /// and whatever the server leaves is copied back into the caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(218)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int ModifyPart([System.Runtime.InteropServices.In()] int PartIndex, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        /// <summary>
        /// SelectMode is an ESelectMode enum marshaled as its integral value alongside the int
        /// PartIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispId(219)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SelectPartItems([System.Runtime.InteropServices.In()] int PartIndex, [System.Runtime.InteropServices.In()] AxisVM.ESelectMode SelectMode);

        [System.Runtime.InteropServices.DispId(220)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPartItemsFromSelectedItemsToPart([System.Runtime.InteropServices.In()] int PartIndex);

        /// <summary>
        /// Same array marshaling as AddPart and ModifyPart: the RPartItem array is copied to the
        /// server and the resulting array is copied back into the caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(221)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddPartItemsToPart([System.Runtime.InteropServices.In()] int PartIndex, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(AxisVM.RPartItem))] ref System.Array PartItems);

        /// <summary>
        /// get_PartId and get_PartUID both take a PartIndex and return an int, but they are
        /// separate server members (DispIds 222 and 204). Nothing in this code lets one result
        /// stand in for the other.
        /// </summary>
        [System.Runtime.InteropServices.DispId(222)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        public virtual extern int get_PartId([System.Runtime.InteropServices.In()] int PartIndex);
    }
}
