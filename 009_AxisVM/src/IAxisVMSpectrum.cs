/*
 * Declares the dual COM interface for reading and writing a response spectrum: its settings pass
 * through an RSpectrumData or RSpectrumData_V153 record, its function points through a SafeArray
 * of RPoint2d records, and its whole definition through a file path. Every member forwards to the
 * COM object and returns an int.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMSpectrum
    /// </summary>
    [ComImport()]
    [Guid("93DCEF68-2FE6-48AC-9A7A-2D4994D76F7B")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMSpectrum
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        int LoadFromFile(
                        [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        int SaveToFile(
                        [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(204)]
        int GetSpectrumData(
                        [In, Out] ref RSpectrumData SpectrumData);
        /// <summary>
        /// The record is marshaled in both directions, so after the call the caller's struct holds
        /// whatever the server wrote back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        int SetSpectrumData(
                        [In, Out] ref RSpectrumData SpectrumData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int SetPoints([In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] Array FunctionPoints);
        /// <summary>
        /// Differs from SetPoints only in passing the array by reference in both directions, so the
        /// server may replace the caller's Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        int SetPoints_vb([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] ref Array FunctionPoints);
        /// <summary>
        /// Returns the points as a managed Array whose elements are RPoint2d structs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        int GetPoints([Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] out Array FunctionPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        int Disable();
        /// <summary>
        /// Takes the separate RSpectrumData_V153 record type, whose layout must match what the
        /// server expects for this dispatch id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        int GetSpectrumData_V153([In, Out] ref RSpectrumData_V153 SpectrumData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        int SetSpectrumData_V153([In, Out] ref RSpectrumData_V153 SpectrumData);
    }
}
