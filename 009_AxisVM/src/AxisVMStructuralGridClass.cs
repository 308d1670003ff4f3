/*
 * Exposes the lines of one structural grid to managed code through a COM coclass. Every member is
 * an extern InternalCall, so the runtime forwards each call through the implemented interface to
 * the COM object and no managed logic runs here. AddLine creates a line from a title and a
 * parameter struct. GetLine, SetLine, DeleteLine and the SpacingDirection getter all address an
 * existing line by an integer Index. Structs passed by ref are marshaled in both directions, so
 * values the COM side writes into them are visible to the caller after the call.
 */
namespace AxisVM
{
    /// <summary>
    /// ComImport with this Guid makes constructing the class create the COM object by that class
    /// identifier. ClassInterfaceType.None means no class interface is generated, so callers reach
    /// the members only through the listed interfaces.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B0532FA5-C09F-4F20-8920-331CC384A4F1")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMStructuralGridClass : AxisVM.IAxisVMStructuralGrid, AxisVM.AxisVMStructuralGrid {

        #region IAxisVMStructuralGrid 構成メンバー
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddLine(
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridLineParams StructuralGridLineParams);

        /// <summary>
        /// GetLine returns the line's data in two places: Title as an out string and the parameters
        /// in the ref struct. The int return value is passed through from the COM side without
        /// being interpreted here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int GetLine(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] out string Title, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridLineParams StructuralGridLineParams);

        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int SetLine(
            [System.Runtime.InteropServices.InAttribute()] int Index, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Title, 
            [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref RStructuralGridLineParams StructuralGridLineParams);

        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int DeleteLine(
            [System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// SpecialName marks this as the getter of an indexed property, which C# can only express
        /// as a plain method that takes the Index argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern AxisVM.EGridLineSpacingDirection get_SpacingDirection(
            [System.Runtime.InteropServices.InAttribute()] int Index);
        #endregion
    }
}
