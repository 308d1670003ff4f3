/*
 * Manages a collection of structural grids through a COM coclass whose extern InternalCall members
 * forward straight to the COM object. Add creates a grid from a name and an RStructuralGridParams
 * struct. The other members address an existing grid by an integer Index to read or replace its
 * parameters, rename it, delete it or generate its grid lines. A grid's name can be reached both
 * through GetStructuralGridParams/SetStructuralGridParams and through the Name accessor pair. The
 * class also declares an event source interface, so the COM object can raise events to managed
 * subscribers.
 */
namespace AxisVM
{
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("E6EF033A-04E3-42AC-B175-F247676260E2")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMStructuralGridsEvents\0\0")]
    public class AxisVMStructuralGridsClass : AxisVM.IAxisVMStructuralGrids, AxisVM.AxisVMStructuralGrids, AxisVM.IAxisVMStructuralGridsEvents_Event {

        #region IAxisVMStructuralGrids 構成メンバー
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Add(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridParams StructuralGridParams);

        /// <summary>
        /// The six label arguments are BSTR strings passed in a fixed order: X prefix, X start
        /// character and X relative spacing, then the same three for Y. Swapping the X and Y groups
        /// still compiles but sends each value to the other axis. The relative spacings are strings
        /// rather than numbers, so their accepted format is decided on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GenerateStructuralGrid(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PrefixX, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string StartCharX, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RelativeSpacingX, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PrefixY, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string StartCharY, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string RelativeSpacingY, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridGenerationParams StructuralGridGenerationParams);

        /// <summary>
        /// Reads a grid's name and parameters in one call. Name is out-only and filled by the COM
        /// side, while the struct is marshaled both ways and can come back changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetStructuralGridParams(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Name, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridParams StructuralGridParams);

        /// <summary>
        /// Unlike GetStructuralGridParams, Name here is in-only. A single call therefore writes
        /// both the name and the parameter struct of the grid at Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetStructuralGridParams(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridParams StructuralGridParams);

        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int Delete(
            [System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// get_Name and set_Name share dispatch identifier 208 because they are the getter and
        /// setter of one indexed Name property. Late-bound callers tell them apart by the invoke
        /// kind, property get versus property put, not by the identifier.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name(
            [System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// This is the setter half of the Name property. It returns void, so unlike most methods on
        /// this class it gives the caller no int result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void set_Name(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        #endregion
    }
}
