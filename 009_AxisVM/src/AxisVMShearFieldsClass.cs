/*
 * Wraps a COM object for adding shear fields. Add takes a caller-built RShearFieldData record and
 * an array of doubles. GetLibraryManufacturers and GetLibraryItemNames return string lists, and
 * the strings they return can be passed into AddFromLibrary as its Manufacturer and ItemName.
 * Unlike the neighbouring wrappers, this class declares no event source interface.
 */
namespace AxisVM
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// class AxisVMShearFieldsClass
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("1331320C-FC45-4650-99D1-E3FCA3EB0F8C")]
    public class AxisVMShearFieldsClass : IAxisVMShearFields, AxisVMShearFields
    {
        /// <summary>
        /// Value is marked In only, so the call is declared to read the record rather than return
        /// data through it. SandwichPanelPositions is an in SAFEARRAY of VT_R8, so the caller
        /// supplies an array of doubles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(203)]
        public virtual extern int Add([System.Runtime.InteropServices.In()] ref  RShearFieldData Value, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_R8)] System.Array SandwichPanelPositions);

        /// <summary>
        /// Manufacturers is an out SafeArray of BSTRs, returned as an untyped System.Array of
        /// strings.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(204)]
        public virtual extern int GetLibraryManufacturers([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array Manufacturers);

        /// <summary>
        /// Manufacturer goes in as a BSTR, and ItemNames comes back as an out SafeArray of BSTRs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(205)]
        public virtual extern int GetLibraryItemNames([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Manufacturer, [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_BSTR)] out  System.Array ItemNames);

        /// <summary>
        /// Sends two BSTR inputs and a record marked In only, with no outputs besides the int
        /// result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(206)]
        public virtual extern int AddFromLibrary([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Manufacturer, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ItemName, [System.Runtime.InteropServices.In()] ref  RShearFieldData Value);
    }
}
