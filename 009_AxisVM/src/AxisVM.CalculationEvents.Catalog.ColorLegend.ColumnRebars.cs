/*
 * Declares managed views of several COM interfaces and event callback signatures: delegates for
 * calculation events, a catalog of materials and cross-sections, a color legend, and column rebar
 * sets. Every interface is a ComImport declaration with no managed body, so each call goes to the
 * COM server, and its arguments are converted as the MarshalAs attributes state: BSTR strings,
 * VARIANTs, or SAFEARRAYs of strings, doubles, ints or RColumnRebarPos records. Most methods
 * return an int and pass their data back through out or ref parameters; a few property getters
 * return the value directly. Warning 1591, the missing XML comment warning, is turned off here and
 * restored after the namespace.
 */
#pragma warning disable 1591

namespace AxisVM
{
    /// <summary>
    /// ComVisible(false) keeps this delegate out of what the assembly exposes to COM. A managed
    /// handler with this shape receives the Index and ErrorCode ints unchanged.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMCalculationEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute] int Index, [System.Runtime.InteropServices.InAttribute] int ErrorCode);

    /// <summary>
    /// FinishTypes, Messages and LoadCaseOrCombinationIds are marshalled as UnmanagedType.Struct,
    /// which is a VARIANT. They therefore arrive typed only as object, and a handler must cast or
    /// inspect each one before use. AnalysisType arrives as the EAnalysisType enum and Index as a
    /// plain int.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMCalculationEvents_FinishedEventHandler([System.Runtime.InteropServices.InAttribute] int Index, [System.Runtime.InteropServices.InAttribute] AxisVM.EAnalysisType AnalysisType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object FinishTypes, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Messages, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object LoadCaseOrCombinationIds);

    /// <summary>
    /// Abort is a ref parameter marked both In and Out, so the event source passes a current value
    /// in and receives back whatever the handler leaves in it. Any handler that does not assign
    /// Abort returns the value it was given.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMCalculationEvents_MainProgressEventHandler([System.Runtime.InteropServices.InAttribute] double Progress, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref AxisVM.ELongBoolean Abort);

    /// <summary>
    /// TypeLibType 4160 is the TypeLibTypeFlags combination FDual and FDispatchable, so the server
    /// can serve this interface through its vtable or through IDispatch by the DispIds below. Its
    /// name-listing methods return string SAFEARRAYs holding table and item names, and the lookup
    /// methods take such names as TableName and Name to return a single material or cross-section
    /// object.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EDB42DE9-3758-42AB-8D8A-8D465B2E4B00")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IAxisVMCatalog
    {
        /// <summary>
        /// DesignCode is sent as a 4-byte integer. Names comes back as a SAFEARRAY of BSTR, which
        /// surfaces here as System.Array, so callers cast its elements to string. The int return
        /// carries the server's own result for the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetMaterialNames([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ENationalDesignCode DesignCode, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);

        /// <summary>
        /// Lists names within one cross-section table; both the shape and the TableName string
        /// narrow the query. Because the parameter is declared out, the caller does not allocate
        /// Names, since the marshaller builds the array from the server's SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSectionNames([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShape CrossSectionShape, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);

        /// <summary>
        /// Returns the table names for a given ECrossSectionShape. Their type, BSTR strings,
        /// matches the TableName argument that GetCrossSectionNames and GetCrossSection take.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSectionTableNames([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShape CrossSectionShape, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array TableNames);

        /// <summary>
        /// Material comes back as an AxisVMMaterial COM interface pointer, marshalled as
        /// UnmanagedType.Interface, rather than as a copied value. The int return is the call's
        /// status from the server, and Material is only meaningful when that status shows the
        /// lookup succeeded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetMaterial([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ENationalDesignCode DesignCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMMaterial Material);

        /// <summary>
        /// Takes three keys, shape, table name and item name, and returns an AxisVMCrossSection
        /// interface. It uses the ECrossSectionShape enum; GetCrossSectionEx at DispId 212 takes
        /// ECrossSectionShapeEx in the same position instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShape CrossSectionShape, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);

        /// <summary>
        /// Like GetMaterialNames, but EMaterialType is sent as a second I4 argument to restrict the
        /// returned names to one material type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetMaterialNamesByType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ENationalDesignCode DesignCode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.EMaterialType MaterialType, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);

        /// <summary>
        /// Returns rebar steel grade names for one design code as a string SAFEARRAY. This has the
        /// same marshalling shape as GetMaterialNames, differing only in DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetRebarSteelGradeNames([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ENationalDesignCode DesignCode, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);

        /// <summary>
        /// Takes no input and returns a string SAFEARRAY of manufacturers. Each returned string is
        /// of the kind GetXLAMnamesByManufacturers takes as its Manufacturer argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetXLAMmanufacturers([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Manufacturers);

        /// <summary>
        /// Manufacturer is a single BSTR, not an array, despite the plural in the method name, so
        /// each call covers one manufacturer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetXLAMnamesByManufacturers([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Manufacturer, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array XLAMnames);

        /// <summary>
        /// Counterpart of GetCrossSectionNames that takes the ECrossSectionShapeEx enum. Both enums
        /// are sent as I4, so passing a value of the wrong enum would compile only with an explicit
        /// cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSectionNamesEx([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShapeEx CrossSectionShape, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array Names);

        /// <summary>
        /// Ex counterpart of GetCrossSectionTableNames, with the same string SAFEARRAY output.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSectionTableNamesEx([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShapeEx CrossSectionShape, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] out System.Array TableNames);

        /// <summary>
        /// Ex counterpart of GetCrossSection. It returns the same AxisVMCrossSection interface
        /// type, so callers can handle results from both forms alike.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSectionEx([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ECrossSectionShapeEx CrossSectionShape, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string TableName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);

        /// <summary>
        /// Returns one AxisVMCrossSectionTables interface object instead of a string array, so
        /// table data is reached through that object's own members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetAllTables([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSectionTables CrossSectionTables);

        /// <summary>
        /// Selects a table by a numeric TableID instead of by name, and returns an
        /// AxisVMCrossSectionTable interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTableCrossSections([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int TableID, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSectionTable CrossSectionTable);

        /// <summary>
        /// CrossSectionNameID is the RTableCrossSectionID struct passed by value with no MarshalAs,
        /// so its layout is marshalled as the struct itself defines. This form identifies a
        /// cross-section by one struct instead of the separate shape, table and name arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCrossSection_V154([System.Runtime.InteropServices.InAttribute()] AxisVM.RTableCrossSectionID CrossSectionNameID, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out AxisVM.AxisVMCrossSection CrossSection);
    }

