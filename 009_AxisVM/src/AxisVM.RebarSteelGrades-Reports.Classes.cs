/*
 * Declares .NET wrapper classes for five COM classes that manage rebar steel grades, references,
 * reinforcement check results, renaming and reports. Each class carries its COM class id in the
 * Guid attribute, so creating one with new asks COM to activate that class. The runtime forwards
 * every extern member to the COM object, and DispId names the dispatch member that is called. The
 * classes keep no state of their own: structs passed by ref are copied in and back out, and
 * strings and arrays cross as BSTRs and SAFEARRAYs as each MarshalAs attribute says. Most members
 * return an int whose meaning the COM object decides.
 */
using System;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so callers reach members
    /// through the implemented interfaces. The ComSourceInterfaces string names the events
    /// interface, and the double null ends the list of names as that attribute's format requires.
    /// The last implemented interface is what lets .NET handlers attach to those COM events.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("4D1DAC5A-1F5C-411B-B3D3-40B69D6DA41A")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMRebarSteelGradesEvents\0\0")]
    public class AxisVMRebarSteelGradesClass : IAxisVMRebarSteelGrades, AxisVMRebarSteelGrades, IAxisVMRebarSteelGradesEvents_Event
    {
        [DispId(202)]
        public virtual extern int Clear();
        
        [DispId(203)]
        public virtual extern int Delete([In] int Index);
        
        /// <summary>
        /// The grade struct is marked In and Out, so its fields are sent to the COM object and
        /// anything written back is copied into the caller's variable when the call returns.
        /// </summary>
        [DispId(204)]
        public virtual extern int Add([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] [Out] ref RRebarSteelGrade RebarSteelGrade);
        
        /// <summary>
        /// AddFromCatalog takes a design code and a grade name, with no struct; AddFromCatalogFile
        /// also takes the name of a file to read from.
        /// </summary>
        [DispId(205)]
        public virtual extern int AddFromCatalog([In] ENationalDesignCode NationalDesignCode, [In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(206)]
        public virtual extern int AddFromCatalogFile([In] ENationalDesignCode NationalDesignCode, [In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(207)]
        public virtual extern int IndexOf([In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// Name is a pure out BSTR, but the struct is ref, so C# requires the caller to pass an
        /// assigned struct even though it is read back.
        /// </summary>
        [DispId(209)]
        public virtual extern int GetData([In] int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, [In] [Out] ref RRebarSteelGrade RebarSteelGrade);
        
        /// <summary>
        /// Name is passed by ref, so the COM object can replace the string held in the caller's
        /// variable, not only read it.
        /// </summary>
        [DispId(210)]
        public virtual extern int SetData([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] ref string Name, [In] [Out] ref RRebarSteelGrade RebarSteelGrade);
        
        /// <summary>
        /// C# cannot declare named properties that take an index, so the indexed UID and IndexOfUID
        /// properties appear as get_ methods with the index or UID as their argument.
        /// </summary>
        [DispId(211)]
        public virtual extern int get_UID([In] int Index);
        
        [DispId(212)]
        public virtual extern int get_IndexOfUID([In] int UID);
        
        /// <summary>
        /// The _V27 members are called the same way as Add, GetData and SetData, but they marshal
        /// an RRebarSteelGrade_V27 record instead of RRebarSteelGrade.
        /// </summary>
        [DispId(213)]
        public virtual extern int Add_V27([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] [Out] ref RRebarSteelGrade_V27 RebarSteelGrade);
        
        [DispId(214)]
        public virtual extern int GetData_V27([In] int Index, [MarshalAs(UnmanagedType.BStr)] out string Name, [In] [Out] ref RRebarSteelGrade_V27 RebarSteelGrade);
        
        [DispId(215)]
        public virtual extern int SetData_V27([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] ref string Name, [In] [Out] ref RRebarSteelGrade_V27 RebarSteelGrade);
        /// <summary>
        /// Count has only a getter, so the item count can be read but never assigned from .NET.
        /// </summary>
        [DispId(216)]
        public virtual extern int Count { get; }
        /// <summary>
        /// An indexed property like UID, returning the design code stored for the grade at Index.
        /// </summary>
        [DispId(217)]
        public virtual extern ENationalDesignCode get_NationalDesignCode([In] int Index);
    }

    /// <summary>
    /// Same wrapper pattern as the steel grade class, for RReference items, with its own events
    /// interface.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("1C62EDC9-AEF8-4CC1-909E-32CBE0563811")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMReferencesEvents\0\0")]
    public class AxisVMReferencesClass : IAxisVMReferences, AxisVMReferences, IAxisVMReferencesEvents_Event
    {
        [DispId(203)]
        public virtual extern int Delete([In] int Index);
        
        [DispId(204)]
        public virtual extern int Add([In] [Out] ref RReference Item);
        
        /// <summary>
        /// Select is an ELongBoolean enum value, not a .NET bool, so callers pass one of that
        /// enum's members.
        /// </summary>
        [DispId(207)]
        public virtual extern int SelectAll([In] ELongBoolean Select);
        
        [DispId(208)]
        public virtual extern int DeleteSelected();
        
        /// <summary>
        /// IndexOf takes the RReference struct by ref, not by name, so the whole struct is
        /// marshalled both ways even though only an int comes back.
        /// </summary>
        [DispId(209)]
        public virtual extern int IndexOf([In] [Out] ref RReference Item);
        
        [DispId(210)]
        public virtual extern int GetItem([In] int Index, [In] [Out] ref RReference Value);
        
        [DispId(211)]
        public virtual extern int SetItem([In] int Index, [In] [Out] ref RReference Value);
        
        /// <summary>
        /// The SAFEARRAY of VT_I4 comes back as a .NET Array whose elements are Int32 values.
        /// </summary>
        [DispId(212)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);

        [DispId(213)]
        public virtual extern int Count { get; }
    }

    /// <summary>
    /// Reads reinforcement check results, either one surface at a time into a ref struct or for
    /// every surface at once into SAFEARRAYs.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("BE23B0FD-B72D-40FA-A7B1-77E0CE9FE7CB")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMReinforcementCheckEvents\0\0")]
    public class AxisVMReinforcementCheckClass : IAxisVMReinforcementCheck, AxisVMReinforcementCheck, IAxisVMReinforcementCheckEvents_Event
    {
        /// <summary>
        /// The surface, load case, load level and analysis type pick the result. The check is
        /// written into the ref struct, and the Combination string is returned as an out BSTR.
        /// </summary>
        [DispId(202)]
        public virtual extern int GetReinforcementChecksByLoadCaseId([In] int SurfaceId, [In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        [DispId(203)]
        public virtual extern int GetReinforcementChecksByLoadCombinationId([In] int SurfaceId, [In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        /// <summary>
        /// The envelope and critical variants choose results by an EMinMaxType instead of a load
        /// case. The critical one also takes an ECombinationType.
        /// </summary>
        [DispId(204)]
        public virtual extern int GetEnvelopeReinforcementChecks([In] int SurfaceId, [In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcementCheck ReinforcementCheck);
        
        [DispId(205)]
        public virtual extern int GetCriticalReinforcementChecks([In] int SurfaceId, [In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [In] [Out] ref RReinforcementCheck ReinforcementCheck);
        
        /// <summary>
        /// The GetAll variants drop SurfaceId and return SAFEARRAYs. VT_RECORD with a user-defined
        /// subtype makes each element of ReinforcementChecks an RReinforcementCheck struct, and
        /// Combinations holds strings.
        /// </summary>
        [DispId(206)]
        public virtual extern int GetAllReinforcementChecksByLoadCaseId([In] int LoadCaseId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        [DispId(207)]
        public virtual extern int GetAllReinforcementChecksByLoadCombinationId([In] int LoadCombinationId, [In] int LoadLevel, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        [DispId(208)]
        public virtual extern int GetAllEnvelopeReinforcementChecks([In] EMinMaxType MinMaxType, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks);
        
        [DispId(209)]
        public virtual extern int GetAllCriticalReinforcementChecks([In] EMinMaxType MinMaxType, [In] ECombinationType CombinationType, [In] EAnalysisType AnalysisType, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks);
        
        /// <summary>
        /// Members from DispId 216 on take only a surface id and outputs: no load case, load level,
        /// analysis type or min/max choice is passed in the call.
        /// </summary>
        [DispId(216)]
        public virtual extern int ReinforcementChecksByLoadCaseId([In] int SurfaceId, [In] [Out] ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        [DispId(217)]
        public virtual extern int ReinforcementChecksByLoadCombinationId([In] int SurfaceId, [In] [Out] ref RReinforcementCheck ReinforcementCheck, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        
        [DispId(218)]
        public virtual extern int EnvelopeReinforcementChecks([In] int SurfaceId, [In] [Out] ref RReinforcementCheck ReinforcementCheck);
        
        [DispId(219)]
        public virtual extern int CriticalReinforcementChecks([In] int SurfaceId, [In] [Out] ref RReinforcementCheck ReinforcementCheck);
        
        /// <summary>
        /// Like the GetAll members, these return arrays for every surface, but they take no
        /// selecting arguments.
        /// </summary>
        [DispId(220)]
        public virtual extern int AllReinforcementChecksByLoadCaseId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        [DispId(221)]
        public virtual extern int AllReinforcementChecksByLoadCombinationId([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_BSTR)] out Array Combinations);
        
        [DispId(222)]
        public virtual extern int AllEnvelopeReinforcementChecks([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks);
        
        [DispId(223)]
        public virtual extern int AllCriticalReinforcementChecks([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RReinforcementCheck))] out Array ReinforcementChecks);
    }

    /// <summary>
    /// No ComSourceInterfaces attribute and no events interface are listed here, so this class
    /// offers no COM events to attach to.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("00934061-AF1C-4A7A-9FE7-627E584616EF")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMRenamerClass : IAxisVMRenamer, AxisVMRenamer
    {
        /// <summary>
        /// Each member takes an ERenamerTarget. SelRename also passes a starting index and a name
        /// template string, which the COM object applies.
        /// </summary>
        [DispId(201)]
        public virtual extern int SelRename([In] ERenamerTarget Target, [In] int FirstIndex, [In] [MarshalAs(UnmanagedType.BStr)] string NameTemplate);
        
        [DispId(202)]
        public virtual extern int SelReset([In] ERenamerTarget Target);
        
        [DispId(203)]
        public virtual extern int AllNameToUID([In] ERenamerTarget Target);
    }

    /// <summary>
    /// Wraps report handling, where report, drawing, image and folder are each addressed by an int
    /// index.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CC401FBD-E654-427E-B3AC-25B5ACD65E13")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfaces("AxisVM.IAxisVMReportsEvents\0\0")]
    public class AxisVMReportsClass : IAxisVMReports, AxisVMReports, IAxisVMReportsEvents_Event
    {
        [DispId(203)]
        public virtual extern int NewFromTemplateFile([In] [MarshalAs(UnmanagedType.BStr)] string Name, [In] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(204)]
        public virtual extern int AddDrawingFromLibrary([In] int ReportIndex, [In] int DrawingIndex);
        
        /// <summary>
        /// Caption and OptionsJSON are plain BSTR strings. Nothing here checks or parses the JSON;
        /// its content is handed to the COM object unchanged.
        /// </summary>
        [DispId(205)]
        public virtual extern int AddImageFromFile([In] int ReportIndex, [In] [MarshalAs(UnmanagedType.BStr)] string FileName, [In] [MarshalAs(UnmanagedType.BStr)] string Caption, [In] [MarshalAs(UnmanagedType.BStr)] string OptionsJSON);
        
        [DispId(206)]
        public virtual extern int Delete([In] int Index);
        
        [DispId(207)]
        public virtual extern int GenerateFromTemplateFile([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(208)]
        public virtual extern int IndexOf([In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// The getter and the setter below share DispId 209 because they are the read and write
        /// halves of one indexed TemplateDescription property, split into two methods.
        /// </summary>
        [DispId(209)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_TemplateDescription([In] int Index);
        
        /// <summary>
        /// Returns void, so unlike most members here no status int comes back from setting the
        /// description.
        /// </summary>
        [DispId(209)]
        public virtual extern void set_TemplateDescription([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(210)]
        public virtual extern int AddRootFolder([In] int ReportIndex, [In] [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(211)]
        public virtual extern int get_ImageCount([In] int Index);
        
        /// <summary>
        /// Image path and caption are read by report index and image index, and each is returned as
        /// a BSTR string.
        /// </summary>
        [DispId(212)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ImagePath([In] int ReportIndex, [In] int ImageIndex);
        
        [DispId(213)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ImageCaption([In] int ReportIndex, [In] int ImageIndex);
        
        [DispId(214)]
        public virtual extern int DeleteImage([In] int ReportIndex, [In] int ImageIndex);
        
        /// <summary>
        /// FolderPath selects the folder inside the report, and the ids come back as a SAFEARRAY of
        /// VT_I4, seen in .NET as an Array of Int32.
        /// </summary>
        [DispId(215)]
        public virtual extern int ImagesInFolder([In] int ReportIndex, [In] [MarshalAs(UnmanagedType.BStr)] string FolderPath, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ImageIds);
    }
}
