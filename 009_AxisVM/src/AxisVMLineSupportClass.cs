/*
 * Exposes a line support as a COM object whose stiffness calculation settings are read and written
 * as one RLineSupportStiffParams struct. AxisVMLineSupport lets new create AxisVMLineSupportClass
 * directly.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public interface IAxisVMLineSupport
    {
        [DispId(201)]
        int SetStiffnessCalcParams([In, Out] ref RLineSupportStiffParams Value);
        [DispId(210)]
        int LineId { get; }
        /// <summary>
        /// The getter also takes the struct by reference, so C# requires it to be assigned before
        /// the call even though the result comes back in it.
        /// </summary>
        [DispId(211)]
        int GetStiffnessCalcParams([In, Out] ref RLineSupportStiffParams Value);
    }

    [CoClass(typeof(AxisVMLineSupportClass))]
    public interface AxisVMLineSupport : IAxisVMLineSupport { }

    [ClassInterface(ClassInterfaceType.None), Guid("D538C074-261B-41AD-8607-0B60ADAF9A9F"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMLineSupportClass : IAxisVMLineSupport, AxisVMLineSupport
    {
        [DispId(201)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int SetStiffnessCalcParams([In, Out] ref RLineSupportStiffParams Value);
        [DispId(210)]
        public virtual extern int LineId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(211)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetStiffnessCalcParams([In, Out] ref RLineSupportStiffParams Value);
    }
}
