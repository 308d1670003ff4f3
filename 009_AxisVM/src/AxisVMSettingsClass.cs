/*
 * Exposes host application settings through COM: program language and national design code can be
 * read and written, gravity and unit parameters are fetched per unit family, and the editing
 * tolerance is read-only. Each member is an extern stub that the runtime routes to the COM object,
 * so no managed logic runs here.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("C42A0B7A-4341-42AE-AF9E-2C2CC356FDB2"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMSettingsClass : IAxisVMSettings, AxisVMSettings
    {
        [DispId(201)]
        public virtual extern ELanguage ProgramLanguage { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(202)]
        public virtual extern ENationalDesignCode NationalDesignCode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Both Direction and Gravity are supplied by the host; this class never checks the int
        /// result, so callers must test it themselves.
        /// </summary>
        [DispId(203), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetGravity(out RPoint3d Direction, out double Gravity);
        /// <summary>
        /// The three unit getters share one shape: the unit-type enum picks the family, two
        /// ELongBoolean flags select the printing and DXF variants, and the host allocates a
        /// SAFEARRAY of BSTR names plus one RUnitParameters record.
        /// </summary>
        [DispId(204), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetUnitParams_RC_design([In] ERCDesignUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        [DispId(205), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetUnitParams_Geometry([In] EGeometryUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        [DispId(206), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetUnitParams_Properties([In] EPropertiesUnitType UnitType, [In] ELongBoolean ForPrinting, [In] ELongBoolean ForDXF, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_BSTR)] out Array UnitNames, out RUnitParameters UnitParameters);
        /// <summary>
        /// Only a getter is declared, so the tolerance cannot be changed through this class.
        /// </summary>
        [DispId(207)]
        public virtual extern double EditingTolerance { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
    }
}
