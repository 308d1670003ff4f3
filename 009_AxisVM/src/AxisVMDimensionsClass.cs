/*
 * Wraps a model's COM dimension collection through extern InternalCall stubs forwarded by DispId.
 * Two creation calls each take a BSTR text plus a parameter struct by reference. Index-based calls
 * then read or replace an entry's text, read or write its parameters as a raw byte SAFEARRAY, or
 * delete it. get_Count returns an int.
 */
namespace AxisVM
{

    /// <summary>
    /// The Guid is the CLSID used when `new` creates the COM object. The double null closes the
    /// event-interface list, and IAxisVMDimensionsEvents_Event surfaces those events to .NET
    /// handlers.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMDimensionsEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("9DAF2B11-FA7D-4C75-A2E6-E7FA07AA08B8")]
    public class AxisVMDimensionsClass : IAxisVMDimensions, AxisVMDimensions, IAxisVMDimensionsEvents_Event
    {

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
        public virtual extern int get_Count();

        /// <summary>
        /// Text travels as a temporary BSTR. DimensionLineParameters is a struct passed by
        /// reference with In and Out, so its fields go to the server and are copied back
        /// afterwards. Any values the server writes are then visible in the caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(202)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddDimensionLine([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RDimensionLineParameters 
DimensionLineParameters);

        /// <summary>
        /// Same pattern as AddDimensionLine but with an RTextBoxParameters struct. Its fields are
        /// copied to the server and copied back into the caller's struct on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(203)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddTextBox([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text, [System.Runtime.InteropServices.In(), System.Runtime.InteropServices.Out()] ref RTextBoxParameters 
TextBoxParameters);

        /// <summary>
        /// Params is an out SAFEARRAY of VT_UI1, so the server allocates a byte array and a new
        /// managed array is assigned to Params. The code declares no layout for these bytes.
        /// </summary>
        [System.Runtime.InteropServices.DispId(204)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetParams([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] 
out System.Array Params);

        /// <summary>
        /// The byte array goes by value, so the server receives a copy and nothing it alters
        /// returns. The VT_UI1 type matches what GetParams hands out, so bytes read there can be
        /// sent back here for the same Index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(205)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetParams([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = System.Runtime.InteropServices.VarEnum.VT_UI1)] System.Array Params);

        /// <summary>
        /// Text is an out BSTR. The server allocates it, and the marshaler turns it into a new
        /// managed string and frees the native one.
        /// </summary>
        [System.Runtime.InteropServices.DispId(206)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetText([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Text);

        /// <summary>
        /// Text is copied into a temporary BSTR for the call and freed afterwards. Only the int
        /// result comes back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(207)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetText([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Text);

        /// <summary>
        /// Uses the same int Index as GetText, SetText, GetParams and SetParams.
        /// </summary>
        [System.Runtime.InteropServices.DispId(208)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete([System.Runtime.InteropServices.In()] int Index);
    }
}