    /// <summary>
    /// Same dual-interface flags as the catalog. Each Get method here has a Set counterpart
    /// (levels, legend type, values, direction, forced positive/negative), and the Get methods
    /// return their values through out parameters.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F8964AF4-4BEA-4A0D-919B-D455D6DAB878")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IAxisVMColorLegend
    {
        /// <summary>
        /// Levels is an out int, so it is written by the call, and the int return is kept separate
        /// from it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetLevels(out int Levels);

        /// <summary>
        /// Reads the legend type into an out EColorLegendType, which is the value SetLegendType
        /// accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetLegendType(out AxisVM.EColorLegendType LegendType);

        /// <summary>
        /// Values is ref and marked In and Out, unlike the out arrays in the catalog, so the caller
        /// must pass an array variable. The caller's variable may then refer to the array the
        /// server sends back, a SAFEARRAY of doubles (VT_R8).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetValues([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] ref System.Array Values);

        /// <summary>
        /// Returns the direction as EColorLegendDirection, which is the value SetDirection accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetDirection(out AxisVM.EColorLegendDirection Direction);

        /// <summary>
        /// ELongBoolean is used in place of bool, so the flag travels as that enum's value rather
        /// than as a managed bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetForcedPozNeg(out AxisVM.ELongBoolean ForcedPozNeg);

        /// <summary>
        /// Levels is sent as a 4-byte integer. The shown declaration does not bound its range, so
        /// any check on it is left to the server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetLevels([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Levels);

        /// <summary>
        /// Sets the value that GetLegendType reads back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetLegendType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.EColorLegendType LegendType);

        /// <summary>
        /// Also takes a ref In/Out double SAFEARRAY, the same marshalling as GetValues, so the
        /// array the caller passes may be replaced after the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetManualValues([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_R8)] ref System.Array Values);

        /// <summary>
        /// Sets the direction that GetDirection reads back, sent as an I4.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetDirection([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.EColorLegendDirection Direction);

        /// <summary>
        /// Takes the same ELongBoolean value that GetForcedPozNeg returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetForcedPozNeg([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] AxisVM.ELongBoolean ForcedPozNeg);
    }

