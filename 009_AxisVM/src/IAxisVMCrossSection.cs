/*
 * Declares the managed view of a COM cross-section object so that .NET code can call it through a
 * runtime-callable wrapper. Callers edit stress points by index, move, rotate or mirror the
 * section, exchange user parameters as a record, a double array or a byte array, and read shape
 * dimensions and properties. PreserveSig is not set, so each method's int is its real return value
 * and a failing HRESULT is raised as an exception instead.
 */
namespace AxisVM {
    using System.Runtime.InteropServices;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// The GUID is the interface ID the runtime requests when a COM reference is cast to this type.
    /// No InterfaceType is given, so the interface is dual: early-bound calls use vtable slots in
    /// declaration order and late-bound callers use the DispIds. Reordering, inserting or removing
    /// members breaks the slot mapping.
    /// </summary>
    [ComImport]
    [Guid("699034A9-2F75-4569-9AD8-A8F2EE6CF48C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IAxisVMCrossSection {
        /// <summary>
        /// InternalCall lets the runtime supply the call into COM. Point is marshalled in both
        /// directions, so whatever the object writes into it lands in the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        int AddStressPoint([In] [Out] ref RStressPoint Point);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(249)]
        int DeleteStressPoint([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(250)]
        int Move([In] double dy, [In] double dz);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        int Rotate([In] double oy, [In] double oz, [In] double Alfa);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        int Mirror([In] double y1, [In] double z1, [In] double y2, [In] double z2);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(253)]
        int VerifyProperties();
        /// <summary>
        /// Although this reads a value, Value is passed by ref. C# therefore requires the caller to
        /// initialise it, and the object's output overwrites it on return.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(254)]
        int GetStressPoint([In] int Index, [In] [Out] ref RStressPoint Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(255)]
        int SetStressPoint([In] int Index, [In] [Out] ref RStressPoint Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(256)]
        int GetStressPointParams([In] int Index, [In] [Out] ref RStressPointParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(257)]
        int SetStressPointParams([In] int Index, [In] [Out] ref RStressPointParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        int GetUserParams([In] [Out] ref RCrossSectionUserParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        int SetUserParams([In] [Out] ref RCrossSectionUserParams Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(260)]
        int GetUserParamsAsArray(out int lParam, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(261)]
        int SetUserParamsAsArray([In] int lParam, [In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] Array Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(262)]
        int GetUserParamsAsByteArray([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        int SetUserParamsAsByteArray([In] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array Value);
        /// <summary>
        /// Unlike SetUserParamsAsArray, the array is passed by reference in both directions. After
        /// the call the caller's variable may refer to a different Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(266)]
        int SetUserParamsAsArray_vb([In] int lParam, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(267)]
        int SetUserParamsAsByteArray_vb([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array Value);
        [DispId(268)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(269)]
        double Alpha { get; }
        [DispId(270)]
        ECrossSectionShape CrossSectionShape { get; }
        [DispId(271)]
        AxisVMPolygon2dList ShapePolygonList { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(272)]
        double Hy { get; }
        [DispId(273)]
        double Hz { get; }
        [DispId(274)]
        double Tf { get; }
        [DispId(275)]
        double Tw { get; }
        [DispId(276)]
        double B { get; }
        [DispId(277)]
        double H { get; }
        [DispId(278)]
        double aX { get; }
        [DispId(279)]
        double r1 { get; }
        /// <summary>
        /// Declaring both get and set gives this property two adjacent vtable slots, getter first,
        /// under one DispId.
        /// </summary>
        [DispId(280)]
        ECrossSectionProcess Process { get; set; }
        [DispId(281)]
        double aY { get; set; }
        [DispId(282)]
        double aZ { get; set; }
        [DispId(283)]
        int StressPointCount { get; }
        [DispId(284)]
        double OuterPerimeter { get; }
    }
}
