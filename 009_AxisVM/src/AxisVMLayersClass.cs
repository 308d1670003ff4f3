/*
 * Declares the application's layer collection as a COM object. IAxisVMLayers lists the members
 * with their dispatch ids, and AxisVMLayers ties that interface to AxisVMLayersClass so the
 * collection can be created directly. AxisVMLayersClass supplies runtime-implemented extern
 * members that forward each call to the COM object. Layers are addressed by an integer Index, with
 * Count read from the same object. AddShape and AddText take their settings in structs passed by
 * reference.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each DispId names its member for late-bound IDispatch callers, and AxisVMLayersClass
    /// declares the same ids for the same members, so the two lists have to stay in step.
    /// </summary>
    public interface IAxisVMLayers
    {
        [DispId(201)]
        int Count { get; }
        /// <summary>
        /// The name comes back as a BSTR and is converted to a .NET string.
        /// </summary>
        [DispId(202), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
        [DispId(203)]
        int AddLayer([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int Colour, [In] ELayerPenStyle PenStyle, [In] double PenWidth);
        [DispId(204)]
        int DeleteLayer([In] int Index);
        /// <summary>
        /// Lines is passed as a COM interface pointer. ShapeAttributes is marshalled both ways, so
        /// it must be assigned before the call and may hold values written back by the application
        /// afterwards.
        /// </summary>
        [DispId(205)]
        int AddShape([In] ELayerShapeType ShapeType, [In, MarshalAs(UnmanagedType.Interface)] AxisVMLines3d Lines, [In, Out] ref RLayerShapeAttributes ShapeAttributes);
        [DispId(210)]
        ELayerType get_LayerType([In] int Index);
        /// <summary>
        /// set_Colour and get_Colour share DispId 211, and set_PenStyle and get_PenStyle share 212,
        /// so each pair acts as one indexed read-write property per layer. PenWidth has only a
        /// getter.
        /// </summary>
        [DispId(211)]
        void set_Colour([In] int Index, [In] int Value);
        [DispId(212)]
        void set_PenStyle([In] int Index, [In] ELayerPenStyle Value);
        [DispId(211)]
        int get_Colour([In] int Index);
        [DispId(212)]
        ELayerPenStyle get_PenStyle([In] int Index);
        [DispId(213)]
        double get_PenWidth([In] int Index);
        /// <summary>
        /// The result is a COM long boolean rather than a .NET bool, so compare it against
        /// ELongBoolean values.
        /// </summary>
        [DispId(214)]
        ELongBoolean IsEmpty([In] int Index);
        [DispId(215)]
        int AddText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, MarshalAs(UnmanagedType.BStr)] string FontName, [In, Out] ref RLayerTextParams TextParams);
    }

    /// <summary>
    /// CoClass lets code write new AxisVMLayers(), which the compiler turns into creation of
    /// AxisVMLayersClass.
    /// </summary>
    [CoClass(typeof(AxisVMLayersClass))]
    public interface AxisVMLayers : IAxisVMLayers { }

    /// <summary>
    /// ComImport with this Guid makes the runtime create the object through COM instead of running
    /// managed code. ClassInterfaceType.None means callers reach it only through the interfaces it
    /// lists.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("5E2B61C4-7D0A-4F43-9E26-3C8B1D9A7F02"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLayersClass : IAxisVMLayers, AxisVMLayers
    {
        [DispId(201)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202), SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Name([In] int Index);
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddLayer([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int Colour, [In] ELayerPenStyle PenStyle, [In] double PenWidth);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DeleteLayer([In] int Index);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddShape([In] ELayerShapeType ShapeType, [In, MarshalAs(UnmanagedType.Interface)] AxisVMLines3d Lines, [In, Out] ref RLayerShapeAttributes ShapeAttributes);
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELayerType get_LayerType([In] int Index);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Colour([In] int Index, [In] int Value);
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_PenStyle([In] int Index, [In] ELayerPenStyle Value);
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int get_Colour([In] int Index);
        [DispId(212)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELayerPenStyle get_PenStyle([In] int Index);
        [DispId(213)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double get_PenWidth([In] int Index);
        [DispId(214)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELongBoolean IsEmpty([In] int Index);
        [DispId(215)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddText([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, MarshalAs(UnmanagedType.BStr)] string FontName, [In, Out] ref RLayerTextParams TextParams);
    }
}
