/*
 * Declares the managed COM surface for a collection of named attributes, so .NET code can call the
 * native AxisVM object without writing its own marshalling. Each attribute is reached either by a
 * BSTR name or by an int AttributeIndex, and its item data travels as SAFEARRAYs of unsigned
 * bytes. Index lists travel as SAFEARRAYs of 32-bit ints. The read, write, delete and default-item
 * calls come in ByName/ByIndex pairs, and most writes also have a _vb twin that passes its arrays
 * by reference in both directions. A separate dispatch-only events interface reports errors
 * through Error(Index, ErrCode), and a delegate with the same two int parameters gives managed
 * handlers a matching signature.
 */
namespace AxisVM {
    using System.Runtime.InteropServices;
    
    
    // AxisVM.IAxisVMAttributes
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C68C3DFC-733E-4376-828A-B8E16CB14B17")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMAttributes {
        
        /// <summary>
        /// With no InterfaceType attribute, the interface defaults to dual, so early-bound calls
        /// use vtable slots in declaration order. Late-bound calls use the DispId numbers.
        /// Inserting, removing or reordering members, or changing a DispId, sends calls to the
        /// wrong native method. ItemData is in-only and declared as a VT_UI1 SAFEARRAY, so the
        /// caller should pass a byte[]. The name is marshalled as a BSTR. The int result is
        /// whatever the server returns; nothing here interprets it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        int AddDefault([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Looks up the attribute by its BSTR name and returns an int computed on the native side.
        /// No managed code adds checks, so an unknown or null name is handled entirely by the
        /// server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        int GetSizeByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Same query as GetSizeByName, but it addresses the attribute by its int position instead
        /// of its name. The range of valid positions is decided by the server, and nothing on the
        /// managed side checks it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        int GetSizeByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex);
        
        /// <summary>
        /// Takes a BSTR name and returns an int. This is the only member that goes from a name to
        /// an int, and it sits next to the calls that take AttributeIndex.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        int IndexOf([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// ItemData is an out VT_UI1 SAFEARRAY, so the marshaller builds a new managed array from
        /// what the server returns and assigns it to the caller's variable. Any earlier value of
        /// that variable is never read. The returned int and the array are separate results and
        /// should both be examined.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        int GetItemByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array ItemData);
        
        /// <summary>
        /// Index-based form of GetItemByName: both AttributeIndex and ItemIndex are plain ints
        /// passed by value, and the byte array comes back through the same out SAFEARRAY
        /// marshalling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        int GetItemByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array ItemData);
        
        /// <summary>
        /// The out string is marshalled from a BSTR allocated by the server. The interop layer
        /// converts it to a managed string and frees the native BSTR, so the caller has nothing to
        /// release.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        int GetName([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Name);
        
        /// <summary>
        /// Removes the attribute identified by its BSTR name. The int result comes straight from
        /// the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        int DeleteByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Index-based form of DeleteByName. Whether the positions of later attributes shift after
        /// a delete is decided by the server.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        int DeleteByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex);
        
        /// <summary>
        /// Writes one item, selected by ItemIndex, of the named attribute. ItemData is in-only, so
        /// any change the server might make to the array is never copied back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        int FillItemByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Same single-item write as FillItemByName, with the attribute chosen by int position
        /// instead of name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        int FillItemByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Takes one byte array and no item index, unlike the single-item form. The array is
        /// in-only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        int FillAllItemsByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Index-based form of FillAllItemsByName, with the same in-only VT_UI1 SAFEARRAY for the
        /// data.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        int FillAllItemsByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Two in-only SAFEARRAYs are passed: ItemIndexes is VT_I4, so it must be an int[], and
        /// ItemData is VT_UI1, so it must be a byte[]. How the server pairs the two arrays is not
        /// defined here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        int FillItemsByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array ItemIndexes, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// Index-based form of FillItemsByName. It uses the same VT_I4 index array and VT_UI1 data
        /// array, both passed in only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        int FillItemsByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array ItemIndexes, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemData);
        
        /// <summary>
        /// The parameter is named ItemsData, not ItemData, but it is marshalled exactly like the
        /// other data arrays: an in-only SAFEARRAY of unsigned bytes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        int SetAllItemsByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemsData);
        
