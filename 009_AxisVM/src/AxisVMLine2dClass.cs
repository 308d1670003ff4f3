namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public interface IAxisVMLine2d
    {
        [DispId(201)]
        int GetLinePoints(out RPoint2d PointA, out RPoint2d PointB);
        [DispId(202)]
        int GetPoint([In] ELine2dPointIndex Index, out RPoint2d Point);
    }

    [ClassInterface(ClassInterfaceType.None), Guid("3E0F1C52-8B7A-4D1E-9C55-2A61D0B7E934"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLine2dClass : IAxisVMLine2d, AxisVMLine2d
    {
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetLinePoints(out RPoint2d PointA, out RPoint2d PointB);
        [DispId(202)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetPoint([In] ELine2dPointIndex Index, out RPoint2d Point);
    }
}
