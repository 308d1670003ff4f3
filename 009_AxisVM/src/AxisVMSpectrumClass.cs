/*
 * Wraps a COM spectrum object. It can load or save the spectrum through a file name, read or write
 * its settings through one of two record types, replace or read its function points as RPoint2d
 * records, and disable it. Events are declared through the IAxisVMSpectrumEvents source interface.
 * Each extern method is forwarded by the runtime to the COM object and returns an int defined
 * there.
 */
namespace AxisVM
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// class AxisVMSpectrumClass
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.Guid("0180B9D5-A502-4D98-A41E-531102B05E4E")]
    [System.Runtime.InteropServices.ComSourceInterfaces("AxisVM.IAxisVMSpectrumEvents\0\0")]
    public class AxisVMSpectrumClass : IAxisVMSpectrum, AxisVMSpectrum, IAxisVMSpectrumEvents_Event
    {
        /// <summary>
        /// FileName is marshaled as a BSTR input, and no other data crosses the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(201)]
        public virtual extern int LoadFromFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// Like LoadFromFile, it sends one BSTR file name and returns only the int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(202)]
        public virtual extern int SaveToFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// SpectrumData is passed by ref in both directions, so the caller must pass an assigned
        /// RSpectrumData and reads the filled record after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(204)]
        public virtual extern int GetSpectrumData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RSpectrumData SpectrumData);

        /// <summary>
        /// The record is again in/out, so the COM side can write into the caller's record even
        /// though this is a setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(205)]
        public virtual extern int SetSpectrumData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RSpectrumData SpectrumData);

        /// <summary>
        /// FunctionPoints is an in SAFEARRAY of VT_RECORD elements of type RPoint2d, so the caller
        /// builds an RPoint2d array and passes it by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(206)]
        public virtual extern int SetPoints([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] System.Array FunctionPoints);

        /// <summary>
        /// Takes the same kind of array as SetPoints, but passed by ref in both directions. The
        /// caller's array variable can therefore be replaced by whatever array the COM side
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(207)]
        public virtual extern int SetPoints_vb([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] ref  System.Array FunctionPoints);

        /// <summary>
        /// FunctionPoints is an out SafeArray of RPoint2d records. No input array is needed, and
        /// the result is an untyped System.Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(208)]
        public virtual extern int GetPoints([System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(UnmanagedType.SafeArray,SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(RPoint2d))] out  System.Array FunctionPoints);

        /// <summary>
        /// Takes no arguments and returns only the int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(209)]
        public virtual extern int Disable();

        /// <summary>
        /// Works like GetSpectrumData but with RSpectrumData_V153 as the in/out record. Use this
        /// method with that record type and the other pair with RSpectrumData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(210)]
        public virtual extern int GetSpectrumData_V153([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RSpectrumData_V153 SpectrumData);

        /// <summary>
        /// Is the setter matching GetSpectrumData_V153. Its RSpectrumData_V153 record is also
        /// passed in/out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(211)]
        public virtual extern int SetSpectrumData_V153([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref  RSpectrumData_V153 SpectrumData);
    }
}
