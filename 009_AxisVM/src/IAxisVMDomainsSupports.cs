namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// A dual interface, so calls can go through the vtable or IDispatch; member order and DispIds
    /// must match the type library.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("67F2C974-977A-4096-BE72-A035F02693D7")]
    public interface IAxisVMDomainsSupports
    {
        /// <summary>
        /// Returned as a BSTR, which the marshaller turns into a managed string.
        /// </summary>
        [DispId(203)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name([In] int Index);
        [DispId(205)]
        int get_DomainId([In] int Index);
        /// <summary>
        /// The getter and setter share DispId 207 because they form one indexed property; moving
        /// either one breaks property dispatch.
        /// </summary>
        [DispId(207)]
        ELongBoolean get_Selected([In] int Index);
        [DispId(207)]
        void set_Selected([In] int Index, [In] ELongBoolean Value);
        [DispId(208)]
        int get_UID([In] int Index);
        /// <summary>
        /// The record is passed in and out by reference, so the caller must supply an initialised
        /// struct for the application to fill.
        /// </summary>
        [DispId(209)]
        int GetStiffnesses([In] int Index, [In, Out] ref RStiffnesses Stiffness);
        [DispId(210)]
        int GetNonLinearity([In] int Index, [In, Out] ref RNonLinearity NonLinearity);
        [DispId(211)]
        int GetResistances([In] int Index, [In, Out] ref RResistances Resistances);
        /// <summary>
        /// Returns a SAFEARRAY of 32-bit integers, which arrives here as an untyped Array of int.
        /// </summary>
        [DispId(212)]
        int GetSelectedItemIds([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array ItemIds);
        /// <summary>
        /// Adds a support on the domain given by DomainId, not by collection index.
        /// </summary>
        [DispId(213)]
        int AddDomainsSupport([In] int DomainId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);
        [DispId(214)]
        int Delete([In] int Index);
        [DispId(215)]
        int DeleteSelected();
        /// <summary>
        /// NewBase and FormatStr together set how the selected items are renamed.
        /// </summary>
        [DispId(216)]
        int RenameSelected([In] int NewBase, [In, MarshalAs(UnmanagedType.BStr)] string FormatStr);
        [DispId(217)]
        int SelectAll([In] ELongBoolean Select);
        [DispId(218)]
        int SetStiffnesses([In] int Index, [In, Out] ref RStiffnesses Stiffness);
        [DispId(219)]
        int SetNonLinearity([In] int Index, [In, Out] ref RNonLinearity NonLinearity);
        [DispId(220)]
        int SetResistances([In] int Index, [In, Out] ref RResistances Resistances);
        /// <summary>
        /// Same as AddDomainsSupport, plus a shear stiffness value.
        /// </summary>
        [DispId(221)]
        int AddDomainPasternakSupport([In] int DomainId, [In, Out] ref RStiffnessesXYZ StiffnessesXYZ, [In] double ShearStiffness, [In, Out] ref RNonLinearityXYZ NonLinearityXYZ, [In, Out] ref RResistancesXYZ ResistancesXYZ);
        [DispId(222)]
        int GetPasternakStiffness([In] int Index, [In, Out] ref double ShearStiffness);
        [DispId(223)]
        int SetPasternakStiffness([In] int Index, [In] double ShearStiffness);
        /// <summary>
        /// Returns a COM interface pointer, wrapped as a runtime callable wrapper.
        /// </summary>
        [DispId(224)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMDomainSupport get_Item([In] int Index);
    }
}
