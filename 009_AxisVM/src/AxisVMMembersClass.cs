/*
 * Exposes a COM coclass whose methods and properties are all extern and marked InternalCall, so
 * the runtime's COM interop layer forwards every call to the native object and none has a managed
 * body. Each member carries a DispId, and each get_/set_ pair shares one DispId so COM sees them
 * as a single indexed property. Integer id lists cross the boundary as SAFEARRAYs of VT_I4, while
 * bulk attribute calls use SAFEARRAYs of VT_RECORD whose element struct is named by
 * SafeArrayUserDefinedSubType. Out arrays are allocated by the native side and handed back, and
 * ref arrays are marshaled in both directions. The class also implements the event interface
 * listed in ComSourceInterfaces.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM {

// The coclass
[ComImport()]
[Guid("E555FDF6-46C4-472C-94AB-A9F3FE33B1B0")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ComSourceInterfaces("AxisVM.IAxisVMMembersEvents\0\0")]
public class AxisVMMembersClass : IAxisVMMembers, AxisVMMembers, IAxisVMMembersEvents_Event {

  // Methods

  [DispId(203)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int Delete([In]int Index);

  /// <summary>
  /// Takes no arguments; like the other int-returning members, its result comes straight from the
  /// native call and is not checked on the managed side.
  /// </summary>
  [DispId(204)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int Clear();

  /// <summary>
  /// Getter half of an indexed property: it shares DispId 205 with set_Selected, so COM treats the
  /// pair as one property keyed by Index. The flag is typed as ELongBoolean rather than bool on
  /// both halves.
  /// </summary>
  [DispId(205)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern ELongBoolean get_Selected([In]int Index);
  /// <summary>
  /// Setter for the same property. Index comes first and the new value last, the argument order COM
  /// uses for a property put that takes parameters.
  /// </summary>
  [DispId(205)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern void set_Selected([In]int Index, [In]ELongBoolean Value);

  [DispId(207)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteSelected();

  /// <summary>
  /// The ELongBoolean argument is passed through unchanged, so this single call serves both to
  /// select and to deselect.
  /// </summary>
  [DispId(208)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAll([In]ELongBoolean Select);

  /// <summary>
  /// LineIds is marshaled in only, as a SAFEARRAY of VT_I4, so its elements are expected to be
  /// Int32. Add_vb takes the same data by reference instead.
  /// </summary>
  [DispId(209)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int Add([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

  /// <summary>
  /// Takes the same VT_I4 array shape as Add, so an array built for Add can be passed here
  /// unchanged.
  /// </summary>
  [DispId(210)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int IndexOf([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

  [DispId(211)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int ChangeLocalDirection([In]int Index);

  /// <summary>
  /// ItemIds is an out SAFEARRAY: the native side creates it, and the caller's variable is
  /// overwritten on return.
  /// </summary>
  [DispId(212)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array ItemIds);

  [DispId(213)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteMesh([In]int Index);

  [DispId(214)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteMeshFromSelectedItems();

  [DispId(215)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllColumns([In]ELongBoolean Select);

  [DispId(216)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllBeams([In]ELongBoolean Select);

  [DispId(217)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllOthers([In]ELongBoolean Select);

  /// <summary>
  /// Same shape as SelectAllColumns, with StoreyId added as the last argument, a pattern the two
  /// calls after it repeat.
  /// </summary>
  [DispId(218)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllColumnsAtStorey([In]ELongBoolean Select, [In]int StoreyId);

  [DispId(219)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllBeamsAtStorey([In]ELongBoolean Select, [In]int StoreyId);

  [DispId(220)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectAllOthersAtStorey([In]ELongBoolean Select, [In]int StoreyId);

  [DispId(221)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GetSelectedColumnIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array MemberIds);

  [DispId(222)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GetSelectedBeamIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array MemberIds);

  [DispId(223)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GetSelectedOtherIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array MemberIds);

  /// <summary>
  /// FormatStr is marshaled as a BSTR; NewBase is a plain int that goes ahead of it.
  /// </summary>
  [DispId(224)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int RenameSelectedBeams([In]int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);

  [DispId(225)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int RenameSelectedRibs([In]int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);

  /// <summary>
  /// MeshParameters is passed by reference with In and Out, so the struct is copied to the native
  /// side and copied back after the call.
  /// </summary>
  [DispId(227)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GenerateMeshWithParamsOnSelectedItems([In, Out]ref RMemberMeshParameters MeshParameters);

  [DispId(228)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteNameOfAllBeams();

  [DispId(229)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteNameOfAllRibs();

  /// <summary>
  /// Read-only indexed property with no matching setter; get_IndexOfUID takes a UID as its
  /// argument.
  /// </summary>
  [DispId(230)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int get_UID([In]int Index);

  /// <summary>
  /// Unlike Add, the array is passed by ref with In and Out, so the native side may replace or
  /// rewrite it and the caller's reference can change after the call.
  /// </summary>
  [DispId(231)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int Add_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]ref System.Array LineIds);

  [DispId(232)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int IndexOf_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]ref System.Array LineIds);

  [DispId(233)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int get_IndexOfUID([In]int UID);

  [DispId(234)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int RenameSelectedTrusses([In]int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);

  [DispId(235)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int DeleteNameOfAllTrussses();

  /// <summary>
  /// Pairs with set_StiffnessReduction_A under DispId 236, and the _I pair uses 237 the same way;
  /// both read or write one double per Index.
  /// </summary>
  [DispId(236)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern double get_StiffnessReduction_A([In]int Index);
  [DispId(236)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern void set_StiffnessReduction_A([In]int Index, [In]double Value);

  [DispId(237)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern double get_StiffnessReduction_I([In]int Index);
  [DispId(237)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern void set_StiffnessReduction_I([In]int Index, [In]double Value);

  [DispId(240)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern ELongBoolean get_LocalX_is_ij([In]int Index);

  /// <summary>
  /// The return value is marshaled from a BSTR into a managed string.
  /// </summary>
  [DispId(241)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  [return:MarshalAs(UnmanagedType.BStr)]
  public virtual extern string get_Name([In]int Index);

  /// <summary>
  /// MemberIds is passed by ref in both directions, the two doubles are passed by value, and
  /// ContinousMemberIds is a separate out array filled by the native side.
  /// </summary>
  [DispId(242)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int GetContinuousMemberIDs([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]ref System.Array MemberIds, [In]double MaxAngleDifferenceX, [In]double MaxAngleDifferenceZ, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array ContinousMemberIds);

  [DispId(243)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int AssembleSelectedMembers();

  /// <summary>
  /// MemberAttrs comes back as a SAFEARRAY of RLineAttr records. BulkSetMembers takes the same
  /// record type as input, so arrays read here can be edited and passed back.
  /// </summary>
  [DispId(244)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetMembers([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr))]out System.Array MemberAttrs);

  [DispId(245)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkSetMembers([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr))]System.Array MemberAttrs);

  /// <summary>
  /// Generalises the _A and _I accessors: the ELineStiffnessReduction argument picks the component,
  /// and the getter and setter share DispId 246.
  /// </summary>
  [DispId(246)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern double get_StiffnessReduction([In]int Index, [In]ELineStiffnessReduction Component);
  [DispId(246)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern void set_StiffnessReduction([In]int Index, [In]ELineStiffnessReduction Component, [In]double Value);

  /// <summary>
  /// Same call shape as BulkGetMembers, but the record type is RLineAttr_V161. Arrays from this
  /// getter match BulkSetMembers_V161, not BulkSetMembers.
  /// </summary>
  [DispId(247)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetMembers_V161([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V161))]out System.Array MemberAttrs);

  [DispId(248)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkSetMembers_V161([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V161))]System.Array MemberAttrs);

  [DispId(249)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int ClearEccentricities([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds);

  /// <summary>
  /// Two flags travel together: Select sets the state applied to MemberIds, and ClearSelFirst is
  /// passed alongside it as a separate ELongBoolean.
  /// </summary>
  [DispId(250)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int SelectArray([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [In]ELongBoolean Select, [In]ELongBoolean ClearSelFirst);

  [DispId(251)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int AssembleMembers([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds);

  /// <summary>
  /// Returns two out arrays, LineCounts and LineIds, both VT_I4; MemberIds is input only.
  /// </summary>
  [DispId(252)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array LineCounts, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array LineIds);

  [DispId(253)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetUIDs([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array UIDs);

  /// <summary>
  /// Another record variant, RLineAttr_V27, paired with BulkSetMembers_V27 below; each getter and
  /// setter pair must use the same record type.
  /// </summary>
  [DispId(254)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetMembers_V27([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V27))]out System.Array MemberAttrs);

  [DispId(255)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkSetMembers_V27([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RLineAttr_V27))]System.Array MemberAttrs);

  [DispId(256)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkDeleteColumnReinforcementParameters([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds);

  /// <summary>
  /// RCParams is an out SAFEARRAY of RColumnReinforcementParameters_V27 records, the same type
  /// BulkSetColumnReinforcementParameters accepts.
  /// </summary>
  [DispId(257)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkGetColumnReinforcementParameters([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RColumnReinforcementParameters_V27))]out System.Array RCParams);

  [DispId(258)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkSetColumnReinforcementParameters([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RColumnReinforcementParameters_V27))]System.Array RCParams);

  /// <summary>
  /// RCParamsExist is an out VT_I4 array rather than a boolean array.
  /// </summary>
  [DispId(259)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int BulkColumnReinforcementParametersExists([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]System.Array MemberIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array RCParamsExist);

  /// <summary>
  /// Takes no input; the only data returned besides the int result is the MemberIndices out array.
  /// </summary>
  [DispId(260)]
  [MethodImpl(MethodImplOptions.InternalCall)]
  public virtual extern int MemberIDsWithColumnReinforcementParameters([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)]out System.Array MemberIndices);
        /// <summary>
        /// Read-only property with only a get accessor, also an InternalCall into the native
        /// object.
        /// </summary>
        [DispId(261)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Indexer with DispId 0, the COM default member; the returned object is marshaled as a COM
        /// interface pointer to AxisVMMember.
        /// </summary>
        [DispId(0)]
        public virtual extern AxisVMMember this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.Interface)] get; }
}
}
