namespace AxisVM
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// This interface is declared with ComImport and a dual type-library flag. Its method
    /// declaration order therefore fixes the vtable slot each call uses. Inserting, removing or
    /// reordering members shifts every later slot, so early-bound calls would reach the wrong
    /// native method. DispIds matter only for late-bound (IDispatch) callers. They must stay unique
    /// and unchanged, and must never be reassigned to a different signature. Almost every member
    /// returns an int status code, and exceptions are not the only failure signal, so callers
    /// should check that value. All ID arrays cross the boundary as SAFEARRAYs of VT_I4, so they
    /// must hold Int32 elements. An array of another element type, or one that is not
    /// one-dimensional, will not marshal as the declared subtype.
    /// </summary>
    [Guid("1A8A7F03-4AD3-4BDA-8090-7B732B140415")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface IAxisVMWindow
    {
        
        // 概要:
        //     Creates an additional view of the active window.
        //
        // パラメーター:
        //   WindowSplit:
        //     Window split option. The ewshInvalid value cannot be used, and leads to error.
        //
        //   SplitPos:
        //     Position of window splitting (in pixels), measured from left or top.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(201)]
        int Duplicate([In()] EWindowSplit WindowSplit, [In()] double SplitPos);
        
        // 概要:
        //     Closes the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(202)]
        int Remove();
        
        // 概要:
        //     Gets the static display parameters of the window. Static: the model is displayed
        //     without considering its deformed shape.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. The input value depends
        //     on the LoadCaseResultType field of the input ExtendedDisplayParameters structure.
        //     In the case of ECAT_Combination or ECAT_Envelope the uids of the combinations/envelopes
        //     are used. In the case of ECAT_LoadCase before the first run of the analysis or
        //     after the model was modified indexes should be specified representing the sorting
        //     order of the load cases. In the case of ECAT_LoadCase after a successful analysis
        //     uids are used. AxisVM X5 Rel. 1: depending on the nUID parameter of CWindow::SetStaticDisplayParameters_V151
        //     method arguments may be indices or UIDs.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(203)]
        int GetStaticDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the linear / non-linear buckling display parameters of the window. Buckling:
        //     displaying deformed shape corresponding to given buckling modeshape of the given
        //     load case or combination.
        //
        // パラメーター:
        //   LoadCaseOrCombinationId:
        //     Output parameter. Ignored in non-linear buckling analysis. Unique ID of the load
        //     case or combination.
        //
        //   ModeShapeId:
        //     Unique ID of buckling mode-shape.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(204)]
        int GetBucklingDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the vibration display parameters of the window. Vibration: displaying deformed
        //     shape corresponding to given vibration modeshape of the given load case or combination.
        //
        // パラメーター:
        //   LoadCaseOrCombinationId:
        //     Output parameter. Unique ID of the load case or combination.
        //
        //   ModeShapeId:
        //     Unique ID of vibration mode-shape.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(205)]
        int GetVibrationDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the time history or response spectrum dynamic response display parameters
        //     of the window.
        //
        // パラメーター:
        //   DynamicLoadCaseOrEnvelopeUID:
        //     Unique ID of the dynamic load case or envelope.
        //
        //   TimeStepId:
        //     Time Step ID or response spectrum element frequency ID.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(206)]
        int GetDynamicDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the reinforced concrete design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(207)]
        int GetRCDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the steel design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(208)]
        int GetSteelDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets the timber design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(209)]
        int GetTimberDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Gets model render options, labelling switches, global display switches.
        //
        // 参照:
        //     F:AxisVM.EWindowSwitch
        [DispId(210)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetDisplayOptions([In(), Out()] ref RShowSymbols ShowSymbols, [In(), Out()] ref RShowLabels ShowLabels, [In(), Out()] ref RShowSwitches ShowSwitches);
        
        // 概要:
        //     Sets the static display parameters of the window. Static: the model is displayed
        //     without considering its deformed shape.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. The input value depends
        //     on the LoadCaseResultType field of the input ExtendedDisplayParameters structure.
        //     In the case of ECAT_Combination or ECAT_Envelope the uids of the combinations/envelopes
        //     are used. In the case of ECAT_LoadCase before the first run of the analysis or
        //     after the model was modified indexes should be specified representing the sorting
        //     order of the load cases. In the case of ECAT_LoadCase after a successful analysis
        //     uids are used. AxisVM X5 Rel. 1: depending on the nUID parameter of CWindow::SetStaticDisplayParameters_V151
        //     method arguments may be indices or UIDs.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be calculated and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(211)]
        int SetStaticDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the linear / non-linear buckling display parameters of the window. Buckling:
        //     displaying deformed shape corresponding to given buckling modeshape of the given
        //     load case or combination.
        //
        // パラメーター:
        //   LoadCaseOrCombinationId:
        //     Ignored in nonlinear buckling analysis. Unique ID of the load case or combination.
        //
        //   ModeShapeId:
        //     Unique ID of buckling mode-shape.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(212)]
        int SetBucklingDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationId, [In()] int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the vibration display parameters of the window. Vibration: displaying deformed
        //     shape corresponding to given vibration modeshape of the given load case or combination.
        //
        // パラメーター:
        //   LoadCaseOrCombinationId:
        //     Unique ID of the load case or combination.
        //
        //   ModeShapeId:
        //     Unique ID of vibration mode-shape.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(213)]
        int SetVibrationDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationId, [In()] int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the time history or response spectrum dynamic response display parameters
        //     of the window.
        //
        // パラメーター:
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(214)]
        int SetDynamicDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int DynamicLoadCaseOrEnvelopeUID, [In()] int TimeStepId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the reinforced concrete design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(215)]
        int SetRCDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the steel design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(216)]
        int SetSteelDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Sets the timber design display parameters of the window.
        //
        // パラメーター:
        //   LoadCaseOrCombinationOrEnvelopeUID:
        //     Specifies the uid of load case, load combination or envelope. In the case of ECAT_Combination
        //     or ECAT_Envelope the uids of the combinations/envelopes are used. In the case of
        //     ECAT_LoadCase before the first run of the analysis or after the model was modified
        //     indexes should be specified representing the sorting order of the load cases. In
        //     the case of ECAT_LoadCase after a successful analysis uids are used.
        //
        //   SectionIds:
        //     Specifies the IDs of section (parent line of min 2D) results which results will
        //     be computed and displayed.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(217)]
        int SetTimberDesignDisplayParameters([In(), Out()] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        // 概要:
        //     Changes model render options, labelling switches, global display switches.
        //
        // 参照:
        //     F:AxisVM.EWindowSwitch
        [DispId(218)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetDisplayOptions([In(), Out()] ref RShowSymbols ShowSymbols, [In(), Out()] ref RShowLabels ShowLabels, [In(), Out()] ref RShowSwitches ShowSwitches);
        
        // 概要:
        //     Gets the part attached to the specified window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(220)]
        int GetWindowDisplayPartUIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array PartUIDs);
        
        // 概要:
        //     Sets the part attached to the specified window.
        [DispId(221)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetWindowDisplayPartUIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array PartUIDs);
        
        // 概要:
        //     Saves the active window into a bitmap file.
        //
        // パラメーター:
        //   WindowColourMode:
        //     Specifies the window colour mode of the output picture. The ewcmInvalid value cannot
        //     be used, and leads to error.
        //
        //   FileName:
        //     Specifies the filename of the rendered picture.
        [DispId(222)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SaveWindowToBitmap([In()] EWindowColourMode WindowColourMode, [In(), MarshalAs(UnmanagedType.BStr)] string FileName);
        
        // 概要:
        //     Gets the current window device coordinates of any world space point in pixels,
        //     with respect to the last rendered window image.
        [DispId(225)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetPixelPosition([In(), Out()] ref RPoint3d P, out int Left, out int Top);
        
        // 概要:
        //     Saves the active window into the clipboard in enhanced metafile format.
        //
        // パラメーター:
        //   WindowColourMode:
        //     Specifies the window colour mode of the output picture. The ewcmInvalid value cannot
        //     be used, and leads to error.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(226)]
        int SaveWindowToClipboard([In()] EWindowColourMode WindowColourMode);
        
        // 概要:
        //     Saves the active window into an EMF metafile file.
        //
        // パラメーター:
        //   FileName:
        //     Specifies the filename of the saved picture.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(227)]
        int SaveWindowToMetafile([In(), MarshalAs(UnmanagedType.BStr)] string FileName);
        
        // 概要:
        //     Returns with the visible layer IDs.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(233)]
        int GetVisibleLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array VisibleLayerIDs);
        
        // 概要:
        //     Sets the visible layers in the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(234)]
        int SetVisibleLayerIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array VisibleLayerIDs);
        
        // 概要:
        //     Returns with the detected layer IDs.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(235)]
        int GetDetectedLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array DetectedLayerIDs);
        
        // 概要:
        //     Sets the detectable layers in the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(236)]
        int SetDetectedLayerIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array DetectedLayerIDs);
        
        // 概要:
        //     Returns with the locked layer IDs.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(237)]
        int GetLockedLayerIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array LockedLayerIDs);
        
        // 概要:
        //     Sets the locked layers in the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(238)]
        int SetLockedLayerIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array LockedLayerIDs);
        
        // 概要:
        //     Returns with the visible structural grids in the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(239)]
        int GetVisibleStructuralGridIDs([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] out System.Array VisibleStructuralGridIDs);
        
        // 概要:
        //     Visibles the specified structural grids in the active window.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(240)]
        int SetVisibleStructuralGridIDs([In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array VisibleStructuralGridIDs);
        
        // 概要:
        //     Gets the window world rectangle.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(241)]
        int GetWorldRectangle([In(), Out()] ref RWorldRectangle WorldRectangle);
        
        // 概要:
        //     Sets the window world rectangle.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(242)]
        int SetWorldRectangle([In(), Out()] ref RWorldRectangle WorldRectangle);
        
        // 概要:
        //     Redraws the content of the active view (reruns the render process).
        [DispId(243)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int ReDraw();
        
        // 概要:
        //     Pans (with zooming) the window to the view center point.
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(244)]
        int PanToCoord([In(), Out()] ref RPoint3d Coord, [In()] ELongBoolean MoveCursor);
        
        /// <summary>
        /// This overload takes RExtendedDisplayParameters_V153 rather than
        /// RExtendedDisplayParameters. The two structures are marshaled by layout, so each must be
        /// passed to its matching overload; a structure of one layout cannot be given to the other.
        /// ExtendedDisplayParameters is ref [In, Out], so the caller must initialise it before the
        /// call and the call may overwrite it. SectionIds is also ref [In, Out]. The native side
        /// may replace the array, so re-read the variable after the call instead of holding an
        /// earlier reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(245)]
        int GetStaticDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the buckling getter for the _V153 structure. As in GetBucklingDisplayParameters,
        /// LoadCaseOrCombinationId and ModeShapeId are pure outputs, so any value already in them
        /// is discarded. The parameter order is load case first, then mode shape. Both are ints, so
        /// swapping them still compiles but gives wrong results.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(246)]
        int GetBucklingDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the vibration getter for the _V153 structure. Its signature matches the buckling
        /// one exactly, so a mix-up between the two compiles without error. Only the DispId and
        /// vtable slot tell them apart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(247)]
        int GetVibrationDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the dynamic getter for the _V153 structure. The first out value is a dynamic
        /// load case or envelope UID. The second is a time step ID, or a response spectrum
        /// frequency ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(248)]
        int GetDynamicDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the concrete design getter for the _V153 structure. The returned ID is
        /// interpreted according to the LoadCaseResultType in ExtendedDisplayParameters, as
        /// described for GetRCDesignDisplayParameters. Unlike the _2_V181 variant, it has no load
        /// level.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(249)]
        int GetRCDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the steel design getter for the _V153 structure. It follows the same ID rules as
        /// the concrete design getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(250)]
        int GetSteelDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the timber design getter for the _V153 structure. It follows the same ID rules
        /// as the concrete design getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(251)]
        int GetTimberDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the static setter for the _V153 structure. The ID is passed by value, and
        /// whether it is read as an index or a UID depends on LoadCaseResultType and on whether the
        /// analysis is current. The structure and SectionIds are still ref [In, Out], so the call
        /// may change the caller's copies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(252)]
        int SetStaticDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the buckling setter for the _V153 structure. LoadCaseOrCombinationId is ignored
        /// for non-linear buckling, but it must still be supplied.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(253)]
        int SetBucklingDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationId, [In()] int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the vibration setter for the _V153 structure. It has the same argument order as
        /// the buckling setter: load case or combination, then mode shape.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(254)]
        int SetVibrationDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationId, [In()] int ModeShapeId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the dynamic setter for the _V153 structure. It takes a dynamic load case or
        /// envelope UID and a time step or frequency ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(255)]
        int SetDynamicDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int DynamicLoadCaseOrEnvelopeUID, [In()] int TimeStepId, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the concrete design setter for the _V153 structure. Its ID rules are the same as
        /// in SetRCDesignDisplayParameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(256)]
        int SetRCDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the steel design setter for the _V153 structure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(257)]
        int SetSteelDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the timber design setter for the _V153 structure.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(258)]
        int SetTimberDesignDisplayParameters_V153([In(), Out()] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// ResultCase is ref [In, Out], so it must be initialised by the caller and is filled in by
        /// the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(260)]
        int GetResultCase([In(), Out()] ref RResultCase ResultCase);
        
        /// <summary>
        /// This member returns ELongBoolean directly instead of an int status code. It therefore
        /// gives no separate signal that the call failed.
        /// </summary>
        [DispId(261)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ELongBoolean HasColorLegend();
        
        /// <summary>
        /// This static setter for the _V181 structure adds a LoadLevel argument, placed between the
        /// case ID and SectionIds. Positional callers must keep that order. There is no static
        /// _2_V181 variant, because this overload already carries the load level.
        /// </summary>
        [DispId(263)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetStaticDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In()] int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This is the static getter for the _V181 structure. It also returns LoadLevel as an out
        /// value after the case ID.
        /// </summary>
        [DispId(265)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetStaticDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This concrete design getter takes the _V181 structure but returns no load level. Use
        /// GetRCDesignDisplayParameters_2_V181 when the load level is needed.
        /// </summary>
        [DispId(266)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetRCDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This steel design getter takes the _V181 structure and returns no load level. The _2_
        /// variant adds one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(267)]
        int GetSteelDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This timber design getter takes the _V181 structure and returns no load level. The _2_
        /// variant adds one.
        /// </summary>
        [DispId(268)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetTimberDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This concrete design setter takes the _V181 structure and no load level.
        /// SetRCDesignDisplayParameters_2_V181 accepts one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(269)]
        int SetRCDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This steel design setter takes the _V181 structure and no load level.
        /// </summary>
        [DispId(270)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetSteelDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This timber design setter takes the _V181 structure and no load level.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(271)]
        int SetTimberDesignDisplayParameters_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This concrete design getter takes the _V181 structure and also returns LoadLevel, after
        /// the case ID and before SectionIds.
        /// </summary>
        [DispId(272)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetRCDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This steel design getter takes the _V181 structure and also returns LoadLevel.
        /// </summary>
        [DispId(273)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetSteelDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This timber design getter takes the _V181 structure and also returns LoadLevel.
        /// </summary>
        [DispId(274)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetTimberDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This concrete design setter takes the _V181 structure and an explicit LoadLevel, placed
        /// between the case ID and SectionIds.
        /// </summary>
        [DispId(275)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int SetRCDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In()] int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This steel design setter takes the _V181 structure and an explicit LoadLevel.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(276)]
        int SetSteelDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In()] int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        
        /// <summary>
        /// This timber design setter takes the _V181 structure and an explicit LoadLevel. As the
        /// last declared member, it is the only place where a new member could be added without
        /// shifting existing vtable slots.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(277)]
        int SetTimberDesignDisplayParameters_2_V181([In(), Out()] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In()] int LoadCaseOrCombinationOrEnvelopeUID, [In()] int LoadLevel, [In(), Out(), MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_I4)] ref System.Array SectionIds);
        [DispId(278)]
        int Height { get; }
    }
}
