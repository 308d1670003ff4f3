namespace AxisVM {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// COM Class Interface Wrapper - AxisVMWorkplanesClass
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [GuidAttribute("290C952C-7E52-4FD2-8E98-2E92AC75903F")]
    [ComSourceInterfaces("AxisVM.IAxisVMWorkplanesEvents\0\0")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class AxisVMWorkplanesClass : IAxisVMWorkplanes, AxisVMWorkplanes, IAxisVMWorkplanesEvents_Event {
        
        /// <summary>
        /// DISPID: 202
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(202)]
        public virtual extern int AddGlobal([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Name, [InAttribute()] EGlobalWorkplaneType GlobalWorkplaneType, [InAttribute()] double PlaneOffset, [InAttribute()] ELongBoolean HideNotInPlane, [InAttribute()] ELongBoolean ShowGrayedNotInPlane);
        
        /// <summary>
        /// DISPID: 203
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(203)]
        public virtual extern int AddGeneral([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Name, [InAttribute()] [OutAttribute()] ref RPoint3d Origin, [InAttribute()] [OutAttribute()] ref RPoint3d LocalX, [InAttribute()] [OutAttribute()] ref RPoint3d LocalY, [InAttribute()] ELongBoolean HideNotInPlane, [InAttribute()] ELongBoolean ShowGrayedNotInPlane);
        
        /// <summary>
        /// DISPID: 204
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(204)]
        public virtual extern int AddSmart([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Name, [InAttribute()] ESmartWorkplaneElementType SmartWorkplaneElementType, [InAttribute()] int ElementIndex, [InAttribute()] ELongBoolean HideNotInPlane, [InAttribute()] ELongBoolean ShowGrayedNotInPlane);
        
        /// <summary>
        /// DISPID: 205
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(205)]
        public virtual extern int GetGlobalParameters([InAttribute()] int Index, [OutAttribute()] out EGlobalWorkplaneType GlobalWorkplaneType, [OutAttribute()] out double PlaneOffset);
        
        /// <summary>
        /// DISPID: 206
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(206)]
        public virtual extern int GetGeneralParameters([InAttribute()] int Index, [InAttribute()] [OutAttribute()] ref RPoint3d Origin, [InAttribute()] [OutAttribute()] ref RPoint3d LocalX, [InAttribute()] [OutAttribute()] ref RPoint3d LocalY);
        
        /// <summary>
        /// DISPID: 207
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(207)]
        public virtual extern int GetSmartParameters([InAttribute()] int Index, [OutAttribute()] out ESmartWorkplaneElementType SmartWorkplaneElementType, [OutAttribute()] out int ElementIndex);
        
        /// <summary>
        /// DISPID: 208
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(208)]
        public virtual extern int Delete([InAttribute()] int Index);

        /// <summary>
        /// DISPID: 210
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(210)]
        public virtual extern EWorkplaneType get_WorkplaneType([InAttribute()] int Index);

        /// <summary>
        /// DISPID: 211
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(211)]
        public virtual extern ELongBoolean get_HideNotInPlane([InAttribute()] int Index);

        /// <summary>
        /// DISPID: 211
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(211)]
        public virtual extern void set_HideNotInPlane([InAttribute()] int Index, [InAttribute()] ELongBoolean Value);

        /// <summary>
        /// DISPID: 212
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(212)]
        public virtual extern ELongBoolean get_ShowGrayedNotInPlane([InAttribute()] int Index);

        /// <summary>
        /// DISPID: 212
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialNameAttribute()]
        [DispIdAttribute(212)]
        public virtual extern void set_ShowGrayedNotInPlane([InAttribute()] int Index, [InAttribute()] ELongBoolean Value);
        
        /// <summary>
        /// DISPID: 213
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(213)]
        public virtual extern int SetGlobalParameters([InAttribute()] int Index, [InAttribute()] EGlobalWorkplaneType GlobalWorkplaneType, [InAttribute()] double PlaneOffset);
        
        /// <summary>
        /// DISPID: 214
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(214)]
        public virtual extern int SetGeneralParameters([InAttribute()] int Index, [InAttribute()] [OutAttribute()] ref RPoint3d Origin, [InAttribute()] [OutAttribute()] ref RPoint3d LocalX, [InAttribute()] [OutAttribute()] ref RPoint3d LocalY);
        
        /// <summary>
        /// DISPID: 215
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(215)]
        public virtual extern int SetSmartParameters([InAttribute()] int Index, [InAttribute()] ESmartWorkplaneElementType SmartWorkplaneElementType, [InAttribute()] int ElementIndex);
    }
}