        /// <summary>
        /// Index-based form of SetAllItemsByName. The attribute is chosen by int position, and the
        /// byte SAFEARRAY is passed in only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        int SetAllItemsByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array ItemsData);
        
        /// <summary>
        /// The result is typed as ELongBoolean, not bool. Callers should compare it against that
        /// type's members instead of treating it as a .NET boolean.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        ELongBoolean IsDefaultItemByIndex([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] int ItemIndex);
        
        /// <summary>
        /// Name-based form of IsDefaultItemByIndex. The attribute comes from a BSTR, the item from
        /// an int, and the result is an ELongBoolean.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        ELongBoolean IsDefaultItemByName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] int ItemIndex);
        
        /// <summary>
        /// Exists only in an AttributeIndex form, so a caller holding a name must first turn it
        /// into an index. The byte array is returned through an out SAFEARRAY, freshly built by the
        /// marshaller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        int GetDefault([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] out System.Array ItemData);
        
        /// <summary>
        /// This method and set_InheritDividedElements share DispId 223 and carry SpecialName, so
        /// together they form one indexed property keyed by AttributeIndex. Over IDispatch the get
        /// and put calls are told apart by invoke flags, not by DispId. From C# they are called as
        /// ordinary methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        ELongBoolean get_InheritDividedElements([System.Runtime.InteropServices.InAttribute()] int AttributeIndex);
        
        /// <summary>
        /// The setter of the indexed property takes the index first and the new value last. It
        /// returns nothing, so the outcome is not reported through a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        void set_InheritDividedElements([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] ELongBoolean ResultValue);
        
        /// <summary>
        /// [In, Out] ref makes the SAFEARRAY travel both ways: the caller's byte[] is sent, and
        /// whatever the server leaves in the parameter is converted back and stored in the same
        /// variable. After the call, that variable may refer to a different array instance, so
        /// callers should not keep older references to it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        int AddDefault_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// By-reference variant of FillItemByName. The name and item index go in by value, while
        /// ItemData is marshalled in and copied back out as a byte SAFEARRAY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        int FillItemByName_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// By-reference variant of FillItemByIndex. Both ints are passed in only, and the byte
        /// array round-trips through an [In, Out] ref SAFEARRAY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        int FillItemByIndex_vb([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] int ItemIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// By-reference variant of FillAllItemsByName. Only the data array is passed by reference,
        /// and it is written back to the caller's variable on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        int FillAllItemsByName_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// By-reference variant of FillAllItemsByIndex. The attribute position goes in by value,
        /// and the byte SAFEARRAY round-trips by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        int FillAllItemsByIndex_vb([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// Both arrays are [In, Out] ref. The VT_I4 index array and the VT_UI1 data array are each
        /// copied back after the call, so both caller variables can change, and each must hold an
        /// array of the declared element type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        int FillItemsByName_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array ItemIndexes, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// Index-based form of FillItemsByName_vb, with the same pair of by-reference SAFEARRAYs:
        /// int indexes and byte data.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        int FillItemsByIndex_vb([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_I4)] ref System.Array ItemIndexes, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemData);
        
        /// <summary>
        /// By-reference variant of SetAllItemsByName. The ItemsData byte array is sent to the
        /// server and converted back into the caller's variable afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        int SetAllItemsByName_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemsData);
        
        /// <summary>
        /// By-reference variant of SetAllItemsByIndex, and the last member of the dual interface.
        /// Adding a member anywhere above it shifts the vtable slots that follow.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        int SetAllItemsByIndex_vb([System.Runtime.InteropServices.InAttribute()] int AttributeIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] ref System.Array ItemsData);
    }
    
    // AxisVM.IAxisVMAttributesEvents
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("CDB2ACF8-93FA-4B20-85C8-544B5005A92A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMAttributesEvents {
        
        /// <summary>
        /// The events interface is a pure dispinterface, so the server raises Error by calling
        /// IDispatch::Invoke with DispId 201 and two ints. Any sink must answer to that DispId with
        /// the same parameter order. The delegate declared after this interface repeats the Index
        /// and ErrCode signature, so handlers written against it line up with the event arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        void Error([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrCode);
    }
    
    // AxisVM.IAxisVMAttributesEvents_ErrorEventHandler
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMAttributesEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int ErrCode);
}
