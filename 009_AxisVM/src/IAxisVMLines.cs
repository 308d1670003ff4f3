/*
 * Declares the managed side of a COM dual interface that manages a collection of lines, so .NET
 * code can call the server through runtime-generated wrappers. Each int result comes back from the
 * server unchanged, and this declaration gives it no meaning. A get_ and set_ method that share
 * one DispId are the two halves of one indexed property. Arrays cross the boundary as SAFEARRAYs,
 * and each parameter's MarshalAs attribute fixes the element type the caller must supply.
 */
using System;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.InteropServices;
using Microsoft.Win32;

namespace AxisVM
{
    /// <summary>
    /// The Guid must equal the server's interface ID. Because the interface is dual and ComImport,
    /// the order in which members are declared fixes their vtable slots, so inserting, removing or
    /// reordering members sends calls to the wrong server method.
    /// </summary>
    [ComImport()]
    [Guid("D3C49562-15F1-45A3-BB5D-0109F494B323")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMLines
    {
        [DispId(203)]
        int Delete([In] int Index);

        [DispId(204)]
        int Clear();

        /// <summary>
        /// get_Selected and set_Selected share DispId 205, so late-bound clients see a single
        /// indexed Selected property; C# cannot declare named indexed properties, so the two
        /// accessors are written as separate methods.
        /// </summary>
        [DispId(205)]
        ELongBoolean get_Selected([In] int Index);

        [DispId(205)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);

        [DispId(207)]
        int DeleteSelected();

        [DispId(208)]
        int SelectAll([In] ELongBoolean Select);

        /// <summary>
        /// GeomData is passed by reference in both directions: the struct is copied to the server
        /// and back, so any change the server makes to it is visible to the caller afterwards.
        /// </summary>
        [DispId(209)]
        int Add([In] int StartNode, [In] int EndNode, [In] ELineGeomType GeomType, [In, Out] ref RLineGeomData GeomData);

        [DispId(210)]
        int AddWithXYZ([In, Out] ref RPoint3d StartNode, [In, Out] ref RPoint3d EndNode, [In] ELineGeomType GeomType, [In, Out] ref RLineGeomData GeomData);

        [DispId(211)]
        int AddWithXYZDOF([In, Out] ref RPoint3d StartNode, [In, Out] ref RPoint3d EndNode, [In] int StartDof, [In] int EndDof, [In] ELineGeomType GeomType, [In, Out] ref RLineGeomData GeomData);

        [DispId(212)]
        int DefineSelectedLinesAsRigidBody();

        [DispId(213)]
        int IndexOf([In] int StartNode, [In] int EndNode);

        [DispId(215)]
        int IndexOf2([In] int StartNode, [In] int EndNode, [In] int FirstLine);

        [DispId(216)]
        int get_MidPointId([In] int Index);

        [DispId(218)]
        int get_SectionCount([In] int Index, [In] EAnalysisType AnalysisType);

        [DispId(219)]
        int get_MidPointDOF([In] int Index);

        [DispId(219)]
        void set_MidPointDOF([In] int Index, [In] int Value);

        [DispId(220)]
        int GetMidPoint([In] int Index, [In, Out] ref RPoint3d Value);

        /// <summary>
        /// LineIds is marshaled in only, as a SAFEARRAY of 32-bit integers, so pass an int[];
        /// CrossLines_vb below takes the same array by reference instead.
        /// </summary>
        [DispId(221)]
        int CrossLines([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds);

        [DispId(222)]
        int ChangeLocalDirection([In] int Index);

        [DispId(224)]
        int get_LineByMidPoint([In] int MidPointIndex);

        /// <summary>
        /// ItemIds is created by the server and returned as a SAFEARRAY of 32-bit integers, which
        /// reaches the caller as an int[] inside the Array.
        /// </summary>
        [DispId(225)]
        int GetSelectedItemIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array ItemIds);

        [DispId(226)]
        int SelectAllColumns([In] ELongBoolean Select);

        [DispId(227)]
        int SelectAllBeams([In] ELongBoolean Select);

        [DispId(228)]
        int SelectAllOthers([In] ELongBoolean Select);

        [DispId(229)]
        int SelectAllColumnsAtStorey([In] ELongBoolean Select, [In] int StoreyId);

        [DispId(230)]
        int SelectAllBeamsAtStorey([In] ELongBoolean Select, [In] int StoreyId);

        [DispId(231)]
        int SelectAllOthersAtStorey([In] ELongBoolean Select, [In] int StoreyId);

        [DispId(232)]
        int GetSelectedColumnIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LineIds);

        [DispId(233)]
        int GetSelectedBeamIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LineIds);

