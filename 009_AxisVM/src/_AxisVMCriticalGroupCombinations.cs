/*
 * Declares the managed COM interfaces for a combination set that can be cleared, emptied by index,
 * filled with defaults, validated and queried for editability and linking. A dispatch-only
 * callback interface carries Error, Changed and Cleared notifications, and there is one delegate
 * type for each.
 */
namespace AxisVM {
    using System.Runtime.InteropServices;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices.ComTypes;

    [ComImport]
    [Guid("A03917BA-5251-4DC6-A9E7-7B87D38420E7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface IAxisVMCriticalGroupCombinationsEvents {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(201)]
        void Error([In] int Index, [In] int ErrorCode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        void Changed();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        void Cleared();
    }

    [ComImport]
    [Guid("A67D0224-CF8F-49E4-968D-58E2473BA086")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface IAxisVMCriticalGroupCombinations {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(202)]
        int Clear();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(203)]
        int Delete([In] int Index);
        /// <summary>
        /// SpecialName with a get_ prefix declares a parameterised property accessor, which C#
        /// cannot write as an interface property. LoadGroupId is its index argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(205)]
        ELongBoolean get_Editable([In] int LoadGroupId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        int AddDefaultCombinations();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(207)]
        ELongBoolean get_Linking([In] int Index);
        /// <summary>
        /// Shares DispId 207 with get_Linking. IDispatch callers choose read or write by the invoke
        /// kind, while vtable callers use the two adjacent slots in this order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(207)]
        void set_Linking([In] int Index, [In] ELongBoolean Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(208)]
        ELongBoolean get_LinkingEditable([In] int LoadGroupId);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        int Validate();
    }


    /// <summary>
    /// These three delegates mirror the parameter lists of Error, Changed and Cleared.
    /// ComVisible(false) keeps them out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMCriticalGroupCombinationsEvents_ErrorEventHandler([In] int Index, [In] int ErrorCode);

    [ComVisible(false)]
    public delegate void IAxisVMCriticalGroupCombinationsEvents_ChangedEventHandler();

    [ComVisible(false)]
    public delegate void IAxisVMCriticalGroupCombinationsEvents_ClearedEventHandler();
}
