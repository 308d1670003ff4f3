/*
 * Declares an imported COM dispatch event interface with one Error callback, plus a delegate of
 * the same signature for .NET handlers.
 */
namespace AxisVM
{
    /// <summary>
    /// Calls go through IDispatch, bound to the existing COM type by this GUID.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.Guid("F815230B-5A08-4CAC-B7E5-0BDDA0C13EFB")]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMStressesEvents
    {
        
        /// <summary>
        /// COM invokes this callback by dispatch ID 201.
        /// </summary>
        [System.Runtime.InteropServices.DispId(201)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error(
            [System.Runtime.InteropServices.In()] int Index, 
            [System.Runtime.InteropServices.In()] int ErrCode);
    }
    
    /// <summary>
    /// Hidden from COM; mirrors Error's parameters.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void IAxisVMStressesEvents_ErrorEventHandler(
        [System.Runtime.InteropServices.In()] int Index, 
        [System.Runtime.InteropServices.In()] int ErrCode);


}
