/*
 * Exposes a model object of a COM server to .NET. Each member is an extern with no managed body,
 * so every call is forwarded through the runtime callable wrapper to the COM object, and its
 * arguments are converted as the MarshalAs and In/Out attributes describe. The methods cover
 * saving and loading, import and export in several formats, selection, undo and redo, seismic and
 * logo parameters, and named byte blobs stored under string keys. Read-only properties hand out
 * interfaces for the sub-collections, such as nodes, lines, loads and results, so work on model
 * content starts from this object. Only Display and View can be both read and written.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with a Guid means that constructing this class creates the COM object registered
    /// under that class ID. ClassInterfaceType.None means no class interface is generated, so these
    /// members are reached through IAxisVMModel and AxisVMModel.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), Guid("25FDFDB4-102C-4FFB-A884-7F215B23A30B"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMModelClass : IAxisVMModel, AxisVMModel
    {
        /// <summary>
        /// FileName is sent as a COM BSTR. Both SaveResults and the result use ELongBoolean, which
        /// is an enum type rather than bool, so compare the result against that enum's members
        /// instead of treating it as a .NET bool.
        /// </summary>
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELongBoolean SaveToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SaveResults);
        /// <summary>
        /// Reports its outcome through the same ELongBoolean type as SaveToFile. The int-returning
        /// members below report through a plain int, whose values this wrapper doesn't interpret.
        /// </summary>
        [DispId(0xd7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ELongBoolean LoadFromFile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// DispId 220 is 0xdc, so the IDs in this class mix decimal and hexadecimal. The method IDs
        /// still rise in order up to 0x137 (311). A late-bound call is matched by this number, not
        /// by the member name.
        /// </summary>
        [DispId(220), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void FitInView();
        /// <summary>
        /// Takes no arguments and returns nothing, so no outcome comes back as a value. EndUpdate
        /// below has the same shape.
        /// </summary>
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void BeginUpdate();
        [DispId(0xe2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EndUpdate();
        /// <summary>
        /// SelectionMessage and ListOfSelectionTypes are sent as BSTRs. StartModalSelection, at
        /// 0x12b, has exactly this parameter list, so the two calls are told apart only by name and
        /// DispId.
        /// </summary>
        [DispId(0xe5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int StartSelection([In, MarshalAs(UnmanagedType.BStr)] string SelectionMessage, [In] ELongBoolean DeleteCurrentSelection, [In, MarshalAs(UnmanagedType.BStr)] string ListOfSelectionTypes);
        /// <summary>
        /// ReinforcementParams is passed by reference with In and Out, so the struct goes to the
        /// server and any changes the server makes are visible in the caller's variable after
        /// return. GetIFCExportReinfParams fills the same RIFCExportReinforcementParams type, so
        /// its output can be passed straight in here.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ExportToIFC([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EIFCVersion IFCVersion, [In] ELongBoolean ArchitectModel, [In] ELongBoolean SelectedOnly, [In] ELongBoolean ExportReinforcement, [In, Out] ref RIFCExportReinforcementParams ReinforcementParams);
        /// <summary>
        /// FontFactor is a plain double passed by value, and no argument is written back, so the
        /// int result is the only output of this export.
        /// </summary>
        [DispId(0xe7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ExportToDXF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] EDXFVersion DXFVersion, [In] ELengthUnit LengthUnit, [In] double FontFactor);
        /// <summary>
        /// SelectedOnly is the same ELongBoolean switch that ExportToIFC takes. FileName is again a
        /// BSTR.
        /// </summary>
        [DispId(0xe8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ExportToPIA([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ELongBoolean SelectedOnly);
        /// <summary>
        /// Both this getter and SetSeismicParams pass RSeismicParams by reference with In and Out.
        /// Even the setter can therefore hand back a modified struct, so re-check the variable
        /// before reusing it.
        /// </summary>
        [DispId(0xef), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetSeismicParams([In, Out] ref RSeismicParams Value);
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int UpdateFromPianoRev();
        [DispId(0xf5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Refresh();
        /// <summary>
        /// UndoText is the only input and is sent as a BSTR. Undo and Redo below take no arguments
        /// and return nothing.
        /// </summary>
        [DispId(0x105), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveUndo([In, MarshalAs(UnmanagedType.BStr)] string UndoText);
        [DispId(0x106), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Undo();
        [DispId(0x107), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Redo();
        /// <summary>
        /// The data travels as a SAFEARRAY of VT_UI1 elements, i.e. single bytes, so the Array
        /// passed should be a byte[]. It is stored under the string key DataName. It is passed by
        /// value and In only, so nothing is written back into it.
        /// </summary>
        [DispId(0x113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] Array APIGlobalData);
        /// <summary>
        /// This parameter is out only, so the server creates the SAFEARRAY and the marshaler turns
        /// it into a new managed Array. Whatever the caller's variable held before the call is
        /// replaced. The same DataName key used with SetAPIGlobalData selects the data.
        /// </summary>
        [DispId(0x114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] out Array APIGlobalData);
        /// <summary>
        /// Takes only the key and no array, so it can be called without transferring the bytes
        /// themselves.
        /// </summary>
        [DispId(0x115), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetAPIGlobalDataSize([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        [DispId(0x116), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int DeleteAPIGlobalData([In, MarshalAs(UnmanagedType.BStr)] string DataName);
        /// <summary>
        /// Uses the same key and byte element type as SetAPIGlobalData, but the array is passed by
        /// reference with In and Out. The marshaler copies it back on return, so the caller's
        /// variable may refer to a different Array afterwards.
        /// </summary>
        [DispId(0x117), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetAPIGlobalData_vb([In, MarshalAs(UnmanagedType.BStr)] string DataName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_UI1)] ref Array APIGlobalData);
        /// <summary>
        /// Parameters is passed by reference with In and Out, as in every import here that takes a
        /// parameter struct (DXF, PDF, IFC and AXS), so the struct may come back changed.
        /// </summary>
        [DispId(280), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ImportDXF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RDXFimportParameters Parameters);
        /// <summary>
        /// Besides its own struct type, this differs from ImportDXF only by FontName, a third BSTR
        /// sent after the struct.
        /// </summary>
        [DispId(0x119), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ImportPDF([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RPDFimportParameters Parameters, [In, MarshalAs(UnmanagedType.BStr)] string FontName);
        [DispId(0x11a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetIFCExportReinfParams([In, Out] ref RIFCExportReinforcementParams Value);
        [DispId(0x11b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ImportIFC([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RIFCimportParameters Parameters);
        [DispId(0x125), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SaveModelBeforeClose();
        /// <summary>
        /// Gives two outputs besides the int. The struct comes back through an In/Out reference,
        /// and the logo file name comes through an out BSTR that the marshaler turns into a new
        /// string. SetCompanyLogoParameters below sends the name in one direction only.
        /// </summary>
        [DispId(0x126), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetCompanyLogoParameters([In, Out] ref RCompanyLogoParameters Parameters, [MarshalAs(UnmanagedType.BStr)] out string LogoFileName);
        [DispId(0x127), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetCompanyLogoParameters([In, Out] ref RCompanyLogoParameters Parameters, [In, MarshalAs(UnmanagedType.BStr)] string LogoFileName);
        [DispId(0x129), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SelectAll([In] ELongBoolean Select);
        [DispId(0x12b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int StartModalSelection([In, MarshalAs(UnmanagedType.BStr)] string SelectionMessage, [In] ELongBoolean DeleteCurrentSelection, [In, MarshalAs(UnmanagedType.BStr)] string ListOfSelectionTypes);
        /// <summary>
        /// Takes two file paths as BSTRs and no parameter struct, unlike the other import methods
        /// in this class.
        /// </summary>
        [DispId(300), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ImportRAE([In, MarshalAs(UnmanagedType.BStr)] string raeFileName, [In, MarshalAs(UnmanagedType.BStr)] string jsonFileName);
        [DispId(0x12f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int ImportAXS([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Out] ref RAXSimportParameters Parameters);
        /// <summary>
        /// Coord is passed by reference with In and Out. The RPoint3d the caller supplies goes to
        /// the server, and any point the server writes is seen in the caller's variable after
        /// return.
        /// </summary>
        [DispId(0x135), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int PickCoordinate([In, MarshalAs(UnmanagedType.BStr)] string HintMessage, [In, Out] ref RPoint3d Coord);
        /// <summary>
        /// StiffData is a SAFEARRAY of VT_RECORD elements typed RNodalStiffness, so the Array
        /// should be an RNodalStiffness[] for the record marshaling to match. Code is a plain int.
        /// </summary>
        [DispId(0x137), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetSC1Stiffnesses([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RNodalStiffness))] Array StiffData, [In] int Code);
        /// <summary>
        /// This read-only BSTR property, like ProjectName, AnalysisBy and Comment, is converted to
        /// a new .NET string on every read, because nothing here caches it.
        /// </summary>
        [DispId(312)]
        public virtual extern string FileName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Each interface-valued property from here on is read-only and returns a COM interface
        /// marshaled as UnmanagedType.Interface. The members of these sub-collections are declared
        /// on their own types, not on this class.
        /// </summary>
        [DispId(313)]
        public virtual extern AxisVMSettings Settings { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(314)]
        public virtual extern AxisVMNodes Nodes { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(315)]
        public virtual extern AxisVMLines Lines { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(316)]
        public virtual extern AxisVMDomains Domains { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(317)]
        public virtual extern AxisVMLoadCases LoadCases { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(318)]
        public virtual extern AxisVMMaterials Materials { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(319)]
        public virtual extern AxisVMCrossSections CrossSections { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Reported as ELongBoolean, like NeedsSaving below, rather than as bool, so compare it
        /// against the enum's members.
        /// </summary>
        [DispId(320)]
        public virtual extern ELongBoolean SelectionProcessing { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(321)]
        public virtual extern ELongBoolean NeedsSaving { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(322)]
        public virtual extern AxisVMStoreys Storeys { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(323)]
        public virtual extern AxisVMLoadGroups LoadGroups { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(324)]
        public virtual extern AxisVMLoadCombinations LoadCombinations { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(325)]
        public virtual extern AxisVMLoads Loads { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(326)]
        public virtual extern AxisVMMembers Members { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(327)]
        public virtual extern AxisVMSurfaces Surfaces { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(328)]
        public virtual extern AxisVMCalculation Calculation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(329)]
        public virtual extern AxisVMResults Results { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(330)]
        public virtual extern AxisVMSeismicStoreys SeismicStoreys { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(331)]
        public virtual extern AxisVMEdgeConnections EdgeConnections { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(332)]
        public virtual extern AxisVMRebarSteelGrades RebarSteelGrades { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(333)]
        public virtual extern AxisVMSpringParams SpringParams { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(334)]
        public virtual extern AxisVMWindows Windows { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(335)]
        public virtual extern AxisVMLinkElements LinkElements { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(336)]
        public virtual extern AxisVMSections Sections { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(337)]
        public virtual extern AxisVMSpectrum SpectrumH { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Display and View are the only members here with a setter. Each assignment is a separate
        /// COM property put, and each read asks the server again, because this class keeps no
        /// field.
        /// </summary>
        [DispId(338)]
        public virtual extern EDisplay Display { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(339)]
        public virtual extern EView View { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(340)]
        public virtual extern AxisVMReferences References { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(341)]
        public virtual extern AxisVMVirtualBeams VirtualBeams { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// NodalSupports (344) and LineSupports (345) are declared before Layers (342) and
        /// Envelopes (343). The DispId, not the position in this class, identifies the member for
        /// late-bound callers.
        /// </summary>
        [DispId(344)]
        public virtual extern AxisVMNodalSupports NodalSupports { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(345)]
        public virtual extern AxisVMLineSupports LineSupports { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(342)]
        public virtual extern AxisVMLayers Layers { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(343)]
        public virtual extern AxisVMEnvelopes Envelopes { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(350)]
        public virtual extern string ProjectName { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(351)]
        public virtual extern string AnalysisBy { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(352)]
        public virtual extern string Comment { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(353)]
        public virtual extern AxisVMLoadPanels LoadPanels { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(354)]
        public virtual extern AxisVMActualReinforcement ActualReinforcement { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(355)]
        public virtual extern AxisVMDimensions Dimensions { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(356)]
        public virtual extern AxisVMCustomParts CustomParts { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
