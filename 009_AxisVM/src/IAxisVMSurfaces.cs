/*
 * Declares the COM dual interface through which .NET code drives a collection of surfaces.
 * Surfaces are addressed by integer Index or by UID, and get_UID and get_IndexOfUID convert
 * between the two. Single-item calls sit beside Bulk calls that exchange arrays of RSurface
 * records. Id lists cross the boundary as SAFEARRAYs of 32-bit ints and record lists as SAFEARRAYs
 * of user-defined types, so the element type of each Array passed in must match its declaration.
 * Selection is exposed per Index through the Selected pair and for the whole collection through
 * SelectAll.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID binds this type to the COM interface id. A ComImport interface is called by vtable
    /// slot in declaration order, and FDual also lets late-bound callers use the DispIds, so
    /// neither member order nor DispIds can change without breaking callers.
    /// </summary>
    [ComImport()]
    [Guid("C928E917-D8EC-4C62-AEC1-02123691306D")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMSurfaces
    {
        /// <summary>
        /// get_Selected and set_Selected share DispId 203, so through IDispatch they form one
        /// read-write indexed property keyed by Index.
        /// </summary>
        [DispId(203)]
        ELongBoolean get_Selected([In()] int Index);
        [DispId(203)]
        void set_Selected([In()] int Index, [In()] ELongBoolean Value);
        /// <summary>
        /// LineIds is marshaled as a SAFEARRAY of VT_I4, so it must hold Int32 elements.
        /// SurfaceAttr is passed by reference in and out, so the caller's struct may hold changed
        /// values after the call.
        /// </summary>
        [DispId(205)]
        int Add(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]
                Array LineIds, 
                [In()] int DomainId, 
                [In()]
                [Out()]
                ref RSurfaceAttr SurfaceAttr);
        
        [DispId(206)]
        int Delete([In()] int Index);
        
        [DispId(207)]
        int DeleteSelected();
        
        [DispId(208)]
        int SelectAll([In()] ELongBoolean Select);
        
        [DispId(209)]
        int GetSelectedItemIds(
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        
        /// <summary>
        /// ItemIds goes in as an Int32 SAFEARRAY, and SurfacesCoordinates comes back as a new
        /// SAFEARRAY of RSurfaceCoordinates records.
        /// </summary>
        [DispId(210)]
        int GetAllCoordinatesOfSurfaces(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]
                Array ItemIds, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceCoordinates))] out Array SurfacesCoordinates);
        
        [DispId(211)]
        int DeleteReinforcementParametersFromSelectedSurfaces();
        
        [DispId(212)]
        int get_UID([In()] int Index);
        
        /// <summary>
        /// Takes the same arguments as Add, except that LineIds is ref and In/Out, so the caller's
        /// Array variable may be replaced by the array the call returns.
        /// </summary>
        [DispId(213)]
        int Add_vb(
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]
                ref Array LineIds, 
                [In()] int DomainId, 
                [In()]
                [Out()]
                ref RSurfaceAttr SurfaceAttr);
        
        [DispId(214)]
        int GetAllCoordinatesOfSurfaces_vb(
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]
                ref Array ItemIds, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceCoordinates))] out Array SurfacesCoordinates);
        
        [DispId(215)]
        int get_IndexOfUID([In()] int UID);
        
        /// <summary>
        /// This pair shares DispId 216. The _V153 pair below adds an ESurfaceStiffnessReduction
        /// Component argument that selects which value is read or written.
        /// </summary>
        [DispId(216)]
        double get_StiffnessReduction([In()] int Index);
        
        [DispId(216)]
        void set_StiffnessReduction([In()] int Index, [In()] double Value);
        
        /// <summary>
        /// Surfaces goes in as an array of RSurface records, and SurfaceIDs comes out as a new
        /// Int32 array.
        /// </summary>
        [DispId(219)]
        int BulkAdd(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] Array Surfaces, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array SurfaceIDs);
        
        [DispId(220)]
        int BulkGetSurfaces(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array SurfaceIDs, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] out Array Surfaces);
        
        /// <summary>
        /// Both arrays are input only, so the call returns nothing but its int result.
        /// </summary>
        [DispId(221)]
        int BulkSetSurfaces(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array SurfaceIDs, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurface))] Array Surfaces);
        
        [DispId(222)]
        double get_StiffnessReduction_V153([In()] int Index, [In()] ESurfaceStiffnessReduction Component);
        
        [DispId(222)]
        void set_StiffnessReduction_V153([In()] int Index, [In()] ESurfaceStiffnessReduction Component, [In()] double Value);
        
        [DispId(223)]
        int BulkGetSurfaceSupports(
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array SurfaceIDs, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array SurfaceSupportIDs);
        
        /// <summary>
        /// DispId 0 makes the indexer the default member, so late-bound callers can write
        /// Surfaces(Index). The AxisVMSurface it returns is marshaled as a COM interface pointer.
        /// </summary>
        [DispId(0)]
        AxisVMSurface this[[In()] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
