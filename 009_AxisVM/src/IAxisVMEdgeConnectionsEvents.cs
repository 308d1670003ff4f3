/*
 * Declares the dispatch-only COM event source for edge connections. The application raises
 * Cleared, Deleted and Error through IDispatch and matches each call by its DispId.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dispatch-only event source for edge connections.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("31379B3D-ADD1-415F-B402-7842A3891516")]
    public interface IAxisVMEdgeConnectionsEvents
    {
        /// <summary>
        /// The declaration order here does not matter, but each DispId must equal the number the
        /// application invokes.
        /// </summary>
        [DispId(201)]
        void Cleared();
        [DispId(202)]
        void Deleted([In] int Index);
        [DispId(203)]
        void Error([In] int Index, [In] int ErrorCode);
    }
}
