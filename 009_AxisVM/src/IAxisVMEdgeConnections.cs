namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dual interface; the _V172 members take a different record type from the plain ones.
    /// </summary>
    [ComImport, Guid("27315805-0BF0-432B-8410-4B6E1AEED860"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMEdgeConnections
    {
        /// <summary>
        /// The record is passed by reference in both directions.
        /// </summary>
        [DispId(201)]
        int Add([In, Out] ref REdgeConnectionRec EdgeConnectionRec);
        [DispId(203)]
        int GetRec([In] int Index, [In, Out] ref REdgeConnectionRec EdgeConnectionRec);
        [DispId(204)]
        int SetRec([In] int Index, [In, Out] ref REdgeConnectionRec EdgeConnectionRec);
        [DispId(205)]
        int Delete([In] int Index);
        [DispId(206)]
        int Clear();
        [DispId(207)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);
        [DispId(209)]
        int DeleteSelected();
        [DispId(210)]
        int SelectAll([In] ELongBoolean Select);
        /// <summary>
        /// Returns a SAFEARRAY of 32-bit integers.
        /// </summary>
        [DispId(211)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// Same as Add but uses the REdgeConnectionRec_V172 layout.
        /// </summary>
        [DispId(212)]
        int Add_V172([In, Out] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        [DispId(213)]
        int GetRec_V172([In] int Index, [In, Out] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        [DispId(214)]
        int SetRec_V172([In] int Index, [In, Out] ref REdgeConnectionRec_V172 EdgeConnectionRec);
        [DispId(215)]
        int Count { get; }
    }
}
