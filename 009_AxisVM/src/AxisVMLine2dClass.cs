/*
 * Declares a two-point planar line as a COM object. IAxisVMLine2d lists the members, and
 * AxisVMLine2dClass forwards each one to the application through runtime-implemented externs.
 * Points travel as RPoint2d structs: they are read through out parameters and written through
 * by-reference parameters.
 */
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
        /// <summary>
        /// Both points are marshalled in and out, so they must be assigned before the call, and the
        /// application may write values back into them.
        /// </summary>
        [DispId(203)]
        int SetLinePoints([In, Out] ref RPoint2d PointA, [In, Out] ref RPoint2d PointB);
        [DispId(204)]
        ELine2dType LineType { get; set; }
        [DispId(205)]
        int SetCircleArcCenter([In, Out] ref RPoint2d Center);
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
        [DispId(203)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetLinePoints([In, Out] ref RPoint2d PointA, [In, Out] ref RPoint2d PointB);
        /// <summary>
        /// LineType is the only read-write member here, and its getter and setter share DispId 204.
        /// </summary>
        [DispId(204)]
        public virtual extern ELine2dType LineType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Center is passed by reference and marshalled both ways, like the points of
        /// SetLinePoints.
        /// </summary>
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetCircleArcCenter([In, Out] ref RPoint2d Center);
    }
}
