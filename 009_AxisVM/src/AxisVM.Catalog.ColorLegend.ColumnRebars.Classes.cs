/*
 * Declares three COM-imported classes, AxisVMCatalogClass, AxisVMColorLegendClass and
 * AxisVMColumnRebarsClass, none of whose methods has a managed body. Each call is forwarded by the
 * runtime, through the interfaces the class lists, to a native object that COM creates from the
 * CLSID in the class's Guid attribute. Arguments cross as BSTR strings, enums, ints, doubles and
 * SAFEARRAYs, and each MarshalAs attribute fixes the element type. The classes declare no fields,
 * so nothing is kept on the managed side between calls. The catalog class has only Get methods
 * returning through out parameters; the legend class pairs Get and Set methods; the rebar class
 * works on entries chosen by an int Index.
 */
namespace AxisVM
{

    /// <summary>
    /// ComImport together with Guid means that `new AxisVMCatalogClass()` asks COM to create the
    /// object with this CLSID, and FCanCreate marks the coclass as creatable.
    /// ClassInterfaceType.None means no class interface is generated, so late-bound callers reach
    /// these methods only through IAxisVMCatalog and AxisVMCatalog. The SuppressMessage attribute
    /// only silences a code-analysis rule and changes nothing at run time.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2210:AssembliesShouldHaveValidStrongNames")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5A61B8D4-F302-436D-A085-2501F8D29822")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    public class AxisVMCatalogClass : AxisVM.IAxisVMCatalog, AxisVM.AxisVMCatalog
    {
        /// <summary>
        /// Being extern with InternalCall, the method has no managed body; the runtime marshals the
        /// arguments and calls the matching COM method. DispId 201 has to match the type library so
        /// that late-bound calls resolve to it. PreserveSig is not set, so the int is the COM
        /// method's result value rather than its HRESULT, and a failing HRESULT surfaces as a
        /// COMException. Names comes back as a SAFEARRAY of BSTR, so every element is a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int GetMaterialNames([System.Runtime.InteropServices.InAttribute()] AxisVM.ENationalDesignCode DesignCode,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);
        
        /// <summary>
        /// Selects by two inputs, a shape enum and a table name, and the table name is marshalled
        /// as a BSTR. The output has the same form as GetMaterialNames: a SAFEARRAY of BSTR written
        /// to the out Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int GetCrossSectionNames(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShape CrossSectionShape, 
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);
        
        /// <summary>
        /// Takes only the shape enum, with no table name. It returns table names as a SAFEARRAY of
        /// BSTR, which is the same string type that the TableName parameters of this class take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int GetCrossSectionTableNames([System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShape CrossSectionShape,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array TableNames);
        
        /// <summary>
        /// The out parameter is marshalled as a COM interface and arrives as a runtime-callable
        /// wrapper typed AxisVMMaterial. The wrapper holds a COM reference until it is released or
        /// collected.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int GetMaterial(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ENationalDesignCode DesignCode, 
                        [System.Runtime.InteropServices.InAttribute()]	[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMMaterial Material);
        
