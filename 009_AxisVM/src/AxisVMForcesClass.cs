namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    public interface IAxisVMForces
    {
        [DispId(201)]
        EAnalysisType AnalysisType { get; set; }
        [DispId(202)]
        int LoadCaseId { get; set; }
        [DispId(203)]
        int LoadCombinationId { get; set; }
        [DispId(204)]
        int LineForceByLoadCaseId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(205)]
        int LineForceByLoadCombinationId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
    }

    [CoClass(typeof(AxisVMForcesClass))]
    public interface AxisVMForces : IAxisVMForces { }

    [ClassInterface(ClassInterfaceType.None), Guid("FC8D8048-1854-4234-BA44-48DFDE5D3097"), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMForcesClass : IAxisVMForces, AxisVMForces
    {
        [DispId(201)]
        public virtual extern EAnalysisType AnalysisType { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(202)]
        public virtual extern int LoadCaseId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(203)]
        public virtual extern int LoadCombinationId { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(204)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineForceByLoadCaseId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
        [DispId(205)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int LineForceByLoadCombinationId([In] int LineId, [In] int SectionIndex, [In, Out] ref RLineForceValues LineForceValues, out double Position, [MarshalAs(UnmanagedType.BStr)] out string Combination);
    }
}
