// Primary interfaces with the members of their classes (their IIDs are not in the type library copy), and StringConstants.
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// DispIds here are written partly in hex and partly in decimal. Compare their values, not
    /// their spelling: 0xcb is 203, and 0xd3 is 211, which follows the decimal 210 below.
    /// </summary>
    public interface IAxisVMMaterials
    {
        /// <summary>
        /// Delete and AddDialog take ids 0xcb and 0xcc (203, 204); no member of this interface uses
        /// 205.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        int AddDialog([In] ENationalDesignCode NationalDesignCode);
        /// <summary>
        /// Nineteen arguments: three BStr strings, two uint colours, then fourteen doubles from ex
        /// to Fu40. The Swiss and Italian steel forms below take exactly the same list.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Decimal 210 in a run of hex ids; it sits between 0xce (206) and 0xd3 (211), so the
        /// values still ascend.
        /// </summary>
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// After Rho, the concrete forms take Fck, GammaC, Alfacc and Fit in place of the four
        /// steel strength doubles. The Italian concrete form has the same nineteen arguments.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Has no Alfacc: GammaC is followed directly by Fit. That gives 18 arguments, against 19
        /// for the EuroCode and Italian concrete forms.
        /// </summary>
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xda)]
        int AddConcrete_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdb)]
        int IndexOf([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// The timber, aluminium and brick forms each start with an ENationalDesignCode and end at
        /// Rho, with no strength doubles; their three parameter lists are identical.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdc)]
        int AddTimber([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdd)]
        int AddAluminium([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        int AddBrick([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdf)]
        int Clear();
        /// <summary>
        /// Two catalog routes, each taking a material name: one with a design code, one with a
        /// catalog file name.
        /// </summary>
        [DispId(0xe0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromCatalog([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromCatalogFile([In, MarshalAs(UnmanagedType.BStr)] string CatalogFileName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        /// <summary>
        /// Both arrays go in by value as [In] VT_RECORD SAFEARRAYs. Their elements must be
        /// ENationalDesignCode and EMaterialType values respectively.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe2)]
        int AddFromDialog([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] Array NationalDesignCodes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] Array MaterialTypes);
        /// <summary>
        /// The _vb form of AddFromDialog has the same element types, but both arrays are ref [In,
        /// Out], so the caller's variables can be replaced by the arrays the server returns.
        /// </summary>
        [DispId(0xe3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromDialog_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] ref Array NationalDesignCodes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] ref Array MaterialTypes);
        /// <summary>
        /// Int-colour twin of AddSteel_EuroCode. The same 32 bits carry over, so a colour above
        /// int.MaxValue is passed as its negative int; for example, 0xFFFFFFFF becomes
        /// unchecked((int)0xFFFFFFFF), which is -1.
        /// </summary>
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        /// <summary>
        /// Same int-colour rule as AddSteel_EuroCode_vb; otherwise it matches AddSteel_Swiss_SIA26x
        /// argument for argument.
        /// </summary>
        [DispId(0xe9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// Decimal 240 again sits in a run of hex ids, between 0xec (236) and 0xf1 (241). Like its
        /// uint twin, it has no Alfacc.
        /// </summary>
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        /// <summary>
        /// The int-colour twins of AddTimber, AddAluminium and AddBrick occupy 0xf2 to 0xf4 (242 to
        /// 244).
        /// </summary>
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddTimber_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddAluminium_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddBrick_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        /// <summary>
        /// get_UID and get_IndexOfUID are indexed property getters written as SpecialName methods.
        /// C# cannot declare a named property with a parameter, while COM clients see them as
        /// properties.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf5)]
        int get_UID([In] int Index);
        /// <summary>
        /// Takes a UID and returns an int, the opposite direction to get_UID, which takes an Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf6)]
        int get_IndexOfUID([In] int UID);
        /// <summary>
        /// The V27 forms repeat the concrete argument lists and add one trailing GammaV double. The
        /// EuroCode and Italian V27 forms both keep Alfacc, giving 20 arguments.
        /// </summary>
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf8)]
        int AddConcrete_Italian_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// With 0xf9 (249) and the decimal 250 below, the int-colour V27 pair takes the last method
        /// ids before Count at 251.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf9)]
        int AddConcrete_EuroCode_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Italian_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        /// <summary>
        /// Count and the indexer are the only properties here, and Count's 251 is above every
        /// method id.
        /// </summary>
        [DispId(251)]
        int Count { get; }
        /// <summary>
        /// DispId 0 is DISPID_VALUE, the default member, so an IDispatch client can read an item by
        /// applying an index to the collection itself. The item comes back marshalled as a COM
        /// interface.
        /// </summary>
        [DispId(0)]
        AxisVMMaterial this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Covers file, import and export calls, undo, selection, named byte data, and get-only
    /// properties. Each of those properties returns a sub-object (nodes, lines, materials and so
    /// on) marshalled as a COM interface.
    /// </summary>
    public interface IAxisVMModel
    {
        /// <summary>
        /// SaveToFile and LoadFromFile answer with an ELongBoolean rather than the int most calls
        /// here return.
        /// </summary>
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ELongBoolean SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SaveResults);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ELongBoolean LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FitInView();
        /// <summary>
        /// BeginUpdate and EndUpdate take and return nothing, so neither call reports a result to
        /// the caller.
        /// </summary>
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginUpdate();
        [DispId(0xe2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndUpdate();
        /// <summary>
        /// StartModalSelection at 0x12b (299) takes this same list: a message, an ELongBoolean
        /// flag, and a BStr list of selection types.
        /// </summary>
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int StartSelection([In, MarshalAs(UnmanagedType.BStr)] string SelectionMessage, [In] ELongBoolean DeleteCurrentSelection, [In, MarshalAs(UnmanagedType.BStr)] string ListOfSelectionTypes);
        /// <summary>
        /// ReinforcementParams is a struct passed by ref [In, Out], so the caller's copy receives
        /// whatever the server writes. GetIFCExportReinfParams at 0x11a fills the same struct type.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToIFC([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EIFCVersion IFCVersion, [In] ELongBoolean ArchitectModel, [In] ELongBoolean SelectedOnly, [In] ELongBoolean ExportReinforcement, [In, Out] ref RIFCExportReinforcementParams ReinforcementParams);
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToDXF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EDXFVersion DXFVersion, [In] ELengthUnit LengthUnit, [In] double FontFactor);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToPIA([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SelectedOnly);
        /// <summary>
        /// The get and set forms share one ref RSeismicParams type; the setter's decimal 240
        /// follows the getter's 0xef (239).
        /// </summary>
        [DispId(0xef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int UpdateFromPianoRev();
        [DispId(0xf5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        /// <summary>
        /// SaveUndo takes only a label string, while Undo and Redo at 0x106 and 0x107 (262, 263)
        /// take no arguments.
        /// </summary>
        [DispId(0x105), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveUndo([In, MarshalAs(UnmanagedType.BStr)] string UndoText);
        [DispId(0x106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Undo();
        [DispId(0x107), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Redo();
        /// <summary>
        /// Named global data is a SAFEARRAY of VT_UI1, that is bytes, passed here in by value, so
        /// the bytes only travel to the server.
        /// </summary>
        [DispId(0x113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array APIGlobalData);
        /// <summary>
        /// An out Array: the server supplies the byte SAFEARRAY, so the caller's variable does not
        /// need to be set beforehand.
        /// </summary>
        [DispId(0x114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array APIGlobalData);
        /// <summary>
        /// Returns an int size for the named data without transferring the bytes.
        /// DeleteAPIGlobalData at 0x116 (278) takes the same name.
        /// </summary>
        [DispId(0x115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetAPIGlobalDataSize([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        [DispId(0x116), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int DeleteAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        /// <summary>
        /// The _vb form takes the same VT_UI1 bytes but by ref [In, Out], so the array variable may
        /// be replaced when the call returns.
        /// </summary>
        [DispId(0x117), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetAPIGlobalData_vb([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array APIGlobalData);
        /// <summary>
        /// Each import call takes a file name and a parameter struct by ref. ImportPDF also takes a
        /// font name, and ImportRAE at decimal 300 takes two file names and no struct.
        /// </summary>
        [DispId(280), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImportDXF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RDXFimportParameters Parameters);
        [DispId(0x119), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImportPDF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RPDFimportParameters Parameters, [In, MarshalAs(UnmanagedType.BStr)] string FontName);
        [DispId(0x11a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetIFCExportReinfParams([In, Out] ref RIFCExportReinforcementParams Value);
        [DispId(0x11b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImportIFC([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RIFCimportParameters Parameters);
        [DispId(0x125), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveModelBeforeClose();
        /// <summary>
        /// The logo settings come back in a ref struct plus an out BStr file name; the setter takes
        /// the file name as an input instead.
        /// </summary>
        [DispId(0x126), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetCompanyLogoParameters([In, Out] ref RCompanyLogoParameters Parameters, [MarshalAs(UnmanagedType.BStr)] out string LogoFileName);
        [DispId(0x127), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetCompanyLogoParameters([In, Out] ref RCompanyLogoParameters Parameters, [In, MarshalAs(UnmanagedType.BStr)] string LogoFileName);
        [DispId(0x129), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SelectAll([In] ELongBoolean Select);
        [DispId(0x12b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int StartModalSelection([In, MarshalAs(UnmanagedType.BStr)] string SelectionMessage, [In] ELongBoolean DeleteCurrentSelection, [In, MarshalAs(UnmanagedType.BStr)] string ListOfSelectionTypes);
        [DispId(300), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImportRAE([In, MarshalAs(UnmanagedType.BStr)] string raeFileName, [In, MarshalAs(UnmanagedType.BStr)] string jsonFileName);
        [DispId(0x12f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ImportAXS([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RAXSimportParameters Parameters);
        /// <summary>
        /// Coord is a ref RPoint3d, so the point the server writes replaces the caller's struct
        /// contents.
        /// </summary>
        [DispId(0x135), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PickCoordinate([In, MarshalAs(UnmanagedType.BStr)] string HintMessage, [In, Out] ref RPoint3d Coord);
        /// <summary>
        /// StiffData goes in by value as [In], a VT_RECORD SAFEARRAY of RNodalStiffness, alongside
        /// an int Code.
        /// </summary>
        [DispId(0x137), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetSC1Stiffnesses([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodalStiffness))] Array StiffData, [In] int Code);
        /// <summary>
        /// Properties start at 312 (0x138), just after GetSC1Stiffnesses at 0x137 (311); from here
        /// on every DispId is written in decimal.
        /// </summary>
        [DispId(312)]
        string FileName { [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Each sub-object getter marshals its return as a COM interface, so the caller receives a
        /// runtime wrapper typed as the declared class.
        /// </summary>
        [DispId(313)]
        AxisVMSettings Settings { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(314)]
        AxisVMNodes Nodes { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(315)]
        AxisVMLines Lines { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(316)]
        AxisVMDomains Domains { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(317)]
        AxisVMLoadCases LoadCases { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(318)]
        AxisVMMaterials Materials { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(319)]
        AxisVMCrossSections CrossSections { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// SelectionProcessing and NeedsSaving are read-only ELongBoolean values, not .NET bool.
        /// </summary>
        [DispId(320)]
        ELongBoolean SelectionProcessing { get; }
        [DispId(321)]
        ELongBoolean NeedsSaving { get; }
        [DispId(322)]
        AxisVMStoreys Storeys { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(323)]
        AxisVMLoadGroups LoadGroups { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(324)]
        AxisVMLoadCombinations LoadCombinations { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(325)]
        AxisVMLoads Loads { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(326)]
        AxisVMMembers Members { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(327)]
        AxisVMSurfaces Surfaces { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(328)]
        AxisVMCalculation Calculation { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(329)]
        AxisVMResults Results { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(330)]
        AxisVMSeismicStoreys SeismicStoreys { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(331)]
        AxisVMEdgeConnections EdgeConnections { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(332)]
        AxisVMRebarSteelGrades RebarSteelGrades { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(333)]
        AxisVMSpringParams SpringParams { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(334)]
        AxisVMWindows Windows { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(335)]
        AxisVMLinkElements LinkElements { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(336)]
        AxisVMSections Sections { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(337)]
        AxisVMSpectrum SpectrumH { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Display and View are the only read-write properties of this interface, and both are
        /// enums.
        /// </summary>
        [DispId(338)]
        EDisplay Display { get; set; }
        [DispId(339)]
        EView View { get; set; }
        [DispId(340)]
        AxisVMReferences References { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(341)]
        AxisVMVirtualBeams VirtualBeams { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// NodalSupports (344) and LineSupports (345) are declared before Layers (342) and
        /// Envelopes (343). IDispatch calls go by DispId, so the ids, not this order, identify
        /// these members.
        /// </summary>
        [DispId(344)]
        AxisVMNodalSupports NodalSupports { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(345)]
        AxisVMLineSupports LineSupports { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(342)]
        AxisVMLayers Layers { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(343)]
        AxisVMEnvelopes Envelopes { [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// ProjectName, AnalysisBy and Comment are read-only BStr strings at 350 to 352, after a
        /// gap following 345.
        /// </summary>
        [DispId(350)]
        string ProjectName { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(351)]
        string AnalysisBy { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(352)]
        string Comment { [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// The last four sub-object getters take 353 to 356.
        /// </summary>
        [DispId(353)]
        AxisVMLoadPanels LoadPanels { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(354)]
        AxisVMActualReinforcement ActualReinforcement { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(355)]
        AxisVMDimensions Dimensions { [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(356)]
        AxisVMCustomParts CustomParts { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// New returns an int, and items are read through Count and the default indexer, which returns
    /// an AxisVMModel.
    /// </summary>
    public interface IAxisVMModels
    {
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int New();
        [DispId(204)]
        int Count { get; }
        /// <summary>
        /// DispId 0 makes this the default member, as with the materials indexer.
        /// </summary>
        [DispId(0)]
        AxisVMModel this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }

    /// <summary>
    /// Two read-write enum properties, three getters that fill out parameters, and a read-only
    /// double, EditingTolerance.
    /// </summary>
    public interface IAxisVMSettings
    {
        [DispId(201)]
        ELanguage ProgramLanguage { get; set; }
        [DispId(202)]
        ENationalDesignCode NationalDesignCode { get; set; }
        /// <summary>
        /// Both results are out parameters, so they need no initial value, and the int return is
        /// separate from them.
        /// </summary>
        [DispId(203)]
        int GetGravity(out RPoint3d Direction, out double Gravity);
        /// <summary>
        /// GetUnitParams_RC_design, _Geometry and _Properties share one shape and differ only in
        /// the enum type of UnitType. UnitNames comes back as a SAFEARRAY of BSTR strings.
        /// </summary>
        [DispId(204)]
        int GetUnitParams_RC_design([In] ERCDesignUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        [DispId(205)]
        int GetUnitParams_Geometry([In] EGeometryUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        [DispId(206)]
        int GetUnitParams_Properties([In] EPropertiesUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        [DispId(207)]
        double EditingTolerance { get; }
    }

    /// <summary>
    /// Read-only geometry values, define and get calls for beam, rib and truss data, releases, and
    /// type flags for one line.
    /// </summary>
    public interface IAxisVMLine
    {
        [DispId(201)]
        int StartNode { get; }
        [DispId(202)]
        int EndNode { get; }
        [DispId(203)]
        double Length { get; }
        [DispId(204)]
        double Weight { get; }
        /// <summary>
        /// Returns two line indices through out ints, alongside the int result.
        /// </summary>
        [DispId(205)]
        int SplitByNode([In] int NodeIndex, out int LineIndex1, out int LineIndex2);
        /// <summary>
        /// The eccentricities are ref RPoint3d structs ([In, Out]), so values go in and any written
        /// values come back. DefineAsBeam at 212 takes the identical list.
        /// </summary>
        [DispId(206)]
        int DefineAsRib([In] int MaterialIndex, [In] int StartCrossSectionIndex, [In] int EndCrossSectionIndex, [In, Out] ref RPoint3d StartEccentricity, [In, Out] ref RPoint3d EndEccentricity);
        [DispId(207)]
        ELineType LineType { get; }
        /// <summary>
        /// GetBeamData and GetRibData return the same five outputs. GetTrussData returns a single
        /// cross-section index, a non-linearity enum and a double Resistance instead.
        /// </summary>
        [DispId(208)]
        int GetBeamData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(209)]
        int GetRibData(out int MaterialIndex, out int StartCrossSectionIndex, out int EndCrossSectionIndex, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(210)]
        int GetTrussData(out int MaterialIndex, out int CrossSectionIndex, out ELineNonLinearity NonLinearity, out double Resistance);
        [DispId(211)]
        int DeleteLineElement();
        [DispId(212)]
        int DefineAsBeam([In] int MaterialIndex, [In] int StartCrossSectionIndex, [In] int EndCrossSectionIndex, [In, Out] ref RPoint3d StartEccentricity, [In, Out] ref RPoint3d EndEccentricity);
        /// <summary>
        /// MemberID (213) is declared before GeomType (220) and get_SectionCount (221), with
        /// SetStartReleases (214) after them. IDispatch goes by DispId, so the ids, not this order,
        /// identify members.
        /// </summary>
        [DispId(213)]
        int MemberID { get; }
        [DispId(220)]
        ELineGeomType GeomType { get; }
        /// <summary>
        /// Takes an EAnalysisType and returns an int; it is written as a plain method without
        /// SpecialName.
        /// </summary>
        [DispId(221)]
        int get_SectionCount([In] EAnalysisType AnalysisType);
        /// <summary>
        /// Start and end releases each take an RReleases struct by ref [In, Out].
        /// </summary>
        [DispId(214)]
        int SetStartReleases([In, Out] ref RReleases Releases);
        [DispId(215)]
        int SetEndReleases([In, Out] ref RReleases Releases);
        /// <summary>
        /// Reference is an int with both get and set, unlike the other properties here, which are
        /// read-only.
        /// </summary>
        [DispId(216)]
        int Reference { get; set; }
        [DispId(217)]
        int ChangeLocalDirection();
        [DispId(222)]
        ELongBoolean IsBeam { get; }
        [DispId(223)]
        ELongBoolean IsColumn { get; }
        [DispId(224)]
        ELongBoolean IsOtherType { get; }
        [DispId(225)]
        double Volume { get; }
    }

    /// <summary>
    /// Storeys are addressed by int Index. GetItem returns the name, id, Z and height in one call
    /// through out parameters.
    /// </summary>
    public interface IAxisVMStoreys
    {
        [DispId(201)]
        int Count { get; }
        [DispId(202)]
        double get_LevelZ([In] int Index);
        [DispId(203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
        [DispId(204)]
        int IndexOfZ([In] double Z);
        /// <summary>
        /// Add takes the double Z first, then the name.
        /// </summary>
        [DispId(205)]
        int Add([In] double Z, [In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// DispIds jump from 205 to 250; GetItem takes 250 and AutoSearch takes 251.
        /// </summary>
        [DispId(250)]
        int GetItem([In] int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, out int Id, out double Z, out double Height);
        [DispId(251)]
        int AutoSearch();
    }

    /// <summary>
    /// Sections are added, read and written as RSection structs, and result queries are addressed
    /// by SectionId and SegmentChainId.
    /// </summary>
    public interface IAxisVMSections
    {
        [DispId(201)]
        int Count { get; }
        /// <summary>
        /// Add, GetItem and SetItem all pass RSection by ref [In, Out], so GetItem needs an
        /// RSection variable to write into.
        /// </summary>
        [DispId(202)]
        int Add([In, Out] ref RSection Section);
        [DispId(203)]
        int GetItem([In] int Index, [In, Out] ref RSection Section);
        [DispId(204)]
        int SetItem([In] int Index, [In, Out] ref RSection Section);
        /// <summary>
        /// The ByLoadCaseId and ByLoadCombinationId forms take identical arguments, except that the
        /// third int names a load case or a load combination.
        /// </summary>
        [DispId(205)]
        int GetSegmentChainIntegratedResultantByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RSectionSegmentIntegratedResultant Resultant);
        [DispId(206)]
        int GetSegmentChainIntegratedResultantByLoadCombinationId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In, Out] ref RSectionSegmentIntegratedResultant Resultant);
        /// <summary>
        /// Takes CombinationType, MinMaxType and Component, writes the resultant through the ref
        /// struct, and returns the critical combination type plus two double SAFEARRAYs, Extrema
        /// and Failures, as out parameters.
        /// </summary>
        [DispId(207)]
        int GetCriticalSegmentChainIntegratedResultant([In] int SectionId, [In] int SegmentChainId, [In] ECombinationType CombinationType, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] ESectionSegmentChainIntegratedResultant Component, [In, Out] ref RSectionSegmentIntegratedResultant Resultant, out ECombinationType CriticalCombinationType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Extrema, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_R8)] out Array Failures);
        [DispId(208)]
        int Clear();
        /// <summary>
        /// DispIds resume at 220 after Clear at 208.
        /// </summary>
        [DispId(220)]
        int GetSegmentChainCount([In] int SectionId);
        /// <summary>
        /// Three out arrays that the server allocates: Points as RPoint3d records, and NyValues and
        /// NzValues as RSurfaceForceValues records.
        /// </summary>
        [DispId(221)]
        int GetSegmentChainSurfaceForcesByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceForceValues))] out Array NyValues, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RSurfaceForceValues))] out Array NzValues);
        [DispId(222)]
        int GetSegmentIntegratedResultantChainCount([In] int SectionId);
        /// <summary>
        /// The four reinforcement queries share three outputs: Points, Values of
        /// RNodeReinforcementValues records, and Messages as a BSTR array.
        /// </summary>
        [DispId(223)]
        int GetSegmentChainCalculatedReinforcementsByLoadCaseId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        [DispId(224)]
        int GetSegmentChainCalculatedReinforcementsByLoadCombinationId([In] int SectionId, [In] int SegmentChainId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        [DispId(225)]
        int GetEnvelopeSegmentChainCalculatedReinforcements([In] int SectionId, [In] int SegmentChainId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        [DispId(226)]
        int GetCriticalSegmentChainCalculatedReinforcements([In] int SectionId, [In] int SegmentChainId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] EReinforcement Component, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint3d))] out Array Points, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodeReinforcementValues))] out Array Values, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array Messages);
        /// <summary>
        /// EnvelopeUID is a read-write int at 227, declared after every method.
        /// </summary>
        [DispId(227)]
        int EnvelopeUID { get; set; }
    }

    /// <summary>
    /// Like the storeys contract, this declares Count, get_Name and get_LevelZ keyed by Index, plus
    /// one results call.
    /// </summary>
    public interface IAxisVMSeismicStoreys
    {
        [DispId(201)]
        int Count { get; }
        [DispId(202)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
        /// <summary>
        /// Fills a ref RSeismicSensitivityResults_V171 struct for one Index.
        /// </summary>
        [DispId(203)]
        int GetSeismicSensitivityResults_V171([In] int Index, [In, Out] ref RSeismicSensitivityResults_V171 Results);
        /// <summary>
        /// get_LevelZ takes 204 although it is declared after the results method at 203.
        /// </summary>
        [DispId(204)]
        double get_LevelZ([In] int Index);
    }

    /// <summary>
    /// Read-only values, GetLines returning line ids as an out VT_I4 SAFEARRAY, and beam, rib and
    /// truss getters shaped like those on IAxisVMLine.
    /// </summary>
    public interface IAxisVMMember
    {
        [DispId(201)]
        double Weight { get; }
        [DispId(202)]
        double Length { get; }
        [DispId(203)]
        int GetLines([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        /// <summary>
        /// Same outputs as IAxisVMLine.GetBeamData, with the cross-section outputs named ...Id
        /// instead of ...Index.
        /// </summary>
        [DispId(204)]
        int GetBeamData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(250)]
        ELineType MemberType { get; }
        [DispId(251)]
        int StoreyId { get; }
        [DispId(252)]
        ELongBoolean IsBeam { get; }
        [DispId(253)]
        ELongBoolean IsColumn { get; }
        [DispId(254)]
        ELongBoolean IsOtherType { get; }
        [DispId(255)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(256)]
        int UID { get; }
        [DispId(257)]
        int GetRibData(out int MaterialIndex, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
        [DispId(258)]
        int GetTrussData(out int MaterialIndex, out int CrossSectionId, out ELineNonLinearity NonLinearity, out double Resistance);
        [DispId(259)]
        int StartNode { get; }
        [DispId(260)]
        int EndNode { get; }
        /// <summary>
        /// Releases and GetTrMatrix's RMatrix3x3 come back through ref structs, so the caller
        /// passes a variable for the server to write into.
        /// </summary>
        [DispId(281)]
        int GetStartReleases([In, Out] ref RReleases Value);
        [DispId(282)]
        int GetEndReleases([In, Out] ref RReleases Value);
        [DispId(283)]
        int GetTrMatrix([In, Out] ref RMatrix3x3 Value);
        /// <summary>
        /// Named get_SectionsCount here but get_SectionCount on IAxisVMLine; both take an
        /// EAnalysisType and return an int.
        /// </summary>
        [DispId(284)]
        int get_SectionsCount([In] EAnalysisType AnalysisType);
    }

    /// <summary>
    /// Two read-only properties: a BStr name and an ELoadGroupType.
    /// </summary>
    public interface IAxisVMLoadGroup
    {
        [DispId(201)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(202)]
        ELoadGroupType LoadGroupType { get; }
    }

    /// <summary>
    /// Set-only, so a whole RSpringParam_V161 record can be written through this interface but not
    /// read back.
    /// </summary>
    public interface IAxisVMSpringParam
    {
        [DispId(201)]
        RSpringParam_V161 FullRec_V161 { set; }
    }

    /// <summary>
    /// Most numeric properties are read-write doubles, but Fy, Fu, Gmean, fmk and GammaM are
    /// get-only.
    /// </summary>
    public interface IAxisVMMaterial
    {
        [DispId(201)]
        EMaterialType MaterialType { get; }
        /// <summary>
        /// Name is read-write; the param: MarshalAs on the setter makes the assigned string cross
        /// as a BSTR too.
        /// </summary>
        [DispId(202)]
        string Name { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(203)]
        double ex { get; set; }
        [DispId(204)]
        double ey { get; set; }
        [DispId(205)]
        double Fck { get; set; }
        [DispId(206)]
        double GammaC { get; set; }
        [DispId(207)]
        double Fy { get; }
        [DispId(208)]
        double Fu { get; }
        [DispId(209)]
        double Gmean { get; }
        [DispId(210)]
        double fmk { get; }
        [DispId(211)]
        double GammaM { get; }
        /// <summary>
        /// MaterialDesignName is get-only, while NationalDesignName at 251 can also be set.
        /// </summary>
        [DispId(250)]
        string MaterialDesignName { [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(251)]
        string NationalDesignName { [return: MarshalAs(UnmanagedType.BStr)] get; [param: MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(252)]
        ENationalDesignCode NationalDesignCode { get; set; }
        [DispId(253)]
        int UID { get; }
        [DispId(254)]
        double Rho { get; set; }
        [DispId(255)]
        double ez { get; set; }
        [DispId(256)]
        double Nux { get; set; }
        [DispId(257)]
        double nuy { get; set; }
        [DispId(258)]
        double nuz { get; set; }
        [DispId(259)]
        double Alfax { get; set; }
        [DispId(260)]
        double Alfay { get; set; }
        [DispId(261)]
        double Alfaz { get; set; }
        [DispId(262)]
        double Fit { get; set; }
        /// <summary>
        /// FillColour is a uint, the same type as the colour arguments of the Add methods without
        /// the _vb suffix.
        /// </summary>
        [DispId(263)]
        uint FillColour { get; set; }
    }

    /// <summary>
    /// Declares no members, so nothing can be called through it.
    /// </summary>
    public interface StringConstants { }
}
