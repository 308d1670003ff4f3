#pragma warning disable 1591

namespace AxisVM
{
    /// <summary>
    /// Because of ComImport and the Guid, `new AxisVMLinesClass()` asks COM to create the object
    /// registered under that CLSID, and construction fails when no such class is registered.
    /// FCanCreate marks it creatable. ClassInterfaceType.None stops the runtime from building a
    /// class interface, so callers reach members through IAxisVMLines or AxisVMLines.
    /// ComSourceInterfaces names IAxisVMLinesEvents as the event source.
    /// </summary>
    [global::System.Runtime.InteropServices.ComSourceInterfaces(typeof(IAxisVMLinesEvents))]
    [global::System.Runtime.InteropServices.ClassInterface(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibType(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.Guid("16DBCF63-2CDD-4CEA-A399-D73ED0972E72")]
    [global::System.Runtime.InteropServices.ComImport()]
    public class AxisVMLinesClass : IAxisVMLines, AxisVMLines, IAxisVMLinesEvents_Event
    {
        /// <summary>
        /// Index goes to the server by value and is not range-checked on the .NET side. The int
        /// result is whatever the COM method returns, and this wrapper does not interpret it. The
        /// same holds for every int-returning method below.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(203)]
        public virtual extern int Delete([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// Takes no arguments, so what it clears is decided entirely by the server's current
        /// contents.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(204)]
        public virtual extern int Clear();

        /// <summary>
        /// Shares DispId 205 with set_Selected, and SpecialName marks both as accessors, so
        /// late-bound callers see one indexed property Selected. The value is the ELongBoolean
        /// enum, not System.Boolean, so compare against its members rather than casting.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(205)]
        public virtual extern global::AxisVM.ELongBoolean get_Selected([global::System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Setter half of the Selected property. Index and Value are both passed by value, and
        /// nothing is returned to confirm the write.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(205)]
        public virtual extern void set_Selected([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Value);

        /// <summary>
        /// Takes no line ids, so which lines it removes is decided on the server side from its own
        /// state at call time.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(207)]
        public virtual extern int DeleteSelected();

        /// <summary>
        /// One ELongBoolean flag drives the whole operation. The column, beam and other variants
        /// below, and their AtStorey forms, take this same first argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(208)]
        public virtual extern int SelectAll([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select);

        /// <summary>
        /// StartNode and EndNode are plain ints, while GeomData is a ref In/Out struct. It is
        /// copied to the server and copied back, so after the call the caller's variable may hold
        /// values the server wrote. Because of the ref, it must be an assignable variable, not a
        /// property or readonly field.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(209)]
        public virtual extern int Add([global::System.Runtime.InteropServices.In] int StartNode, [global::System.Runtime.InteropServices.In] int EndNode, [global::System.Runtime.InteropServices.In] global::AxisVM.ELineGeomType GeomType, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RLineGeomData GeomData);

        /// <summary>
        /// Gives the endpoints as RPoint3d coordinates instead of node ints. All three structs are
        /// ref In/Out, so StartNode, EndNode and GeomData can each come back changed by the server.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(210)]
        public virtual extern int AddWithXYZ([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d StartNode, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d EndNode, [global::System.Runtime.InteropServices.In] global::AxisVM.ELineGeomType GeomType, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RLineGeomData GeomData);

        /// <summary>
        /// Same marshaling as AddWithXYZ, plus StartDof and EndDof. These two are sent by value and
        /// are never copied back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(211)]
        public virtual extern int AddWithXYZDOF([global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d StartNode, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d EndNode, [global::System.Runtime.InteropServices.In] int StartDof, [global::System.Runtime.InteropServices.In] int EndDof, [global::System.Runtime.InteropServices.In] global::AxisVM.ELineGeomType GeomType, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RLineGeomData GeomData);

        /// <summary>
        /// Has no parameters, so the set of lines it acts on is whatever the server currently holds
        /// under its own selection state.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(212)]
        public virtual extern int DefineSelectedLinesAsRigidBody();

        /// <summary>
        /// Looks a line up by its two node ints and returns a single int. A caller that needs more
        /// than one match has IndexOf2, which takes an extra line argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(213)]
        public virtual extern int IndexOf([global::System.Runtime.InteropServices.In] int StartNode, [global::System.Runtime.InteropServices.In] int EndNode);

        /// <summary>
        /// Same node pair as IndexOf, plus FirstLine passed by value. This extra int is the only
        /// signature difference between the two lookups.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(215)]
        public virtual extern int IndexOf2([global::System.Runtime.InteropServices.In] int StartNode, [global::System.Runtime.InteropServices.In] int EndNode, [global::System.Runtime.InteropServices.In] int FirstLine);

        /// <summary>
        /// Read-only indexed property: no setter shares DispId 216. Its result can be fed to
        /// get_LineByMidPoint, which takes a midpoint int and returns an int.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(216)]
        public virtual extern int get_MidPointId([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// Read-only indexed property with two keys: the line Index and an EAnalysisType. The count
        /// can therefore differ for the same line under different analysis types.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(218)]
        public virtual extern int get_SectionCount([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] global::AxisVM.EAnalysisType AnalysisType);

        /// <summary>
        /// Getter of the MidPointDOF property. It shares DispId 219 with set_MidPointDOF, so both
        /// resolve to one name for late-bound callers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(219)]
        public virtual extern int get_MidPointDOF([global::System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Writes MidPointDOF for the line at Index. Value is an int sent by value, and no status
        /// comes back from this setter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(219)]
        public virtual extern void set_MidPointDOF([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int Value);

        /// <summary>
        /// Value is ref In/Out, so the caller's RPoint3d is both sent and overwritten with what the
        /// server returns. Pass a variable whose starting content you do not need afterwards.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(220)]
        public virtual extern int GetMidPoint([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d Value);

        /// <summary>
        /// LineIds is marshaled as a SafeArray of VT_I4, so it should be an int array. It is In
        /// only, so anything the server does to the array is not copied back. CrossLines_vb differs
        /// in exactly this point.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(221)]
        public virtual extern int CrossLines([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds);

        /// <summary>
        /// Acts on one line by Index. The same index can be read back through get_LocalX_is_ij,
        /// which also takes an Index.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(222)]
        public virtual extern int ChangeLocalDirection([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// Read-only indexed property that maps a midpoint int to an int. It is the reverse
        /// direction of get_MidPointId by signature.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(224)]
        public virtual extern int get_LineByMidPoint([global::System.Runtime.InteropServices.In] int MidPointIndex);

        /// <summary>
        /// ItemIds is `out`, so whatever the caller passed in is ignored and the server supplies a
        /// new SafeArray of ints. Read it through System.Array members such as GetLength and
        /// GetValue, or cast it when it is a zero-based int array. Its element type matches the
        /// LineIds parameters of the Bulk methods.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(225)]
        public virtual extern int GetSelectedItemIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array ItemIds);

        /// <summary>
        /// Same single-flag shape as SelectAll, narrowed by the method itself rather than by an
        /// argument.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(226)]
        public virtual extern int SelectAllColumns([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select);

        /// <summary>
        /// Same single-flag shape as SelectAllColumns, with the narrowing fixed by the method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(227)]
        public virtual extern int SelectAllBeams([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select);

        /// <summary>
        /// Completes the column, beam and other trio. Each of the three takes only the ELongBoolean
        /// flag.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(228)]
        public virtual extern int SelectAllOthers([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select);

        /// <summary>
        /// Adds StoreyId, an int passed by value after the flag. Argument order matters: the flag
        /// comes first, unlike in most index-taking members here.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(229)]
        public virtual extern int SelectAllColumnsAtStorey([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In] int StoreyId);

        /// <summary>
        /// Same argument order as SelectAllColumnsAtStorey: the flag first, then StoreyId.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(230)]
        public virtual extern int SelectAllBeamsAtStorey([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In] int StoreyId);

        /// <summary>
        /// Storey-limited form of SelectAllOthers, with the same flag-then-StoreyId order.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(231)]
        public virtual extern int SelectAllOthersAtStorey([global::System.Runtime.InteropServices.In] global::AxisVM.ELongBoolean Select, [global::System.Runtime.InteropServices.In] int StoreyId);

        /// <summary>
        /// Out SafeArray of ints like GetSelectedItemIds. The caller's previous array is not read
        /// and is replaced by the server's result.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(232)]
        public virtual extern int GetSelectedColumnIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIds);

        /// <summary>
        /// Same out-array contract as GetSelectedColumnIds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(233)]
        public virtual extern int GetSelectedBeamIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIds);

        /// <summary>
        /// Same out-array contract as the column and beam variants, for the remaining group.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(234)]
        public virtual extern int GetSelectedOtherIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIds);

        /// <summary>
        /// FormatStr is marshaled as a BSTR, and a null string goes across as a null BSTR. NewBase
        /// is an int sent by value. Like the other "Selected" methods, it takes no line ids.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(235)]
        public virtual extern int RenameSelectedTrusses([global::System.Runtime.InteropServices.In] int NewBase, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatStr);

        /// <summary>
        /// Takes no arguments and returns an int status from the server. The names it affects can
        /// be read per line through get_Name.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(236)]
        public virtual extern int DeleteNameOfAllTrusses();

        /// <summary>
        /// Same VT_I4 SafeArray as CrossLines, but passed ref In/Out. The server may replace or
        /// resize the array, and the caller's variable then refers to the returned SafeArray.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(237)]
        public virtual extern int CrossLines_vb([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::System.Array LineIds);

        /// <summary>
        /// Read-only indexed property mapping a line Index to its UID int. get_IndexOfUID takes the
        /// UID and returns an index, and BulkGetUIDs returns many UIDs in one call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(238)]
        public virtual extern int get_UID([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// Reverse of get_UID: takes a UID and returns an int index, read-only with DispId 239.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(239)]
        public virtual extern int get_IndexOfUID([global::System.Runtime.InteropServices.In] int UID);

        /// <summary>
        /// Getter of StiffnessReduction_A, a double keyed by line Index and paired with its setter
        /// through DispId 240. get_StiffnessReduction below reaches a value through a component
        /// enum instead.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(240)]
        public virtual extern double get_StiffnessReduction_A([global::System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Writes the A value as a double. No range is checked here, so any limits are enforced
        /// only by the server.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(240)]
        public virtual extern void set_StiffnessReduction_A([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] double Value);

        /// <summary>
        /// Getter half of StiffnessReduction_I (DispId 241), the same indexed double shape as the A
        /// pair.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(241)]
        public virtual extern double get_StiffnessReduction_I([global::System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Setter half of StiffnessReduction_I. The double is passed by value, and nothing is
        /// returned.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(241)]
        public virtual extern void set_StiffnessReduction_I([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] double Value);

        /// <summary>
        /// Read-only: no setter uses DispId 244. The result is ELongBoolean rather than bool.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(244)]
        public virtual extern global::AxisVM.ELongBoolean get_LocalX_is_ij([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// The return value is marshaled from a BSTR into a .NET string. Read-only, since no setter
        /// carries DispId 245.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(245)]
        [return: global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string get_Name([global::System.Runtime.InteropServices.In] int Index);

        /// <summary>
        /// Takes an ELineType together with a finite element number, so the same number can give
        /// different results under different line types.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(246)]
        public virtual extern int IndexOfFiniteElementNumber([global::System.Runtime.InteropServices.In] global::AxisVM.ELineType LineType, [global::System.Runtime.InteropServices.In] int FiniteElementNumber);

        /// <summary>
        /// Counts per ELineType. Together with IndexOfFiniteElementNumber, it lets a caller iterate
        /// the element numbers of one line type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(247)]
        public virtual extern int GetFiniteElementCount([global::System.Runtime.InteropServices.In] global::AxisVM.ELineType LineType);

        /// <summary>
        /// LineIds is ref In/Out, so the server can change the caller's array. The two doubles are
        /// by-value angle limits for X and Z. ContinousLineIDs is a fresh out SafeArray of ints,
        /// and any value passed in for it is ignored.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(248)]
        public virtual extern int GetContinuousLineIDs([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::System.Array LineIds, [global::System.Runtime.InteropServices.In] double MaxAngleDifferenceX, [global::System.Runtime.InteropServices.In] double MaxAngleDifferenceZ, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array ContinousLineIDs);

        /// <summary>
        /// LineIds goes in as an int SafeArray. LineData comes back as a SafeArray of RLineData
        /// records; VT_RECORD with SafeArrayUserDefinedSubType tells the marshaler which struct
        /// layout to use.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(249)]
        public virtual extern int BulkGetLineData([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineData))] out global::System.Array LineData);

        /// <summary>
        /// Both arrays are In only, so LineData must be an RLineData array, and neither array is
        /// copied back. A read-modify-write pattern is BulkGetLineData, then edit the structs, then
        /// this call with the same LineIds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(250)]
        public virtual extern int BulkSetLineData([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineData))] [global::System.Runtime.InteropServices.In] global::System.Array LineData);

        /// <summary>
        /// Sends RLineData records and gets the new ids back in an out int SafeArray. That result
        /// has the same shape the other Bulk methods accept as LineIds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(251)]
        public virtual extern int BulkAdd([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineData))] [global::System.Runtime.InteropServices.In] global::System.Array LineData, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array LineIds);

        /// <summary>
        /// Same in/out shape as BulkGetLineData, but the records are RLineAttr.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(252)]
        public virtual extern int BulkGetAttr([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr))] out global::System.Array LineAttr);

        /// <summary>
        /// Write side of BulkGetAttr. Both arrays are In, and LineAttr must hold RLineAttr structs,
        /// not the _V161 or _V27 record types.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(253)]
        public virtual extern int BulkSetAttr([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr))] [global::System.Runtime.InteropServices.In] global::System.Array LineAttr);

        /// <summary>
        /// Takes line ids in and returns a separate out int SafeArray named MemberIds.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(254)]
        public virtual extern int BulkGetMemberIds([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array MemberIds);

        /// <summary>
        /// Works on one LineId passed by value. SurfaceIDs comes back as a new int SafeArray.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(255)]
        public virtual extern int GetSurfaces([global::System.Runtime.InteropServices.In] int LineId, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array SurfaceIDs);

        /// <summary>
        /// Indexed by LineId and an ELineStiffnessReduction component, so one property covers every
        /// component the enum lists. Shares DispId 256 with its setter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(256)]
        public virtual extern double get_StiffnessReduction([global::System.Runtime.InteropServices.In] int LineId, [global::System.Runtime.InteropServices.In] global::AxisVM.ELineStiffnessReduction Component);
        /// <summary>
        /// Value comes last, after LineId and Component. Both keys must match those used with the
        /// getter to read back the same slot.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(256)]
        public virtual extern void set_StiffnessReduction([global::System.Runtime.InteropServices.In] int LineId, [global::System.Runtime.InteropServices.In] global::AxisVM.ELineStiffnessReduction Component, [global::System.Runtime.InteropServices.In] double Value);

        /// <summary>
        /// Same contract as BulkGetAttr, but the records are marshaled as RLineAttr_V161. Arrays of
        /// the plain RLineAttr type do not match this signature.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(257)]
        public virtual extern int BulkGetAttr_V161([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr_V161))] out global::System.Array LineAttr);

        /// <summary>
        /// Write side of BulkGetAttr_V161. LineAttr must hold RLineAttr_V161 structs, and nothing
        /// is copied back.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(258)]
        public virtual extern int BulkSetAttr_V161([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr_V161))] [global::System.Runtime.InteropServices.In] global::System.Array LineAttr);
        /// <summary>
        /// LineIds is an In int SafeArray, and Eps is a by-value double. Coord is ref In/Out, so
        /// the point the caller sends can be overwritten with the server's value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(259)]
        public virtual extern int PointOnLine([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.In, global::System.Runtime.InteropServices.Out] ref global::AxisVM.RPoint3d Coord, [global::System.Runtime.InteropServices.In] double Eps);

        /// <summary>
        /// Bulk form of get_UID. It takes an int SafeArray of line ids and returns a new int
        /// SafeArray in UIDs.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(260)]
        public virtual extern int BulkGetUIDs([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] out global::System.Array UIDs);

        /// <summary>
        /// Same shape as BulkGetAttr, with records of type RLineAttr_V27.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(261)]
        public virtual extern int BulkGetAttr_V27([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr_V27))] out global::System.Array LineAttr);

        /// <summary>
        /// Write side of BulkGetAttr_V27. The array must hold RLineAttr_V27 structs.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispId(262)]
        public virtual extern int BulkSetAttr_V27([global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_I4)] [global::System.Runtime.InteropServices.In] global::System.Array LineIds, [global::System.Runtime.InteropServices.MarshalAs(global::System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType = global::System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(global::AxisVM.RLineAttr_V27))] [global::System.Runtime.InteropServices.In] global::System.Array LineAttr);

        /// <summary>
        /// Getter of the ShearFieldIndex property, an int keyed by line Index, sharing DispId 263
        /// with the setter.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(263)]
        public virtual extern int get_ShearFieldIndex([global::System.Runtime.InteropServices.In] int Index);
        /// <summary>
        /// Setter of ShearFieldIndex. Index and Value are ints passed by value, and nothing is
        /// returned.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialName]
        [global::System.Runtime.InteropServices.DispId(263)]
        public virtual extern void set_ShearFieldIndex([global::System.Runtime.InteropServices.In] int Index, [global::System.Runtime.InteropServices.In] int Value);
        /// <summary>
        /// Read-only extern property whose getter is an InternalCall stub under DispId 264. Each
        /// read asks the server, so the value reflects additions and deletions made through this
        /// object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(264)]
        public virtual extern int Count { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// DispId 0 is the COM default member, so late-bound clients can index the collection
        /// without naming a member. The getter returns an AxisVMLine marshaled as a COM interface,
        /// and the Index is not range-checked in .NET.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        public virtual extern AxisVMLine this[[System.Runtime.InteropServices.In] int Index] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }
    }
}
#pragma warning restore 1591
