/*
 * Exposes a COM window object of the host application to .NET, so managed code can drive one view.
 * Through it, code can split or remove the view, redraw or pan it, and write its image out. It can
 * also read and write which layers, grids and parts the view shows, and how results are displayed.
 * Every member is an extern declaration with no managed body; because the class is marked
 * ComImport, the runtime forwards each call to the COM object behind the class GUID. Many settings
 * come as Get and Set pairs with matching parameter types, so a value read with one can be edited
 * and passed back to the other. Variants ending in _V153, _V181 and _2_V181 differ by the display
 * parameter struct they take, and some of them take an extra LoadLevel argument.
 */
namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ComImport and this GUID, constructing the class with new makes the runtime create the
    /// COM object registered under that class ID. The class declares no fields, so all window state
    /// lives in the COM object, and every call below acts on it.
    /// </summary>
    [ComImport, Guid("510868F8-CC93-46D9-9CAA-1B72E353F78C"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class AxisVMWindowClass : IAxisVMWindow, AxisVMWindow
    {
        /// <summary>
        /// Like every method here, the int it returns comes straight from the COM implementation.
        /// No managed code inspects it, so callers must check it themselves.
        /// </summary>
        [DispId(0xc9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int Duplicate([In] EWindowSplit WindowSplit, [In] double SplitPos);
        /// <summary>
        /// ExtendedDisplayParameters is ref with In and Out, so the caller's struct reaches the COM
        /// side and any changes made there come back. The two ints are out and need no starting
        /// value. SectionIds is ref rather than out, so C# requires the variable to be assigned
        /// before the call. It is marshaled as a SAFEARRAY of VT_I4, so its elements must be 32-bit
        /// ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcc)]
        public virtual extern int GetBucklingDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Same shape as the method above, but it takes RExtendedDisplayParameters_V153. The struct
        /// type must match the declaration exactly, because marshaling follows the declared layout,
        /// and the two methods have distinct dispatch IDs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf6)]
        public virtual extern int GetBucklingDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// All three structs are ref In and Out, so the caller passes initialized variables and
        /// reads the results from them afterwards. SetDisplayOptions takes the same three types in
        /// the same order.
        /// </summary>
        [DispId(210), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDisplayOptions([In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        /// <summary>
        /// Same shape as the buckling getter, but the first out int is a dynamic load case or
        /// envelope UID and the second is a time step ID.
        /// </summary>
        [DispId(0xce), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetDynamicDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf8)]
        public virtual extern int GetDynamicDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Returns ELongBoolean, not bool, so the result cannot be used directly as a condition. It
        /// has to be compared against that enum's members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x105)]
        public virtual extern ELongBoolean HasColorLegend();
        /// <summary>
        /// Coord is ref, so the caller needs an assignable RPoint3d variable rather than a
        /// temporary. MoveCursor is passed as an ELongBoolean, not a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf4)]
        public virtual extern int PanToCoord([In, Out] ref RPoint3d Coord, [In] ELongBoolean MoveCursor);
        /// <summary>
        /// Takes no arguments and acts only on the COM object this instance wraps.
        /// </summary>
        [DispId(0xf3), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int ReDraw();
        /// <summary>
        /// After this call the managed instance still exists and still refers to the same COM
        /// object. Whether later calls on it succeed is decided on the COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xca)]
        public virtual extern int Remove();
        /// <summary>
        /// FileName is marshaled as a BSTR, so the .NET string is converted to a COM string for the
        /// call. EWindowColourMode is passed by value.
        /// </summary>
        [DispId(0xde), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SaveWindowToBitmap([In] EWindowColourMode WindowColourMode, [MarshalAs(UnmanagedType.BStr), In] string FileName);
        /// <summary>
        /// Takes the same colour mode argument as the bitmap export, but no file name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe2)]
        public virtual extern int SaveWindowToClipboard([In] EWindowColourMode WindowColourMode);
        /// <summary>
        /// Unlike the two calls above, this takes only a BSTR file name and no colour mode.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe3)]
        public virtual extern int SaveWindowToMetafile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// Mirrors GetBucklingDisplayParameters, except the two IDs become plain In ints. The
        /// struct and SectionIds stay ref In and Out, so the COM side can still write back into
        /// both.
        /// </summary>
        [DispId(0xd4), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetBucklingDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [DispId(0xfd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetBucklingDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// The array is out, so the caller passes an unassigned Array variable and receives one
        /// from the COM side. Its elements are 32-bit ints because of VT_I4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xeb)]
        public virtual extern int GetDetectedLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array DetectedLayerIDs);
        /// <summary>
        /// Unlike its getter, this takes the array by ref, so the caller builds an int array, typed
        /// as System.Array, before the call. Elements of any other type do not match the VT_I4
        /// SAFEARRAY declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xec)]
        public virtual extern int SetDetectedLayerIDs([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array DetectedLayerIDs);
        /// <summary>
        /// Takes the same three ref structs as GetDisplayOptions, so options can be read, edited
        /// and passed back here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xda)]
        public virtual extern int SetDisplayOptions([In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        /// <summary>
        /// Takes the dynamic load case or envelope UID and the time step ID as In values, matching
        /// the two out ints of GetDynamicDisplayParameters.
        /// </summary>
        [DispId(0xd6), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDynamicDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0xff), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetDynamicDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Locked, visible and detected layer lists each have their own Get and Set members with
        /// separate dispatch IDs, all using the VT_I4 array convention.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xee)]
        public virtual extern int SetLockedLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array LockedLayerIDs);
        /// <summary>
        /// Design setters take one combined load case, combination or envelope UID, instead of the
        /// two IDs the buckling and vibration setters take.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd7)]
        public virtual extern int SetRCDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// The _2_V181 form adds a LoadLevel int between the UID and SectionIds. Arguments cross
        /// the COM boundary by position, so their order must match this declaration.
        /// </summary>
        [DispId(0x113), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetRCDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x100)]
        public virtual extern int SetRCDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// This plain _V181 form takes the V181 struct but no LoadLevel, which is what separates it
        /// from the _2_V181 form above.
        /// </summary>
        [DispId(0x10d), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetRCDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Steel design setters follow the same four forms as the RC design setters: base, _V153,
        /// _V181 and _2_V181. Only the _2_V181 form carries LoadLevel.
        /// </summary>
        [DispId(0xd8), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetSteelDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x114)]
        public virtual extern int SetSteelDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x101)]
        public virtual extern int SetSteelDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0x10e), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetSteelDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Static display setters have no _2_V181 form. Instead, their _V181 form itself carries
        /// the LoadLevel argument.
        /// </summary>
        [DispId(0xd3), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetStaticDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfc)]
        public virtual extern int SetStaticDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Unlike the design _V181 setters, this _V181 form includes LoadLevel, placed before
        /// SectionIds.
        /// </summary>
        [DispId(0x107), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetStaticDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Timber design setters repeat the steel and RC pattern, with the same argument order in
        /// each form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd9)]
        public virtual extern int SetTimberDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x115)]
        public virtual extern int SetTimberDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x102)]
        public virtual extern int SetTimberDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10f)]
        public virtual extern int SetTimberDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Vibration display has only base and _V153 setters. Like the buckling setters, each takes
        /// a load case or combination ID plus a mode shape ID.
        /// </summary>
        [DispId(0xd5), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetVibrationDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfe)]
        public virtual extern int SetVibrationDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xea)]
        public virtual extern int SetVisibleLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array VisibleLayerIDs);
        /// <summary>
        /// Structural grid IDs use the same ref VT_I4 array convention as the layer ID setters.
        /// </summary>
        [DispId(240), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetVisibleStructuralGridIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array VisibleStructuralGridIDs);
        /// <summary>
        /// Its getter, GetWindowDisplayPartUIDs, also takes the array by ref, unlike the layer and
        /// grid getters, which use out.
        /// </summary>
        [DispId(0xdd), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetWindowDisplayPartUIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array PartUIDs);
        /// <summary>
        /// The rectangle is ref In and Out, so the caller passes a variable. GetWorldRectangle uses
        /// the same struct, so a rectangle can be read, changed and written back.
        /// </summary>
        [DispId(0xf2), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int SetWorldRectangle([In, Out] ref RWorldRectangle WorldRectangle);
        /// <summary>
        /// Design getters return the single UID through out, and the _2_V181 forms also return
        /// LoadLevel. The struct must still be initialized, because it is ref, not out.
        /// </summary>
        [DispId(0xcf), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetRCDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0x110), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetRCDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [DispId(0xf9), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetRCDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10a)]
        public virtual extern int GetRCDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Has no matching setter in this class. RResultCase is ref In and Out, so the caller
        /// supplies a variable that the call can write to.
        /// </summary>
        [DispId(0x104), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetResultCase([In, Out] ref RResultCase ResultCase);
        [DispId(0xd0), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetSteelDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0x111), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetSteelDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(250)]
        public virtual extern int GetSteelDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10b)]
        public virtual extern int GetSteelDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0xcb), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetStaticDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xf5)]
        public virtual extern int GetStaticDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Returns LoadLevel through out, matching the In LoadLevel of
        /// SetStaticDisplayParameters_V181.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x109)]
        public virtual extern int GetStaticDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xd1)]
        public virtual extern int GetTimberDesignDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0x112), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetTimberDesignDisplayParameters_2_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xfb)]
        public virtual extern int GetTimberDesignDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10c)]
        public virtual extern int GetTimberDesignDisplayParameters_V181([In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// Returns a load case or combination ID and a mode shape ID through out, the same pair
        /// that SetVibrationDisplayParameters takes as In values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xcd)]
        public virtual extern int GetVibrationDisplayParameters([In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        [DispId(0xf7), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetVibrationDisplayParameters_V153([In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array SectionIds);
        /// <summary>
        /// The array is out, so no input array is needed; the caller receives the array from the
        /// COM side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xe9)]
        public virtual extern int GetVisibleLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array VisibleLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xef)]
        public virtual extern int GetVisibleStructuralGridIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array VisibleStructuralGridIDs);
        /// <summary>
        /// The array is ref here, so C# requires the variable to be assigned before the call, even
        /// though part UIDs are read out. Because it passes both ways, the caller sees whatever the
        /// COM side leaves in it.
        /// </summary>
        [DispId(0xdc), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetWindowDisplayPartUIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4), In, Out] ref Array PartUIDs);
        [DispId(0xf1), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetWorldRectangle([In, Out] ref RWorldRectangle WorldRectangle);
        /// <summary>
        /// Out array like GetVisibleLayerIDs. SetLockedLayerIDs takes the same VT_I4 array by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0xed)]
        public virtual extern int GetLockedLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out Array LockedLayerIDs);
        /// <summary>
        /// Takes a 3D point by ref and gives back two ints, Left and Top, through out parameters.
        /// The int return value is separate from these two coordinates.
        /// </summary>
        [DispId(0xe1), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int GetPixelPosition([In, Out] ref RPoint3d P, out int Left, out int Top);
        /// <summary>
        /// Read-only property: the getter is an extern InternalCall like the methods, and no setter
        /// is declared, so Height can only be read through the COM object.
        /// </summary>
        [DispId(278)]
        public virtual extern int Height { [MethodImpl(MethodImplOptions.InternalCall)] get; }
    }
}
