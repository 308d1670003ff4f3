/*
 * Declares the IDispatch-only source interface through which the COM server raises an Error event
 * carrying an index and an error code, plus a matching delegate, hidden from COM, for managed
 * handlers.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMShearCapacityEvents
    /// </summary>
    [ComImport()]
    [Guid("567012AC-6F46-4549-85AF-75B1DA759450")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDispatchable)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMShearCapacityEvents
    {
        /// <summary>
        /// The server reaches this through IDispatch by dispatch id 201, so that id, not the member
        /// position, must match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Error(
                        [In] int Index, 
                        [In] int ErrorCode);
    }

    /// <summary>
    /// Delegate to handle the Error events of IAxisVMShearCapacityEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMShearCapacityEvents_ErrorEventHandler(
                        [In] int Index, 
                        [In] int ErrorCode);
}
