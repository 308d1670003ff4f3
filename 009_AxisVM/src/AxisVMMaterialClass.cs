/*
 * Declares a COM-imported coclass through which managed code reads and writes the properties of
 * one material on the automation server. No property has a C# body. Each accessor is extern with
 * InternalCall and Runtime code, so the runtime routes the call to the COM object by the
 * property's DispId. Strings cross as BSTRs, numbers as doubles, and the enum and int properties
 * as their declared types. Several properties expose only a getter, so their values can be read
 * here but not assigned.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None means callers use this object through IAxisVMMaterial or
    /// AxisVMMaterial. Because it is ComImport, creating an instance activates the COM class with
    /// this Guid. Unlike the materials collection, it declares no ComSourceInterfaces, so it raises
    /// no events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("4860275E-2C9D-4336-9500-04ACD9D54D8F"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMMaterialClass : IAxisVMMaterial, AxisVMMaterial
    {
        /// <summary>
        /// Getter only, so the material type cannot be assigned through this class.
        /// </summary>
        [DispId(201)]
        public virtual extern EMaterialType MaterialType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Both accessors marshal as BSTR. The getter builds a new managed string from the returned
        /// BSTR on each call.
        /// </summary>
        [DispId(202)]
        public virtual extern string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// ex and ey have both accessors. With ez at DispId 255, they form the x, y, z triple that
        /// the collection's Add methods take in that order.
        /// </summary>
        [DispId(203)]
        public virtual extern double ex { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(204)]
        public virtual extern double ey { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Fck and GammaC are settable here and also appear as arguments of the collection's
        /// AddConcrete methods.
        /// </summary>
        [DispId(205)]
        public virtual extern double Fck { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(206)]
        public virtual extern double GammaC { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// DispIds 207 to 211 have getters only. The collection's AddSteel methods take Fy and Fu
        /// as arguments, so those two values can be supplied only when a material is added.
        /// </summary>
        [DispId(207)]
        public virtual extern double Fy { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(208)]
        public virtual extern double Fu { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// None of the collection's AddSteel, AddConcrete, AddTimber, AddAluminium or AddBrick
        /// methods takes Gmean, fmk or GammaM as an argument, and here they are read-only.
        /// </summary>
        [DispId(209)]
        public virtual extern double Gmean { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(210)]
        public virtual extern double fmk { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(211)]
        public virtual extern double GammaM { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// MaterialDesignName can only be read, while NationalDesignName below can also be written.
        /// </summary>
        [DispId(250)]
        public virtual extern string MaterialDesignName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(251)]
        public virtual extern string NationalDesignName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// Settable, so a material's design code can be changed after it is added.
        /// </summary>
        [DispId(252)]
        public virtual extern ENationalDesignCode NationalDesignCode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Read-only. The materials collection's get_IndexOfUID turns this value back into a
        /// current index.
        /// </summary>
        [DispId(253)]
        public virtual extern int UID { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(254)]
        public virtual extern double Rho { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(255)]
        public virtual extern double ez { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(256)]
        public virtual extern double Nux { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(257)]
        public virtual extern double nuy { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(258)]
        public virtual extern double nuz { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(259)]
        public virtual extern double Alfax { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(260)]
        public virtual extern double Alfay { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(261)]
        public virtual extern double Alfaz { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Fit is settable here. In the concrete Add methods it is the last argument, or the
        /// second-to-last in the _V27 forms.
        /// </summary>
        [DispId(262)]
        public virtual extern double Fit { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Declared as uint, while the collection's _vb Add methods take int colours.
        /// unchecked((int)FillColour) converts a value read here, so 0x80000000 is passed as
        /// -2147483648.
        /// </summary>
        [DispId(263)]
        public virtual extern uint FillColour { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
    }
}
