namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), Guid("4EA1CD61-3FD5-48A1-9BE8-FCF3315C2AB8"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMMemberClass : IAxisVMMember, AxisVMMember
    {
        [DispId(201)]
        public virtual extern double Weight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(202)]
        public virtual extern double Length { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetLines([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetBeamData(out EMaterialType MaterialType, out int StartCrossSectionId, out int EndCrossSectionId, out RPoint3d StartEccentricity, out RPoint3d EndEccentricity);
    }
}
