/*
 * Declares the dual COM interface of a spring parameter collection: entries are added by name with
 * an RSpringParam or RSpringParam_V161 record, looked up by name or UID, read back by index as
 * AxisVMSpringParam interface objects, and deleted or cleared.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Dispatch interface IAxisVMSpringParams
    /// </summary>
    [ComImport()]
    [Guid("4E653100-BC17-402F-8A5B-C9E439B8ECC7")]
    [TypeLibType(((short)(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    public interface IAxisVMSpringParams
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        int Clear();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        int Delete(
                        [In] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        int Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ref RSpringParam Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int IndexOfName([In, MarshalAs(UnmanagedType.BStr)] string Name);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        int IndexOfUID(
                        [In] int UID);
        
        /// <summary>
        /// SpecialName marks this as a property accessor; the result is marshaled as a COM
        /// interface pointer and reaches managed code wrapped as AxisVMSpringParam.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(209)]
        [return: MarshalAs(UnmanagedType.Interface)]
        AxisVMSpringParam get_Item(
                        [In] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(211)]
        int get_UID(
                        [In] int Index);

        /// <summary>
        /// Same as Add but takes the RSpringParam_V161 record, so a different struct layout is sent
        /// to the server.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        int Add_V161([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] ref RSpringParam_V161 Value);
    }
}
