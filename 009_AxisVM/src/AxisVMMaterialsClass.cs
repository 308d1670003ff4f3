/*
 * Wraps a COM object that holds a collection of materials, so managed code can add, look up, count
 * and delete them. Each member is an extern call that the runtime passes through COM to the
 * object, so no managed code runs in the methods and every int result comes back from the COM side
 * as is. Materials are added by design code and kind, from a catalog or a dialog, and can then be
 * found by name, by position or by UID. The _vb members take the same data with signed colours or
 * ref arrays, and the _V27 members add a GammaV value.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the class id that COM uses to create the object, and FCanCreate marks the class
    /// as one that callers may create directly. ClassInterfaceType.None means no class interface is
    /// generated, so callers reach the object only through the interfaces it implements. The double
    /// NUL ends the list of event source interface names, as ComSourceInterfaces expects.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("F006B70A-11A1-4004-9E56-CBD798433E61"), ComSourceInterfaces("AxisVM.IAxisVMMaterialsEvents\0\0"), ClassInterface(ClassInterfaceType.None)]
    public class AxisVMMaterialsClass : IAxisVMMaterials, AxisVMMaterials, IAxisVMMaterialsEvents_Event
    {

        /// <summary>
        /// Removes the material at a position. The same position scheme is used by IndexOf,
        /// get_IndexOfUID and the indexer, so an index taken from any of them can be passed here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        public virtual extern int Delete([In] int Index);
        /// <summary>
        /// Only a national design code is passed, and the int result is returned from the COM
        /// object unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        public virtual extern int AddDialog([In] ENationalDesignCode NationalDesignCode);
        /// <summary>
        /// Each BStr string is marshalled as a COM BSTR, and a null string goes across as a null
        /// BSTR. The nine doubles from ex to Alfaz come as three groups of x, y and z values,
        /// followed by Rho and then the four steel values Fy, Fu, Fy40 and Fu40. FillColour and
        /// ContourColour are unsigned 32-bit values here.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Takes the same parameters in the same order as AddSteel_EuroCode and differs only in its
        /// dispatch id. Callers can therefore switch between the two steel methods without
        /// reordering arguments.
        /// </summary>
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Takes the same steel parameter list as the two methods above it, under its own dispatch
        /// id.
        /// </summary>
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// The concrete form keeps the shared head of names, colours, nine axis values and Rho, and
        /// then takes Fck, GammaC, Alfacc and Fit in place of the four steel values.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Unlike the EuroCode and Italian concrete methods, this one has no Alfacc, so Fit comes
        /// directly after GammaC. Code that builds argument lists for several concrete methods must
        /// drop that slot here.
        /// </summary>
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xda)]
        public virtual extern int AddConcrete_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Looks a material up by its name string. The int it returns comes from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdb)]
        public virtual extern int IndexOf([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// Timber, aluminium and brick take an ENationalDesignCode first and end at Rho, with no
        /// strength values. Their string parameters and colour parameters follow in the same order
        /// as in the steel and concrete methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdc)]
        public virtual extern int AddTimber([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        /// <summary>
        /// Takes the same parameters in the same order as AddTimber, under its own dispatch id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdd)]
        public virtual extern int AddAluminium([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        /// <summary>
        /// Takes the same parameters in the same order as AddTimber and AddAluminium.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        public virtual extern int AddBrick([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        /// <summary>
        /// Takes no arguments and returns the COM object's int result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdf)]
        public virtual extern int Clear();
        /// <summary>
        /// Picks a material by name for a given design code, while AddFromCatalogFile picks one by
        /// name from a catalog file whose path is given.
        /// </summary>
        [DispId(0xe0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddFromCatalog([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddFromCatalogFile([In, MarshalAs(UnmanagedType.BStr)] string CatalogFileName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        /// <summary>
        /// Both arrays are marshalled as SAFEARRAYs of records typed as ENationalDesignCode and
        /// EMaterialType. The Array values passed must hold elements of those types, or marshalling
        /// fails before the COM call is made. The arrays are passed in only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe2)]
        public virtual extern int AddFromDialog([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] Array NationalDesignCodes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] Array MaterialTypes);
        /// <summary>
        /// Marshals the same two SAFEARRAYs as AddFromDialog, but by ref with In and Out. The
        /// caller's Array variables can therefore be replaced by the arrays the COM object hands
        /// back, and must be reread after the call.
        /// </summary>
        [DispId(0xe3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddFromDialog_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] ref Array NationalDesignCodes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] ref Array MaterialTypes);
        /// <summary>
        /// Matches AddSteel_EuroCode except that FillColour and ContourColour are signed ints. Both
        /// types are 32 bits wide, so a uint colour has to be cast unchecked to pass it here; for
        /// example, 0xFF000000 becomes -16777216 with the same bit pattern.
        /// </summary>
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Signed-colour form of AddSteel_Swiss_SIA26x, with the parameter order otherwise
        /// unchanged.
        /// </summary>
        [DispId(0xe9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Signed-colour form of AddSteel_Italian.
        /// </summary>
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddSteel_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Signed-colour form of AddConcrete_EuroCode, which still carries Alfacc before Fit.
        /// </summary>
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Signed-colour form of AddConcrete_Swiss_SIA26x, which also has no Alfacc.
        /// </summary>
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        /// <summary>
        /// Signed-colour form of AddConcrete_Italian.
        /// </summary>
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Signed-colour forms of AddTimber, AddAluminium and AddBrick keep the leading
        /// ENationalDesignCode.
        /// </summary>
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddTimber_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddAluminium_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddBrick_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        /// <summary>
        /// SpecialName marks this as the accessor of an indexed UID property. It maps a position in
        /// the collection to a UID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf5)]
        public virtual extern int get_UID([In] int Index);
        /// <summary>
        /// Does the reverse of get_UID, turning a UID back into a position that can then be used
        /// with the indexer or Delete.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf6)]
        public virtual extern int get_IndexOfUID([In] int UID);
        /// <summary>
        /// Same as AddConcrete_EuroCode with one more double, GammaV, placed last after Fit, so
        /// existing argument lists only need one value appended.
        /// </summary>
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_EuroCode_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// Same as AddConcrete_Italian with GammaV appended after Fit.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf8)]
        public virtual extern int AddConcrete_Italian_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// Combines the signed int colours of the _vb form with the trailing GammaV of the _V27
        /// form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf9)]
        public virtual extern int AddConcrete_EuroCode_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// Signed-colour form of AddConcrete_Italian_V27.
        /// </summary>
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int AddConcrete_Italian_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// Read-only, and fetched from the COM object on every access, so a value read before an
        /// add or delete can be out of date afterwards.
        /// </summary>
        [DispId(251)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Dispatch id 0 makes this the default member for COM automation clients. The getter
        /// returns the material at a position as a COM interface, so a new runtime-callable wrapper
        /// or an existing one may be handed back on each read.
        /// </summary>
        [DispId(0)]
        public virtual extern AxisVMMaterial this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
