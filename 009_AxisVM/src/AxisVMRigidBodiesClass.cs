/*
 * Binds a .NET class to the COM rigid-body collection, so each extern member runs in the server.
 * Rigid bodies are addressed by an int Index, and their line ids travel as VT_I4 SafeArrays,
 * either passed in by value or returned through out parameters. DefineSelectedLinesAsRigidBody and
 * AddSelectedLines take no id list and act on the current selection instead.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    
    
    [ComSourceInterfaces("AxisVM.IAxisVMRigidBodiesEvents\x0\x0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("54CAFF37-7473-4249-A905-9B1EEE94F48E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    public class AxisVMRigidBodiesClass : IAxisVMRigidBodies, AxisVMRigidBodies, IAxisVMRigidBodiesEvents_Event {

        [DispId(202)]
        public virtual extern int Clear();

        [DispId(203)]
        public virtual extern int Delete([In()] int Index);

        [DispId(204)]
        public virtual extern int DefineSelectedLinesAsRigidBody();

        [DispId(205)]
        public virtual extern int AddSelectedLines();
        
        [DispId(206)]
        public virtual extern int Add([In()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        [DispId(207)]
        public virtual extern int GetLines([In()] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LineIds);
        
        [DispId(208)]
        public virtual extern int RemoveLinesFromRigidBodies([In()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] Array LineIds);
        
        /// <summary>
        /// Add_vb and RemoveLinesFromRigidBodies_vb take the same VT_I4 array as Add and
        /// RemoveLinesFromRigidBodies, but by reference, In and Out, so the caller's variable may
        /// be replaced when the call returns.
        /// </summary>
        [DispId(209)]
        public virtual extern int Add_vb([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
        
        [DispId(210)]
        public virtual extern int RemoveLinesFromRigidBodies_vb([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array LineIds);
    }
}
