/*
 * Declares the dual COM interface for one folder of custom parts. The folder lists its parts and
 * subfolders, creates, renames and deletes them, and reads or writes a part's items as SAFEARRAYs
 * of RPartItem records. Parts and subfolders are addressed by PartIndex and SubFolderIndex, while
 * get_PartUID and get_PartId return other integers for a given PartIndex. Items come either from
 * an explicit array or from the current selection, so the FromSelectedItems methods depend on what
 * is selected when they are called.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// The interface is dual, so calls may go through the vtable. The order of the methods below
    /// defines the slot layout, so they must not be reordered and no members may be inserted
    /// between them.
    /// </summary>
    [ComImport()]
    [Guid("8619D233-C629-4B38-B887-83869BA84345")]
    [TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCustomPartFolder
    {
        /// <summary>
        /// get_Parent and get_SubFolder both return AxisVMCustomPartFolder, linking folders upward
        /// and downward, while get_Owner returns the AxisVMCustomParts collection.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMCustomPartFolder get_Parent();
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMCustomParts get_Owner();
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_Index();
        [DispId(100)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StringConstants get_Strings();
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartItemsCount();
        [DispId(102)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartItemsTotalCount();
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_SublevelCount();
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name();
        [DispId(105)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FullName();
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartUID([In()][MarshalAs(UnmanagedType.I4)] int PartIndex);
        [DispId(206)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMCustomPartFolder get_SubFolder([In()][MarshalAs(UnmanagedType.I4)] int SubFolderIndex);
        /// <summary>
        /// Builds the new part from whatever is currently selected, so the selection must be set
        /// before the call; only the name is passed.
        /// </summary>
        [DispId(209)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPartFromSelectedItems([In()][MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// PartItems is marshalled in and out as a SAFEARRAY of RPartItem records. The server reads
        /// the supplied items and can write the array back, so after the call the caller's variable
        /// may refer to a different array.
        /// </summary>
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPart([In()][MarshalAs(UnmanagedType.BStr)] string Name, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DeletePart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex);
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddSubFolder([In()][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int DeleteSubFolder([In()][MarshalAs(UnmanagedType.I4)] int SubFolderIndex, [In()] EPartControl PartControl);
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RenamePart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex, [In()][MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RenameSubFolder([In()][MarshalAs(UnmanagedType.I4)] int SubFolderIndex, [In()][MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// GetPart fills the by-reference array, so with ref the server may replace the array
        /// instance itself rather than only its contents.
        /// </summary>
        [DispId(216)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetPart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(217)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ModifyPartFromSelectedItems([In()][MarshalAs(UnmanagedType.I4)] int PartIndex);
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int ModifyPart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        [DispId(219)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int SelectPartItems([In()][MarshalAs(UnmanagedType.I4)] int PartIndex, [In()] ESelectMode SelectMode);
        /// <summary>
        /// Adds the currently selected items to an existing part chosen by PartIndex, whereas
        /// AddPartFromSelectedItems creates a new part.
        /// </summary>
        [DispId(220)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPartItemsFromSelectedItemsToPart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex);
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddPartItemsToPart([In()][MarshalAs(UnmanagedType.I4)] int PartIndex, [In()][Out()][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RPartItem))] ref System.Array PartItems);
        /// <summary>
        /// Takes the same PartIndex as get_PartUID but returns a separate integer under its own
        /// DispId.
        /// </summary>
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_PartId([In()][MarshalAs(UnmanagedType.I4)] int PartIndex);
    }
}
