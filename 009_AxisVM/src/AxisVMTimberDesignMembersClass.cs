namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM coclass for timber design members; the parameter record types must match the host's
    /// record layouts for each version.
    /// </summary>
    [Guid("38C1B96B-36FD-4E26-BFFC-8871C55DA5B5")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("AxisVM.IAxisVMTimberDesignMembersEvents\0\0")]
    [ComImport()]
    public class AxisVMTimberDesignMembersClass : IAxisVMTimberDesignMembers, AxisVMTimberDesignMembers, IAxisVMTimberDesignMembersEvents_Event
    {
        
        /// <summary>
        /// A member is defined by a design parameter record plus the line ids it spans; the record
        /// is passed by reference and may be written back by the host.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        public virtual extern int Add([In()] [Out()] ref RTimberDesignParameters TimberDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);
          
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        public virtual extern int GetDesignParameters([In()] int Index, [In()] [Out()] ref RTimberDesignParameters TimberDesignParameters);
        
        /// <summary>
        /// Parameters are passed by reference even on set, so the host may write values back into
        /// the caller's record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        public virtual extern int SetDesignParameters([In()] int Index, [In()] [Out()] ref RTimberDesignParameters TimberDesignParameters);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int Delete([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int Clear();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int DeleteSelected();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int SelectAll([In()] ELongBoolean Select);
        
        /// <summary>
        /// Returns the line ids that make up the member at Index in a host-allocated array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int GetLineIds([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LineIds);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        [SpecialName()]
        public virtual extern double get_Length([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array ItemIds);
        
        /// <summary>
        /// By-reference form of Add for Visual Basic callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int Add_vb([In()] [Out()] ref RTimberDesignParameters TimberDesignParameters, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LineIds);
        
        /// <summary>
        /// Versioned overloads each use their own record type; get and set must use the same
        /// version as the record passed, since layouts differ between versions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int Add_V153([In()] [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int GetDesignParameters_V153([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int SetDesignParameters_V153([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int Add_V171([In()] [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int GetDesignParameters_V171([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int SetDesignParameters_V171([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters);

        /// <summary>
        /// LineIds is a SAFEARRAY of VARIANTs, not of integers, so each element can carry one
        /// member's own id array; the two arrays are matched by position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int BulkAdd([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V171))] ref System.Array TimberDesignParameters, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        public virtual extern int Add_V172([In()] [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int GetDesignParameters_V172([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(224)]
        public virtual extern int SetDesignParameters_V172([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters);

        /// <summary>
        /// Same shape as BulkAdd, with V172 records; mixing record versions in one call is not
        /// possible because the array element type is fixed here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(225)]
        public virtual extern int BulkAdd_V172([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V172))] ref System.Array TimberDesignParameters, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(226)]
        public virtual extern int Add_V173([In()] [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters, [In(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] System.Array LineIds);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(227)]
        public virtual extern int GetDesignParameters_V173([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        public virtual extern int SetDesignParameters_V173([In()] int Index, [In()] [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters);

        /// <summary>
        /// V173 bulk form; LineIds again holds one VARIANT per parameter record.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        public virtual extern int BulkAdd_V173([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V173))] ref System.Array TimberDesignParameters, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref System.Array LineIds);
    }
}
