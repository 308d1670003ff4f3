// Primary interfaces with the members of their classes (their IIDs are not in the type library copy), and StringConstants.
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    public interface IAxisVMMaterials
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcb)]
        int Delete([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xcc)]
        int AddDialog([In] ENationalDesignCode NationalDesignCode);
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        [DispId(0xd9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Swiss_SIA26x([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xda)]
        int AddConcrete_Italian([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdb)]
        int IndexOf([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdc)]
        int AddTimber([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdd)]
        int AddAluminium([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xde)]
        int AddBrick([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xdf)]
        int Clear();
        [DispId(0xe0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromCatalog([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromCatalogFile([In, MarshalAs(UnmanagedType.BStr)] string CatalogFileName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xe2)]
        int AddFromDialog([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] Array NationalDesignCodes, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] Array MaterialTypes);
        [DispId(0xe3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddFromDialog_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(ENationalDesignCode))] ref Array NationalDesignCodes, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(EMaterialType))] ref Array MaterialTypes);
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xe9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xea), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddSteel_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fy, [In] double Fu, [In] double Fy40, [In] double Fu40);
        [DispId(0xec), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Swiss_SIA26x_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Fit);
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Italian_vb([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit);
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddTimber_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddAluminium_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [DispId(0xf4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddBrick_vb([In] ENationalDesignCode NationalDesignCode, [In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf5)]
        int get_UID([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0xf6)]
        int get_IndexOfUID([In] int UID);
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_EuroCode_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf8)]
        int AddConcrete_Italian_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] uint FillColour, [In] uint ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0xf9)]
        int AddConcrete_EuroCode_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
        [DispId(250), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int AddConcrete_Italian_vb_V27([In, MarshalAs(UnmanagedType.BStr)] string NationalDesignName, [In, MarshalAs(UnmanagedType.BStr)] string MaterialDesignName, [In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int FillColour, [In] int ContourColour, [In] double ex, [In] double ey, [In] double ez, [In] double Nux, [In] double nuy, [In] double nuz, [In] double Alfax, [In] double Alfay, [In] double Alfaz, [In] double Rho, [In] double Fck, [In] double GammaC, [In] double Alfacc, [In] double Fit, [In] double GammaV);
    }

    public interface IAxisVMModel
    {
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ELongBoolean SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SaveResults);
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ELongBoolean LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FitInView();
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void BeginUpdate();
        [DispId(0xe2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EndUpdate();
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int StartSelection([In, MarshalAs(UnmanagedType.BStr)] string SelectionMessage, [In] ELongBoolean DeleteCurrentSelection, [In, MarshalAs(UnmanagedType.BStr)] string ListOfSelectionTypes);
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToIFC([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EIFCVersion IFCVersion, [In] ELongBoolean ArchitectModel, [In] ELongBoolean SelectedOnly, [In] ELongBoolean ExportReinforcement, [In, Out] ref RIFCExportReinforcementParams ReinforcementParams);
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToDXF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EDXFVersion DXFVersion, [In] ELengthUnit LengthUnit, [In] double FontFactor);
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ExportToPIA([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SelectedOnly);
        [DispId(0xef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int UpdateFromPianoRev();
        [DispId(0xf5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        [DispId(0x105), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SaveUndo([In, MarshalAs(UnmanagedType.BStr)] string UndoText);
        [DispId(0x106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Undo();
        [DispId(0x107), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Redo();
        [DispId(0x113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array APIGlobalData);
        [DispId(0x114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array APIGlobalData);
        [DispId(0x115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetAPIGlobalDataSize([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        [DispId(0x116), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int DeleteAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        [DispId(0x117), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetAPIGlobalData_vb([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array APIGlobalData);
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
        [DispId(0x135), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int PickCoordinate([In, MarshalAs(UnmanagedType.BStr)] string HintMessage, [In, Out] ref RPoint3d Coord);
        [DispId(0x137), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetSC1Stiffnesses([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodalStiffness))] Array StiffData, [In] int Code);
    }

    public interface IAxisVMModels
    {
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int New();
    }

    public interface StringConstants { }
}
