/*
 * Declares the dual COM interface for adding shear field definitions, either from a filled
 * RShearFieldData record or from a library entry chosen by manufacturer and item name. The two
 * listing calls return BSTR SafeArrays whose strings are the same kind of values the library add
 * expects.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMShearFields
    /// </summary>
    [ComImport()]
    [Guid("DE003CFD-41AF-40C7-BFC0-08B3380DF1F7")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMShearFields
    {
        
        /// <summary>
        /// Value is marked In only, so the marshaler sends it toward the server;
        /// SandwichPanelPositions is sent as a SafeArray of doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        int Add(
                        [In] ref RShearFieldData Value, 
                        [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] Array SandwichPanelPositions);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        int GetLibraryManufacturers(
            [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Manufacturers);
        /// <summary>
        /// Manufacturer is sent as a BSTR, and ItemNames comes back as a managed Array of strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        int GetLibraryItemNames(
                        [In, MarshalAs(UnmanagedType.BStr)] string Manufacturer, 
            [Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array ItemNames);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int AddFromLibrary(
                        [In, MarshalAs(UnmanagedType.BStr)] string Manufacturer, 
                        [In, MarshalAs(UnmanagedType.BStr)] string ItemName, 
                        [In] ref RShearFieldData Value);
    }
}
