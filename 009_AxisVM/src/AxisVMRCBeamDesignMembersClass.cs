/*
 * Exposes a COM coclass to .NET as a runtime-callable wrapper with no managed logic of its own:
 * every method is an extern InternalCall stub, so the runtime marshals the arguments and
 * dispatches the call to the COM object. Members are addressed by an int Index. Single-item calls
 * pass one record or one int array, while the Bulk calls move data for several indices in one
 * call, using SafeArrays whose elements are records or VARIANTs that wrap further arrays. The
 * class declares no fields, so any list or selection state lives on the COM side. Each method
 * returns the int the COM object reports.
 */
namespace AxisVM
{
    /// <summary>
    /// The Guid is the CLSID that `new` activates, and FCanCreate marks the coclass as creatable.
    /// ClassInterfaceType.None means no class interface is generated, so members are reached
    /// through the implemented interfaces. The ComSourceInterfaces string is a null-separated list
    /// ending in a double null; it names the event source interface behind the _Event interface, so
    /// `+=` handlers hook COM connection points.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.Guid("32965798-56E7-4460-93E6-737B227D0579")]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMRCBeamDesignMembersEvents\0\0")]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMRCBeamDesignMembersClass : IAxisVMRCBeamDesignMembers, AxisVMRCBeamDesignMembers, IAxisVMRCBeamDesignMembersEvents_Event
    {
        
        /// <summary>
        /// The parameters record is passed by value as [In], so changes the COM side makes to it
        /// are not copied back. LineIds is marshaled as a VT_I4 SafeArray, so pass an int[], for
        /// example new int[] { 3, 4 }.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(201)]
        public virtual extern int Add([global::System.Runtime.InteropServices.In()] RRCBeamDesignParameters_V27 DesignParameters, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array LineIds);
        
        /// <summary>
        /// DesignParametersArray is a VT_RECORD SafeArray of the design-parameter struct.
        /// LineIDArrays is a VT_VARIANT SafeArray, so each element is an object that itself holds
        /// an int[]. For example, object[] { new int[] { 3, 4 }, new int[] { 7 } } lets the entries
        /// carry different counts of ids.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(202)]
        public virtual extern int BulkAdd([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignParameters_V27))] global::System.Array DesignParametersArray, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] global::System.Array LineIDArrays);
        
        /// <summary>
        /// Takes no arguments; the runtime passes the call straight through and hands back the COM
        /// side's int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(203)]
        public virtual extern int Clear();
        
        /// <summary>
        /// Index is passed as a plain 32-bit value; its valid range is decided by the COM object,
        /// not checked here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(204)]
        public virtual extern int Delete([global::System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Takes no arguments, so it acts only on state held by the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(205)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// Indices is marshaled as an int[] in a VT_I4 SafeArray. Select and ClearSelFirst are
        /// ELongBoolean enum values, passed as int-sized values rather than .NET bool.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(208)]
        public virtual extern int SelectArray([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In()] ELongBoolean Select, [global::System.Runtime.InteropServices.In()] ELongBoolean ClearSelFirst);
        
        /// <summary>
        /// LineIDArray is an out SafeArray that the COM side fills; the marshaler turns it into a
        /// managed Array of Int32, which callers cast or iterate before use.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(209)]
        public virtual extern int GetLineIds([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIDArray);
        
        /// <summary>
        /// The result is a VT_VARIANT SafeArray, so each element arrives as an object holding its
        /// own Int32 array. Unpack it two levels: first the outer element, then the inner array.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(210)]
        public virtual extern int BulkGetLineIDs([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out global::System.Array LineIDArrays);
        
        /// <summary>
        /// The record is returned through out, so the struct is a copy; editing it changes nothing
        /// until it is written back through SetDesignParameters.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(211)]
        public virtual extern int GetDesignParameters([global::System.Runtime.InteropServices.In()] int Index, out RRCBeamDesignParameters_V27 RCBeamDesignParameters);
        
        /// <summary>
        /// Passes a whole design-parameter struct by value for one Index. A read-modify-write cycle
        /// pairs it with GetDesignParameters.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(212)]
        public virtual extern int SetDesignParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] RRCBeamDesignParameters_V27 RCBeamDesignParameters);
        
        /// <summary>
        /// Indices goes in as a VT_I4 SafeArray. The out array comes back as a VT_RECORD SafeArray
        /// of design-parameter structs, each one a copy.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(213)]
        public virtual extern int BulkGetDesignParameters([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignParameters_V27))] out global::System.Array DesignParametersArray);
        
        /// <summary>
        /// Both arrays cross in one call: Indices as VT_I4 and DesignParametersArray as VT_RECORD
        /// structs of the design-parameter type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(214)]
        public virtual extern int BulkSetDesignParameters([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamDesignParameters_V27))] global::System.Array DesignParametersArray);
        
        /// <summary>
        /// SupportParameters is an out VT_RECORD SafeArray of RRCBeamSupports structs for the
        /// single member at Index; the number of elements is set by the COM side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(215)]
        public virtual extern int GetRCBeamSupportParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamSupports))] out global::System.Array SupportParameters);
        
        /// <summary>
        /// Sends a whole RRCBeamSupports record array for one Index as a VT_RECORD SafeArray, so
        /// the array is passed as one unit rather than element by element.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(216)]
        public virtual extern int SetRCBeamSupportParameters([global::System.Runtime.InteropServices.In()] int Index, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RRCBeamSupports))] global::System.Array SupportParameters);
        
        /// <summary>
        /// Each element of SupportParameterArrays is a VARIANT that wraps an RRCBeamSupports record
        /// array. Reading it takes two unpacking steps, as with BulkGetLineIDs.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(217)]
        public virtual extern int BulkGetRCBeamSupportParameters([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] out global::System.Array SupportParameterArrays);
        
        /// <summary>
        /// The input mirrors BulkGetRCBeamSupportParameters: Indices as a VT_I4 SafeArray, and
        /// SupportParameterArrays as VARIANTs that each hold an RRCBeamSupports array, so an array
        /// read back can be edited and sent again.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(218)]
        public virtual extern int BulkSetRCBeamSupportParameters([global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_I4)] global::System.Array Indices, [global::System.Runtime.InteropServices.In()] [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=global::System.Runtime.InteropServices.VarEnum.VT_VARIANT)] global::System.Array SupportParameterArrays);
    }
}
