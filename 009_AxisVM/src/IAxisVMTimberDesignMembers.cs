/*
 * Declares the dual COM interface for a collection of timber design members, each built on a list
 * of line ids and carrying a parameter record. Members are addressed by Index: GetLineIds and
 * get_Length read per-member data, while Delete, Clear, DeleteSelected and SelectAll change the
 * collection. The parameter record exists as several struct types, and each suffix (_V153, _V171,
 * _V172, _V173) has its own Add, GetDesignParameters and SetDesignParameters trio that takes the
 * matching struct. The bulk adds exchange a SAFEARRAY of records together with a SAFEARRAY of
 * VARIANTs for line ids.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Without an InterfaceType attribute a ComImport interface defaults to dual and is called by
    /// vtable slot. Inserting or reordering methods would therefore call the wrong slot.
    /// </summary>
    [ComImport()]
    [Guid("82684295-4724-460F-B261-ADB301D0FAB8")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMTimberDesignMembers
    {
        /// <summary>
        /// TimberDesignParameters is In/Out by reference, so the call may write back into the
        /// caller's struct. LineIds must hold Int32 values.
        /// </summary>
        [DispId(201)]
        int Add(
                [In()]
                [Out()] ref RTimberDesignParameters TimberDesignParameters, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        /// <summary>
        /// Index selects the member. The ref struct is marshaled in as well as out, and it is the
        /// unsuffixed record type, not one of the suffixed ones.
        /// </summary>
        [DispId(203)]
        int GetDesignParameters(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters TimberDesignParameters);
        
        [DispId(204)]
        int SetDesignParameters(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters TimberDesignParameters);
        
        [DispId(205)]
        int Delete([In()] int Index);
        
        [DispId(206)]
        int Clear();
        
        [DispId(209)]
        int DeleteSelected();
        
        [DispId(210)]
        int SelectAll([In()] ELongBoolean Select);
        
        /// <summary>
        /// LineIds comes back as a new Int32 SAFEARRAY for the member at Index.
        /// </summary>
        [DispId(211)]
        int GetLineIds(
                [In()] int Index, 
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        
        [DispId(212)]
        double get_Length([In()] int Index);
        
        [DispId(213)]
        int GetSelectedItemIds(
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        
        /// <summary>
        /// Works like Add, except that LineIds is In/Out by reference, so the caller's Array
        /// variable can be replaced after the call.
        /// </summary>
        [DispId(214)]
        int Add_vb(
                [In()]
                [Out()] ref RTimberDesignParameters TimberDesignParameters, 
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
        
        /// <summary>
        /// From here each suffix repeats the Add, Get and Set pattern with its own record type. The
        /// struct passed must be the type the signature names, because the marshaler lays it out by
        /// that type.
        /// </summary>
        [DispId(215)]
        int Add_V153(
                [In()]
                [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        [DispId(216)]
        int GetDesignParameters_V153(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters);
        
        [DispId(217)]
        int SetDesignParameters_V153(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V153 TimberDesignParameters);
        
        [DispId(218)]
        int Add_V171(
                [In()]
                [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        [DispId(219)]
        int GetDesignParameters_V171(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters);
        
        [DispId(220)]
        int SetDesignParameters_V171(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V171 TimberDesignParameters);
        
        /// <summary>
        /// TimberDesignParameters is a SAFEARRAY of RTimberDesignParameters_V171 records, and
        /// LineIds is a SAFEARRAY of VARIANT rather than the Int32 arrays of the single Add calls.
        /// Both are In/Out by reference, so either Array may be replaced after the call.
        /// </summary>
        [DispId(221)]
        int BulkAdd(
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V171))] ref Array TimberDesignParameters, 
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref Array LineIds);
        
        [DispId(222)]
        int Add_V172(
                [In()]
                [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        [DispId(223)]
        int GetDesignParameters_V172(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters);
        
        [DispId(224)]
        int SetDesignParameters_V172(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V172 TimberDesignParameters);
        
        /// <summary>
        /// Has the same shape as BulkAdd but takes RTimberDesignParameters_V172 records. No bulk
        /// call takes _V153 records.
        /// </summary>
        [DispId(225)]
        int BulkAdd_V172(
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V172))] ref Array TimberDesignParameters, 
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref Array LineIds);
        
        [DispId(226)]
        int Add_V173(
                [In()]
                [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters, 
                [In()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        [DispId(227)]
        int GetDesignParameters_V173(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters);
        
        [DispId(228)]
        int SetDesignParameters_V173(
                [In()] int Index, 
                [In()]
                [Out()] ref RTimberDesignParameters_V173 TimberDesignParameters);
        
        /// <summary>
        /// Bulk counterpart for _V173 records, again with LineIds as a VARIANT SAFEARRAY, and both
        /// arrays In/Out by reference.
        /// </summary>
        [DispId(229)]
        int BulkAdd_V173(
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RTimberDesignParameters_V173))] ref Array TimberDesignParameters, 
                [In()]
                [Out()]
                [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_VARIANT)] ref Array LineIds);
    }
}