        /// <summary>
        /// Takes three selectors: the shape enum, then TableName, then Name, both names marshalled
        /// as BSTR. It returns one AxisVMCrossSection interface wrapper rather than a list of
        /// names.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int GetCrossSection(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShape CrossSectionShape, 
                        [System.Runtime.InteropServices.InAttribute()]			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, 
                        [System.Runtime.InteropServices.InAttribute()]			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);
        
        /// <summary>
        /// Same inputs and output as GetMaterialNames, with an extra EMaterialType argument placed
        /// between the design code and the out array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int GetMaterialNamesByType(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ENationalDesignCode DesignCode, 
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.EMaterialType MaterialType,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);
        
        /// <summary>
        /// Same signature shape as GetMaterialNames: a design-code enum in, and a SAFEARRAY of BSTR
        /// out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int GetRebarSteelGradeNames([System.Runtime.InteropServices.InAttribute()] AxisVM.ENationalDesignCode DesignCode,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);
        
        /// <summary>
        /// The only catalog method with no input parameter; its whole result is the string array
        /// Manufacturers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int GetXLAMmanufacturers([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Manufacturers);
        
        /// <summary>
        /// Takes one Manufacturer string, despite the plural in the method name, and returns the
        /// matching names as a SAFEARRAY of BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int GetXLAMnamesByManufacturers(
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Manufacturer,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array XLAMnames);
        
        /// <summary>
        /// The three Ex methods (DispIds 210–212) keep the parameter order and types of
        /// GetCrossSectionNames, GetCrossSectionTableNames and GetCrossSection. The only change is
        /// that the shape argument is ECrossSectionShapeEx instead of ECrossSectionShape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int GetCrossSectionNamesEx(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShapeEx CrossSectionShape,
                        [System.Runtime.InteropServices.InAttribute()]	[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);
        
        /// <summary>
        /// Ex counterpart of GetCrossSectionTableNames; only the enum type of the shape differs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int GetCrossSectionTableNamesEx([System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShapeEx CrossSectionShape,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array TableNames);
        
        /// <summary>
        /// Ex counterpart of GetCrossSection, with the same TableName and Name BSTR inputs and the
        /// same AxisVMCrossSection out wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int GetCrossSectionEx(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.ECrossSectionShapeEx CrossSectionShape, 
                        [System.Runtime.InteropServices.InAttribute()]			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, 
                        [System.Runtime.InteropServices.InAttribute()]			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);

        /// <summary>
        /// Takes no selector and returns a single AxisVMCrossSectionTables interface wrapper
        /// instead of a string array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int GetAllTables(
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSectionTables CrossSectionTables);
        
        /// <summary>
        /// Selects the table by an int TableID, whereas the other lookups here select a table by a
        /// string TableName.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int GetTableCrossSections(
                        [System.Runtime.InteropServices.InAttribute()] int TableID,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSectionTable CrossSectionTable);

        /// <summary>
        /// RTableCrossSectionID is passed by value as a struct, so its managed layout has to match
        /// the record the COM method expects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int GetCrossSection_V154(
                        [System.Runtime.InteropServices.InAttribute()] AxisVM.RTableCrossSectionID CrossSectionNameID,
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);
    }

    /// <summary>
    /// ComSourceInterfaces names the outgoing event interface. Its argument is a null-separated
    /// list of interface names, and the double null ends that list. Implementing
    /// IAxisVMColorLegendEvents_Event lets .NET handlers attach to the COM object's connection
    /// point when they subscribe.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2210:AssembliesShouldHaveValidStrongNames")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMColorLegendEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("EFEB39B5-C207-4103-AE4C-3C014478FB53")]
    public class AxisVMColorLegendClass : AxisVM.IAxisVMColorLegend, AxisVM.AxisVMColorLegend, AxisVM.IAxisVMColorLegendEvents_Event
    {
        /// <summary>
        /// Returns the level count through an out int, while the int return value is the COM result
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int GetLevels(
                        out int Levels);
        
        /// <summary>
        /// Returns the legend type as an EColorLegendType enum through an out parameter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int GetLegendType(out AxisVM.EColorLegendType LegendType);
        
        /// <summary>
        /// Values is a ref Array marked both In and Out, so an array goes in and the marshaler
        /// copies the result back. After the call the caller's variable may refer to a different
        /// array. Its elements are VT_R8, which are doubles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int GetValues([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] ref System.Array Values);
        
        /// <summary>
        /// Reads the direction as an EColorLegendDirection enum; SetDirection takes the same type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int GetDirection(out AxisVM.EColorLegendDirection Direction);
        
        /// <summary>
        /// The flag is typed ELongBoolean, an enum, not a .NET bool, and SetForcedPozNeg takes the
        /// same type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int GetForcedPozNeg(out AxisVM.ELongBoolean ForcedPozNeg);
        
        /// <summary>
        /// The setters take their argument marked only In, so nothing flows back except the int
        /// result value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern int SetLevels([System.Runtime.InteropServices.InAttribute()] int Levels);
        
        /// <summary>
        /// Takes the same EColorLegendType that GetLegendType returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int SetLegendType([System.Runtime.InteropServices.InAttribute()] AxisVM.EColorLegendType LegendType);
        
        /// <summary>
        /// Although SetManualValues is a setter, its Values array is ref with In and Out like
        /// GetValues. The caller's array variable can therefore be replaced on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int SetManualValues([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] ref System.Array Values);
        
        /// <summary>
        /// Takes the same EColorLegendDirection enum that GetDirection returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern int SetDirection([System.Runtime.InteropServices.InAttribute()] AxisVM.EColorLegendDirection Direction);
        
        /// <summary>
        /// Takes the same ELongBoolean type that GetForcedPozNeg returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern int SetForcedPozNeg([System.Runtime.InteropServices.InAttribute()] AxisVM.ELongBoolean ForcedPozNeg);
    }

    /// <summary>
    /// Same COM wrapper setup as the legend class: CLSID from the Guid attribute, no class
    /// interface, and IAxisVMColumnRebarsEvents named as the outgoing event interface with a
    /// double-null-ended list.
    /// </summary>
    [System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Usage", "CA2210:AssembliesShouldHaveValidStrongNames")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("AxisVM.IAxisVMColumnRebarsEvents\0\0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("BE2C93CC-C476-4409-9657-01EB57D391BE")]
    public class AxisVMColumnRebarsClass : AxisVM.IAxisVMColumnRebars, AxisVM.AxisVMColumnRebars, AxisVM.IAxisVMColumnRebarsEvents_Event
    {
        /// <summary>
        /// Name is a by-reference BSTR, and the In attribute limits marshalling to the inbound
        /// direction. Rebars is a SAFEARRAY of VT_RECORD whose records are RColumnRebarPos, so that
        /// struct's layout has to match the record type in the type library. The array is passed by
        /// value and only inbound.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        public virtual extern int Add(
                        [System.Runtime.InteropServices.InAttribute()]     [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name,
                        [System.Runtime.InteropServices.InAttribute()] 		int CrossSectionID,
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] System.Array Rebars);
        
        /// <summary>
        /// Selects the entry only by an int Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        public virtual extern int Delete([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Takes the same single Index as Delete, and no count or range end.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern int DeleteRebarsFrom([System.Runtime.InteropServices.InAttribute()] int Index);

        /// <summary>
        /// Returns the rebar records of one entry as a SAFEARRAY of RColumnRebarPos, the same
        /// element type that Add and SetRebars take. A result can therefore be edited and passed
        /// back to SetRebars with the same Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        public virtual extern int GetRebars([System.Runtime.InteropServices.InAttribute()] int Index,
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] out System.Array Rebars);
        
        /// <summary>
        /// Takes Index and then a by-value, inbound-only array of RColumnRebarPos records,
        /// mirroring the Rebars parameter of Add.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern int SetRebars(
                        [System.Runtime.InteropServices.InAttribute()] 	int Index,
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] System.Array Rebars);
        
        /// <summary>
        /// get_CrossSectionID and set_CrossSectionID share DispId 207 because they form one COM
        /// property get/put pair, told apart by invoke kind. SpecialName marks them as accessor
        /// methods, since C# cannot declare a named indexed property. The getter returns the id as
        /// int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern int get_CrossSectionID([System.Runtime.InteropServices.InAttribute()] int Index);
        /// <summary>
        /// Takes Index first and then Value, the put-convention order. It returns void, so it gives
        /// no result value and a failure shows up only as an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern void set_CrossSectionID([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] int Value);
        /// <summary>
        /// Only a getter is declared for DispId 208, so through this class the rebar count can be
        /// read but not set.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern int get_RebarCount([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Read-only like get_RebarCount, and it returns the area as a double for the given Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern double get_RebarsArea([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Differs from Add only in Rebars: here it is a ref Array marked In and Out. The SAFEARRAY
        /// is passed by reference and copied back, so the caller's variable may refer to a new
        /// array afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern int Add_vb(
                        [System.Runtime.InteropServices.InAttribute()]     [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name,
                        [System.Runtime.InteropServices.InAttribute()] 		int CrossSectionID,
                        [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] ref System.Array Rebars);
        
        /// <summary>
        /// Differs from SetRebars in the same way Add_vb differs from Add: Rebars is passed by
        /// reference in both directions instead of by value and inbound only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern int SetRebars_vb(
                        [System.Runtime.InteropServices.InAttribute()] 	int Index,
                        [System.Runtime.InteropServices.InAttribute()]		    [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] ref System.Array Rebars);
        
        /// <summary>
        /// Returns an out SAFEARRAY of VT_I4, so the elements are ints rather than RColumnRebarPos
        /// records.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        public virtual extern int GetCornerRebarIndices([System.Runtime.InteropServices.InAttribute()] int Index,
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array CornerRebarIndices);
        
        /// <summary>
        /// Takes arrays in place of the three per-item arguments of Add: strings for the names,
        /// VT_I4 ints for the cross-section ids, and VT_VARIANT for the rebar data. The rebar data
        /// is thus not typed as RColumnRebarPos records as it is in Add. Indices comes back as
        /// VT_I4, the same element type that BulkDelete takes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        public virtual extern int BulkAdd(
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] System.Array Names,
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array CrossSectionIds,
                        [System.Runtime.InteropServices.InAttribute()]		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] System.Array RebarsArrays,
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indices);

        /// <summary>
        /// Indices is an inbound SAFEARRAY of VT_I4, the same form that BulkAdd returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        public virtual extern int BulkDelete([System.Runtime.InteropServices.InAttribute()]
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array Indices);
        
        /// <summary>
        /// Name is passed by value here, whereas Add takes it by reference. The int result has the
        /// same type as the Index parameters of the other members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        public virtual extern int IndexOf([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// get_Cover and set_Cover share DispId 217 as one indexed get/put property, and the cover
        /// value is a double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern double get_Cover([System.Runtime.InteropServices.InAttribute()] int Index);
        /// <summary>
        /// Takes Index and then the new value, named ResultValue, and returns void like
        /// set_CrossSectionID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        public virtual extern void set_Cover([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] double ResultValue);
    }
}
