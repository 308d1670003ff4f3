namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dual interface; DispIds 201 and 205 are not used here.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("2F8E9D1B-899E-40EB-80DA-FB5A6321D3E3")]
    public interface IAxisVMDynamicLoadFunctions
    {
        [DispId(202)]
        int Clear();
        /// <summary>
        /// The points go across as a SAFEARRAY of RPoint2d records, so the array must hold RPoint2d
        /// elements.
        /// </summary>
        [DispId(203)]
        int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof (RPoint2d))] Array FunctionPoints);
        [DispId(204)]
        int Delete([In] int Index);
        [DispId(206)]
        int get_PointCount([In] int Index);
        [DispId(207)]
        int DeletePoint([In] int Index, [In] int PointIndex);
        /// <summary>
        /// Removes the points from StartPointIndex to EndPointIndex of one function.
        /// </summary>
        [DispId(208)]
        int DeletePoints([In] int Index, [In] int StartPointIndex, [In] int EndPointIndex);
        [DispId(209)]
        int AddPoint([In] int Index, [In, Out] ref RPoint2d FunctionPoint);
        /// <summary>
        /// The application allocates the returned record array.
        /// </summary>
        [DispId(210)]
        int GetPoints([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof (RPoint2d))] out Array FunctionPoints);
        [DispId(211)]
        int Modify([In] int Index, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof (RPoint2d))] Array FunctionPoints);
        [DispId(212)]
        int IndexOf([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [DispId(213)]
        int AddFromFile([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [DispId(214)]
        int SaveToFile([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Passes the array by reference, unlike Add.
        /// </summary>
        [DispId(215)]
        int Add_vb([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof (RPoint2d))] ref Array FunctionPoints);
        /// <summary>
        /// Passes the array by reference, unlike Modify.
        /// </summary>
        [DispId(216)]
        int Modify_vb([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof (RPoint2d))] ref Array FunctionPoints);
    }
}