    /// <summary>
    /// InterfaceIsIDispatch makes this a pure dispinterface: the server calls Error by DispId 201
    /// through IDispatch, not through a vtable slot. TypeLibType 4096 is FDispatchable alone.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("3276CBF5-C104-4A00-A8C7-6D792781E17C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface IAxisVMColorLegendEvents
    {
        /// <summary>
        /// Error passes an Index and an ErrorCode as I4 values. The matching managed delegate
        /// IAxisVMColorLegendEvents_ErrorEventHandler has the same two int parameters in the same
        /// order.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// Its signature matches IAxisVMColorLegendEvents.Error exactly, so any method that fits one
    /// fits the other.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMColorLegendEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute] int Index, [System.Runtime.InteropServices.InAttribute] int ErrorCode);

    /// <summary>
    /// Column rebar sets are addressed by an int Index. Add and BulkAdd create sets, IndexOf finds
    /// one by name, and the other methods read or change the set at a given Index. Rebar positions
    /// travel as SAFEARRAYs of the RColumnRebarPos record.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("68765AAD-A6FF-4B12-9C3C-B060EB069C64")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface IAxisVMColumnRebars
    {
        /// <summary>
        /// Name is declared ref but marked only In, so the marshaller sends it to the server and
        /// does not copy a changed string back. Rebars is passed by value as a VT_RECORD SAFEARRAY,
        /// so its elements must be RColumnRebarPos structs. The meaning of the int return is not
        /// stated by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int CrossSectionID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] System.Array Rebars);

        /// <summary>
        /// Removes the set at Index. Whether higher indices shift down afterwards is decided by the
        /// server, so callers that delete several sets should not rely on previously read indices
        /// staying valid.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Delete([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Takes a single Index like Delete but uses its own DispId 203, so it is a separate server
        /// operation from removing the set itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int DeleteRebarsFrom([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Rebars is out and comes back as a VT_RECORD SAFEARRAY, so its elements are
        /// RColumnRebarPos values. get_RebarCount at DispId 208 returns a count for the same Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetRebars([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] out System.Array Rebars);

        /// <summary>
        /// Takes the same record array as Add, passed by value, and applies it to the existing set
        /// at Index rather than creating a new set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetRebars([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] System.Array Rebars);

        /// <summary>
        /// get_CrossSectionID and set_CrossSectionID share DispId 207, which is how COM pairs the
        /// getter and setter of one indexed property. SpecialName marks them as accessors, yet
        /// callers invoke them as ordinary methods with an Index. The getter returns the ID
        /// directly rather than through an out parameter and status int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        int get_CrossSectionID([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Returns nothing, so this setter reports no status to the caller. Value is the new
        /// cross-section ID for the set at Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_CrossSectionID([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Value);

        /// <summary>
        /// Returns the count directly as an I4. Compared with the element count of the array from
        /// GetRebars, it lets a caller size or check that array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)]
        int get_RebarCount([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Returns an R8 double for the set at Index. The unit is not stated in this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        double get_RebarsArea([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Same arguments as Add, except Rebars is a ref SAFEARRAY marked In and Out, so the caller
        /// passes an array variable, which may be replaced on return. This fits clients that pass
        /// arrays only by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int Add_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string Name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int CrossSectionID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] ref System.Array Rebars);

        /// <summary>
        /// Differs from SetRebars only in passing Rebars as a ref In/Out SAFEARRAY under its own
        /// DispId 212.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int SetRebars_vb([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(AxisVM.RColumnRebarPos))] ref System.Array Rebars);

        /// <summary>
        /// Returns an int SAFEARRAY (VT_I4). Its values are indices, presumably into the
        /// RColumnRebarPos array that GetRebars returns for the same set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetCornerRebarIndices([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array CornerRebarIndices);

        /// <summary>
        /// Names, CrossSectionIds and RebarsArrays are three separate input SAFEARRAYs: strings,
        /// ints and VARIANTs. Because RebarsArrays holds VARIANTs, each element can itself carry an
        /// array. Indices is an out int array built by the server, so the caller does not allocate
        /// it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BulkAdd([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_BSTR)] System.Array Names, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array CrossSectionIds, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] System.Array RebarsArrays, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] out System.Array Indices);

        /// <summary>
        /// Takes the set indices as one int SAFEARRAY in place of repeated Delete calls. How the
        /// listed indices are ordered or renumbered during removal is up to the server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int BulkDelete([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_I4)] System.Array Indices);

        /// <summary>
        /// Looks a set up by its BSTR name and returns the int directly, with no separate status.
        /// How a name that is not found is reported is not shown here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int IndexOf([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);

        /// <summary>
        /// get_Cover and set_Cover share DispId 217, forming one indexed property for the set at
        /// Index. The getter returns an R8 double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)]
        double get_Cover([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index);

        /// <summary>
        /// Sets Cover for the set at Index. The new value is in the parameter named ResultValue,
        /// and the return is void, so no status comes back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void set_Cover([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.R8)] double ResultValue);
    }

    /// <summary>
    /// Dispinterface like IAxisVMColorLegendEvents, with its own GUID. Its single Error callback
    /// has the same DispId and signature, so one handler shape serves both sources.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("06FB28E6-7452-454A-924E-6E57A3DA20EA")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4096)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface IAxisVMColumnRebarsEvents
    {
        /// <summary>
        /// The server calls this by DispId 201, passing two I4 values, Index and ErrorCode.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.I4)] int ErrorCode);
    }

    /// <summary>
    /// Matches IAxisVMColumnRebarsEvents.Error, and is ComVisible(false) like the other delegates
    /// here.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void IAxisVMColumnRebarsEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute] int Index, [System.Runtime.InteropServices.InAttribute] int ErrorCode);
}
#pragma warning restore 1591
