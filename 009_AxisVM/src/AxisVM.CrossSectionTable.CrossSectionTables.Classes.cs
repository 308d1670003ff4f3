/*
 * Declares two COM-imported classes, AxisVMCrossSectionTableClass and
 * AxisVMCrossSectionTablesClass, that let .NET code reach cross-section table objects of AxisVM.
 * Neither class has a managed body: the runtime routes each extern method to the COM member with
 * the matching dispatch ID and marshals the returned BSTR into a managed string. The classes share
 * no state, and each call passes its Int32 index straight to the COM side.
 */
namespace AxisVM
{
    /// <summary>
    /// The Guid is the class identifier used when COM creates an instance, and FCanCreate marks the
    /// class as creatable. ClassInterfaceType.None exposes only the listed interfaces, and the
    /// event source string is a null-separated list ending in a double null.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("88DB0500-4453-49E9-9454-C531FBBEB23F")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMCrossSectionTableEvents\0\0")]
    [System.Runtime.InteropServices.ComImport()]
    public class AxisVMCrossSectionTableClass : AxisVM.IAxisVMCrossSectionTable, AxisVM.AxisVMCrossSectionTable, AxisVM.IAxisVMCrossSectionTableEvents_Event
    {
        /// <summary>
        /// The index is passed unchanged, so the valid range and the result for an out-of-range
        /// index are decided by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        virtual public extern System.String get_CrossSectionName([System.Runtime.InteropServices.InAttribute()] System.Int32 Index);
    }
}
namespace AxisVM
{
    /// <summary>
    /// Uses the same import pattern as the class above, with its own class identifier and event
    /// interface list.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("EF64F2AD-D9CD-440F-9F9F-6BC07D989F3F")]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMCrossSectionTablesEvents\0\0")]
    [System.Runtime.InteropServices.ComImport()]
    public class AxisVMCrossSectionTablesClass : AxisVM.IAxisVMCrossSectionTables, AxisVM.AxisVMCrossSectionTables, AxisVM.IAxisVMCrossSectionTablesEvents_Event
    {
        /// <summary>
        /// DispId 203 also appears in the class above, but COM looks dispatch IDs up per interface,
        /// so the two do not clash.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        virtual public extern System.String get_PrgTableName([System.Runtime.InteropServices.InAttribute()] System.Int32 Index);
        /// <summary>
        /// Only the dispatch ID separates these getters at run time, so changing 204 would call a
        /// different COM member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        virtual public extern System.String get_DocTableName([System.Runtime.InteropServices.InAttribute()] System.Int32 Index);
        /// <summary>
        /// Like its neighbours, it returns a BSTR that is marshaled into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        virtual public extern System.String get_FileName([System.Runtime.InteropServices.InAttribute()] System.Int32 Index);
        /// <summary>
        /// Dispatch ID 206 is the last getter declared on this class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        virtual public extern System.String get_Manufacturer([System.Runtime.InteropServices.InAttribute()] System.Int32 Index);
    }
}