        [DispId(234)]
        int GetSelectedOtherIds([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LineIds);

        [DispId(235)]
        int RenameSelectedTrusses([In] int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);

        [DispId(236)]
        int DeleteNameOfAllTrusses();

        /// <summary>
        /// Unlike CrossLines, the array goes both in and out by reference, so the server may
        /// replace the caller's Array with a different one on return.
        /// </summary>
        [DispId(237)]
        int CrossLines_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds);

        [DispId(238)]
        int get_UID([In] int Index);

        [DispId(239)]
        int get_IndexOfUID([In] int UID);

        [DispId(240)]
        double get_StiffnessReduction_A([In] int Index);

        [DispId(240)]
        void set_StiffnessReduction_A([In] int Index, [In] double Value);

        [DispId(241)]
        double get_StiffnessReduction_I([In] int Index);

        [DispId(241)]
        void set_StiffnessReduction_I([In] int Index, [In] double Value);

        [DispId(244)]
        ELongBoolean get_LocalX_is_ij([In] int Index);

        /// <summary>
        /// The name comes back as a BSTR, which the marshaler turns into a managed string and then
        /// frees.
        /// </summary>
        [DispId(245)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);

        [DispId(246)]
        int IndexOfFiniteElementNumber([In] ELineType LineType, [In] int FiniteElementNumber);

        [DispId(247)]
        int GetFiniteElementCount([In] ELineType LineType);

        /// <summary>
        /// LineIds is an in/out SAFEARRAY of 32-bit integers passed next to the two angle
        /// tolerances; ContinousLineIDs is an out array that the server fills.
        /// </summary>
        [DispId(248)]
        int GetContinuousLineIDs([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LineIds, [In] double MaxAngleDifferenceX, [In] double MaxAngleDifferenceZ, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array ContinousLineIDs);

        /// <summary>
        /// LineData comes back as a SAFEARRAY of records laid out as RLineData, so that struct must
        /// match the server's record definition field for field.
        /// </summary>
        [DispId(249)]
        int BulkGetLineData([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineData)), Out] out Array LineData);

        [DispId(250)]
        int BulkSetLineData([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineData))] Array LineData);

        /// <summary>
        /// The RLineData records go in, and the server returns the new line IDs in a separate
        /// SAFEARRAY of 32-bit integers.
        /// </summary>
        [DispId(251)]
        int BulkAdd([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineData))] Array LineData, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array LineIds);

        [DispId(252)]
        int BulkGetAttr([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr)), Out] out Array LineAttr);

        [DispId(253)]
        int BulkSetAttr([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr))] Array LineAttr);

        [DispId(254)]
        int BulkGetMemberIds([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array MemberIds);

        [DispId(255)]
        int GetSurfaces([In] int LineId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array SurfaceIDs);

        [DispId(256)]
        double get_StiffnessReduction([In] int LineId, [In] ELineStiffnessReduction Component);

        [DispId(256)]
        void set_StiffnessReduction([In] int LineId, [In] ELineStiffnessReduction Component, [In] double Value);

        /// <summary>
        /// The _V161 and _V27 pairs repeat BulkGetAttr and BulkSetAttr with their own record types,
        /// and each array must hold the exact record struct that its method declares.
        /// </summary>
        [DispId(257)]
        int BulkGetAttr_V161([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V161)), Out] out Array LineAttr);

        [DispId(258)]
        int BulkSetAttr_V161([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V161))] Array LineAttr);

        [DispId(259)]
        int PointOnLine([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In, Out] ref RPoint3d Coord, [In] double Eps);

        [DispId(260)]
        int BulkGetUIDs([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4), Out] out Array UIDs);

        [DispId(261)]
        int BulkGetAttr_V27([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V27)), Out] out Array LineAttr);

        [DispId(262)]
        int BulkSetAttr_V27([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] Array LineIds, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(RLineAttr_V27))] Array LineAttr);

        [DispId(263)]
        int get_ShearFieldIndex([In] int Index);

        [DispId(263)]
        void set_ShearFieldIndex([In] int Index, [In] int Value);
        /// <summary>
        /// Count and the indexer come after every method, and since vtable slots follow declaration
        /// order they must stay at the end.
        /// </summary>
        [DispId(264)]
        int Count { get; }
        /// <summary>
        /// DispId 0 makes the indexer the default member for late-bound clients, and the AxisVMLine
        /// it returns is marshaled as a COM interface pointer.
        /// </summary>
        [DispId(0)]
        AxisVMLine this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
    }
}
