/*
 * Declares the IDispatch-only source interface through which the COM server reports errors as an
 * index and an error code, with a delegate of the same signature, hidden from COM, for managed
 * handlers.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMSpectrumEvents
    /// </summary>
    [ComImport()]
    [Guid("683D4B34-D7E7-4638-A0ED-C64B5BF92226")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMSpectrumEvents
    {
        /// <summary>
        /// Reached only through IDispatch by dispatch id 201, since the interface has no vtable
        /// binding.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Error(
                        [In] int Index, 
                        [In] int ErrorCode);
    }

    /// <summary>
    /// Delegate to handle the Error events of IAxisVMSpectrumEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMSpectrumEvents_ErrorEventHandler(
                        [In] int Index, 
                        [In] int ErrorCode);
}
