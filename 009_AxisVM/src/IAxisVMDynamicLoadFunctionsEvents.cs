/*
 * Declares the dispatch-only COM event source for load functions. The application raises Cleared,
 * Deleted and Error through IDispatch and matches each call by its DispId.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;


    /// <summary>
    /// Dispatch-only event source for load functions.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("02BAEF49-A42A-43B2-BF43-47C8B3B21ED9"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMDynamicLoadFunctionsEvents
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
