using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// Runtime-callable wrapper for a COM coclass. ComImport with the Guid makes "new
    /// AxisVMWindowsClass()" create the registered COM object rather than a managed instance.
    /// Every member is an extern stub that the runtime routes to that object, so no managed code in
    /// this class ever runs. ComSourceInterfaces ties the events interface to this class, so
    /// handlers added through IAxisVMWindowsEvents_Event subscribe to COM connection points.
    /// </summary>
    [ComImport]
    [Guid("6CC7A519-87BB-452D-ADE5-01B751F72D83")]
    [ComSourceInterfaces("AxisVM.IAxisVMWindowsEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class AxisVMWindowsClass : IAxisVMWindows, AxisVMWindows, IAxisVMWindowsEvents_Event
    {
        /// <summary>
        /// Copies the window at Index, splitting the area by WindowSplit at SplitPos. Like every
        /// method here, the int result comes straight from the COM object; this class never checks
        /// it, so callers must test it themselves.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(205)]
        public virtual extern int Duplicate([In] int Index, [In] EWindowSplit WindowSplit, [In] double SplitPos);
        /// <summary>
        /// Closes the window at Index. Any Index values a caller held for later windows may no
        /// longer point at the same windows, because nothing here tracks them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(206)]
        public virtual extern int Remove([In] int Index);
        /// <summary>
        /// The structure is passed by ref with In and Out, so the COM object may read the caller's
        /// values and may also overwrite fields before returning. Fill it in fully before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(207)]
        public virtual extern int GetCommonDisplayParameters([In, Out] ref RCommonDisplayParameters CommonDisplayParameters);
        /// <summary>
        /// Also marshalled In and Out, so the struct the caller passes in may come back changed
        /// after a Set.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(208)]
        public virtual extern int SetCommonDisplayParameters([In, Out] ref RCommonDisplayParameters CommonDisplayParameters);
        /// <summary>
        /// SectionIds is a ref SAFEARRAY of VT_I4, so it must hold 32-bit ints; an Array of another
        /// element type fails to marshal. Because it is In and Out, the COM object may replace the
        /// array, and callers should read it back after the call. The case, combination or envelope
        /// UID is returned only through the out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(209)]
        public virtual extern int GetStaticDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Same layout as the static getter, but with two outputs: the load case or combination id
        /// and the mode shape id. An envelope UID is not one of the outputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(210)]
        public virtual extern int GetBucklingDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(211)]
        public virtual extern int GetVibrationDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// For dynamic results, the two outputs are the dynamic load case or envelope UID and a
        /// time step id.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(212)]
        public virtual extern int GetDynamicDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(213)]
        public virtual extern int GetRCDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(214)]
        public virtual extern int GetSteelDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(215)]
        public virtual extern int GetTimberDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// All three option structs are In and Out, so any field the COM object writes replaces the
        /// caller's value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(216)]
        public virtual extern int GetDisplayOptions([In] int Index, [In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(217)]
        public virtual extern int SetStaticDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(218)]
        public virtual extern int SetBucklingDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(219)]
        public virtual extern int SetVibrationDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(220)]
        public virtual extern int SetDynamicDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(221)]
        public virtual extern int SetRCDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(222)]
        public virtual extern int SetSteelDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(223)]
        public virtual extern int SetTimberDesignDisplayParameters([In] int Index, [In, Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(224)]
        public virtual extern int SetDisplayOptions([In] int Index, [In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        /// <summary>
        /// Works on the default options rather than one window, so it takes no Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(225)]
        public virtual extern int GetDefaultDisplayOptions([In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(226)]
        public virtual extern int SetDefaultDisplayOptions([In, Out] ref RShowSymbols ShowSymbols, [In, Out] ref RShowLabels ShowLabels, [In, Out] ref RShowSwitches ShowSwitches);
        /// <summary>
        /// get_Display and set_Display share DispId 227 and together form one indexed property.
        /// SpecialName keeps the get_/set_ pair recognised as a property accessor.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(227)]
        public virtual extern EDisplay get_Display([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(227)]
        public virtual extern void set_Display([In] int Index, [In] EDisplay Value);
        /// <summary>
        /// PartUIDs is In and Out. The COM object fills or replaces the array the caller passes, so
        /// pass an array of ints (it may be empty) rather than expecting a fresh one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(228)]
        public virtual extern int GetWindowDisplayPartUIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array PartUIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(229)]
        public virtual extern int SetWindowDisplayPartUIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array PartUIDs);
        /// <summary>
        /// FileName is marshalled as a BSTR, and the COM object writes the file at that path.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(230)]
        public virtual extern int SaveWindowToBitmap([In] int Index, [In] EWindowColourMode WindowColourMode, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// The plural Save* methods take no Index and act on the windows as a group. The singular
        /// forms act on one window.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(231)]
        public virtual extern int SaveWindowsToBitmap([In] EWindowColourMode WindowColourMode, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(232)]
        public virtual extern int SaveWindowToClipboard([In] int Index, [In] EWindowColourMode WindowColourMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(233)]
        public virtual extern int SaveWindowsToClipboard([In] EWindowColourMode WindowColourMode);
        /// <summary>
        /// The metafile savers take no colour mode, unlike the bitmap and clipboard savers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(234)]
        public virtual extern int SaveWindowToMetafile([In] int Index, [In, MarshalAs(UnmanagedType.BStr)] string FileName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(235)]
        public virtual extern int SaveWindowsToMetafile([In, MarshalAs(UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// DispId 237 is shared by get_View and set_View, making this one indexed property.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(237)]
        public virtual extern EView get_View([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(237)]
        public virtual extern void set_View([In] int Index, [In] EView Value);
        /// <summary>
        /// The WorkPlaneIndex, StoryIndex and ActiveStoryIndex accessor pairs each share one DispId
        /// (238, 239, 240). Index selects the window; Value is the property's own number.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(238)]
        public virtual extern int get_WorkPlaneIndex([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(238)]
        public virtual extern void set_WorkPlaneIndex([In] int Index, [In] int Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(239)]
        public virtual extern int get_StoryIndex([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(239)]
        public virtual extern void set_StoryIndex([In] int Index, [In] int Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(240)]
        public virtual extern int get_ActiveStoryIndex([In] int Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(240)]
        public virtual extern void set_ActiveStoryIndex([In] int Index, [In] int Value);
        /// <summary>
        /// The getter uses a plain out Array, so whatever the caller passes is ignored and the COM
        /// object supplies the array. The matching setter uses ref with In and Out, so its array is
        /// read and may also be replaced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(241)]
        public virtual extern int GetVisibleLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array VisibleLayerIDs);
        /// <summary>
        /// Elements must be 32-bit ints to match VT_I4.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(242)]
        public virtual extern int SetVisibleLayerIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array VisibleLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(243)]
        public virtual extern int GetDetectedLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array DetectedLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(244)]
        public virtual extern int SetDetectedLayerIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array DetectedLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(245)]
        public virtual extern int GetLockedLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LockedLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(246)]
        public virtual extern int SetLockedLayerIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LockedLayerIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(247)]
        public virtual extern int GetVisibleStructuralGridIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array StructuralGridIDs);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(248)]
        public virtual extern int SetVisibleStructuralGridIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array StructuralGridIDs);
        /// <summary>
        /// The rectangle is In and Out, so the returned struct replaces the caller's copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(249)]
        public virtual extern int GetWorldRectangle([In] int Index, [In, Out] ref RWorldRectangle WorldRectangle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(250)]
        public virtual extern int SetWorldRectangle([In] int Index, [In, Out] ref RWorldRectangle WorldRectangle);
        /// <summary>
        /// Takes no Index, so the redraw is not tied to a single window.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(251)]
        public virtual extern int ReDraw();
        /// <summary>
        /// Same out and ref pattern as the layer ID accessors: the getter returns a new array, and
        /// the setter's array is read and may be replaced.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(252)]
        public virtual extern int GetVisibleSectionIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(253)]
        public virtual extern int SetVisibleSectionIDs([In] int Index, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// The _V153 methods differ from the unsuffixed ones only in the parameter struct,
        /// RExtendedDisplayParameters_V153. They have separate DispIds (254 to 267), so the two
        /// families cannot be swapped and each must be given its own struct type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(254)]
        public virtual extern int GetStaticDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(255)]
        public virtual extern int GetBucklingDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(256)]
        public virtual extern int GetVibrationDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(257)]
        public virtual extern int GetDynamicDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(258)]
        public virtual extern int GetRCDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(259)]
        public virtual extern int GetSteelDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(260)]
        public virtual extern int GetTimberDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(261)]
        public virtual extern int SetStaticDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(262)]
        public virtual extern int SetBucklingDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(263)]
        public virtual extern int SetVibrationDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(264)]
        public virtual extern int SetDynamicDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(265)]
        public virtual extern int SetRCDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(266)]
        public virtual extern int SetSteelDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(267)]
        public virtual extern int SetTimberDesignDisplayParameters_V153([In] int Index, [In, Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// The Switch property is indexed by two values, window then switch, and get_Switch and
        /// set_Switch share DispId 268. The value is ELongBoolean rather than bool, so it crosses
        /// as the COM enum, not as a marshalled Boolean.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(268)]
        public virtual extern ELongBoolean get_Switch([In] int WindowIndex, [In] int SwitchIndex);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(268)]
        public virtual extern void set_Switch([In] int WindowIndex, [In] int SwitchIndex, [In] ELongBoolean Value);
        /// <summary>
        /// Takes RCommonDisplayParameters_V161 under its own DispId, 269. It is separate from
        /// GetCommonDisplayParameters, which uses 207.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(269)]
        public virtual extern int GetCommonDisplayParameters_V161([In, Out] ref RCommonDisplayParameters_V161 CommonDisplayParameters);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(270)]
        public virtual extern int SetCommonDisplayParameters_V161([In, Out] ref RCommonDisplayParameters_V161 CommonDisplayParameters);
        /// <summary>
        /// ResultCase is In and Out and is filled in for the window at Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(271)]
        public virtual extern int GetResultCase([In] int Index, [In, Out] ref RResultCase ResultCase);
        /// <summary>
        /// The _V181 static setter adds a LoadLevel input between the UID and SectionIds. Argument
        /// order matters because COM matches these by position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(272)]
        public virtual extern int SetStaticDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Returns LoadLevel through an extra out parameter, unlike the _V153 static getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(273)]
        public virtual extern int GetStaticDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// The plain _V181 design getters return no LoadLevel. The _2_V181 forms (DispIds 280 to
        /// 285) are the ones that add it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(274)]
        public virtual extern int GetRCDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(275)]
        public virtual extern int GetSteelDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(276)]
        public virtual extern int GetTimberDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(277)]
        public virtual extern int SetRCDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(278)]
        public virtual extern int SetSteelDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(279)]
        public virtual extern int SetTimberDesignDisplayParameters_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// Same as GetRCDesignDisplayParameters_V181, plus the LoadLevel out parameter placed
        /// before SectionIds.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(280)]
        public virtual extern int GetRCDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(281)]
        public virtual extern int GetSteelDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(282)]
        public virtual extern int GetTimberDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        /// <summary>
        /// The setter counterpart, taking LoadLevel as an input in the same position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(283)]
        public virtual extern int SetRCDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(284)]
        public virtual extern int SetSteelDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(285)]
        public virtual extern int SetTimberDesignDisplayParameters_2_V181([In] int Index, [In, Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
        [DispId(201)]
        public virtual extern int Count { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(0)]
        public virtual extern AxisVMWindow this[[In] int Index] { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(202)]
        public virtual extern int ActiveWindowIndex { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(203)]
        public virtual extern object ActiveWindow { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.IDispatch)] get; }
    }
}
