/*
 * Exposes a COM cross-section editor to managed code. Each method is an extern stub that the
 * runtime forwards to the COM object by its dispatch ID, marshalling strings as BSTRs and arrays
 * as SAFEARRAYs. The custom-shape methods share one leading parameter list: name, polygon list,
 * process, and the values b, h, tf, tw, Alpha, Yg and Zg. They differ only in how the user
 * parameters travel: as a struct by reference, as a double array, or as a byte array, with
 * by-reference variants of the array forms.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with no class interface means that constructing this type creates the COM coclass
    /// identified by the Guid. Events raised by that object reach managed handlers through the
    /// listed source interface.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("AxisVM.IAxisVMCrossSectionEditorEvents\0\0"), Guid("2C03D712-C3E5-44E2-98E2-56AECE3442B6"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMCrossSectionEditorClass : IAxisVMCrossSectionEditor, AxisVMCrossSectionEditor, IAxisVMCrossSectionEditorEvents_Event
    {
        /// <summary>
        /// The user-parameter struct is passed in and out by reference, so any values the COM
        /// server writes into it are visible in the caller's variable after the call.
        /// </summary>
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCustomWithUserParams([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, [In] ECrossSectionProcess Process, [In] double b, [In] double h, [In] double tf, [In] double tw, [In] double Alpha, [In] double Yg, [In] double Zg, [In, Out] ref RCrossSectionUserParams CrossSectionUserParams);
        /// <summary>
        /// Carries the user parameters as a SAFEARRAY of doubles plus a separate int lParam. The
        /// array is marked in-only, so it is not passed back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        public virtual extern int AddCustomWithUserParamsAsArray([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, [In] ECrossSectionProcess Process, [In] double b, [In] double h, [In] double tf, [In] double tw, [In] double Alpha, [In] double Yg, [In] double Zg, [In] int lParam, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] Array CrossSectionUserParams);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcb)]
        public virtual extern int Clear();
        /// <summary>
        /// Same leading parameters, but the user parameters go as a SAFEARRAY of bytes and there is
        /// no lParam argument.
        /// </summary>
        [DispId(0xcc), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCustomWithUserParamsAsByteArray([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, [In] ECrossSectionProcess Process, [In] double b, [In] double h, [In] double tf, [In] double tw, [In] double Alpha, [In] double Yg, [In] double Zg, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array CrossSectionUserParams);
        /// <summary>
        /// Matches AddCustomWithUserParamsAsArray, except the double array is passed by reference
        /// in and out, so the caller's array variable can hold what the server returns.
        /// </summary>
        [DispId(0xcd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCustomWithUserParamsAsArray_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, [In] ECrossSectionProcess Process, [In] double b, [In] double h, [In] double tf, [In] double tw, [In] double Alpha, [In] double Yg, [In] double Zg, [In] int lParam, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] ref Array CrossSectionUserParams);
        /// <summary>
        /// Byte-array counterpart of the method above: the SAFEARRAY of bytes is passed by
        /// reference in and out rather than in-only.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddCustomWithUserParamsAsByteArray_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Interface)] AxisVMPolygon2dList ShapePolygonList, [In] ECrossSectionProcess Process, [In] double b, [In] double h, [In] double tf, [In] double tw, [In] double Alpha, [In] double Yg, [In] double Zg, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array CrossSectionUserParams);
    }
}
