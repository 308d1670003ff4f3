/*
 * Declares the dual COM interface for the model's custom parts collection, whose get_Owner returns
 * an AxisVMModel. Unlike the folder interface, it addresses parts by PartId, and get_IndexOfUID,
 * get_IsCustomPart and GetPartItemsByUID take a PartUID instead. Items are read, changed or
 * extended as SAFEARRAYs of RPartItem records passed by reference, or taken from the current
 * selection. get_CustomPartFolders and GetCustomPartFolderByPath lead into the folders declared by
 * IAxisVMCustomPartFolder.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// Dual-interface calls use the vtable, whose layout follows the method order below, so the
    /// members must stay in this order.
    /// </summary>
    [ComImport()]
    [Guid("7597F718-4D1C-4F7F-A2D3-79353809B6E6")]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCustomParts
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMModel get_Owner();
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StringConstants get_Strings();
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartCount();
        /// <summary>
        /// PartItems goes both ways: the items go in, and the server's array comes back in the same
        /// variable.
        /// </summary>
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetPart([In()][MarshalAs(UnmanagedType.I4)] int PartId, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DeletePart([In()][MarshalAs(UnmanagedType.I4)] int PartId);
        /// <summary>
        /// Uses the current selection for the part, so the selection must be set before calling.
        /// </summary>
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ModifyPartFromSelectedItems([In()][MarshalAs(UnmanagedType.I4)] int PartId);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ModifyPart([In()][MarshalAs(UnmanagedType.I4)] int PartId, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SelectPartItems([In()][MarshalAs(UnmanagedType.I4)] int PartId, [In()] ESelectMode SelectMode);
        [DispId(208)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartUID([In()][MarshalAs(UnmanagedType.I4)] int PartId);
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPartItemsFromSelectedItemsToPart([In()][MarshalAs(UnmanagedType.I4)] int PartId);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPartItemsToPart([In()][MarshalAs(UnmanagedType.I4)] int PartId, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        AxisVMCustomPartFolder get_CustomPartFolders();
        /// <summary>
        /// FullPath is passed as a single BSTR, and the matching folder is returned as an interface
        /// pointer.
        /// </summary>
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMCustomPartFolder GetCustomPartFolderByPath([In()][MarshalAs(UnmanagedType.BStr)] string FullPath);
        /// <summary>
        /// Returns ELongBoolean rather than bool, so compare the result against that enum's members
        /// instead of treating it as a C# bool.
        /// </summary>
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ELongBoolean get_IsCustomPart([In()][MarshalAs(UnmanagedType.I4)] int PartUID);
        /// <summary>
        /// Reads items by PartUID into the same by-reference RPartItem array form that GetPart uses
        /// with a PartId.
        /// </summary>
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetPartItemsByUID([In()][MarshalAs(UnmanagedType.I4)] int PartUID, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_IndexOfUID([In()][MarshalAs(UnmanagedType.I4)] int PartUID);
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FullName([In()][MarshalAs(UnmanagedType.I4)] int PartId);
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In()][MarshalAs(UnmanagedType.I4)] int PartId);
    }
}
