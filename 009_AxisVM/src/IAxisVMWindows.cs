/*
 * Declares a COM interface that the runtime binds to an existing server object. Through it,
 * managed code can duplicate and remove numbered windows, read or write their display settings,
 * view, layers and sections, and export their images. Almost every member takes an int window
 * index first and returns an int produced by the server. Display settings travel in structs passed
 * by reference in both directions, so the usual pattern is a Get call to fill a struct, edits to
 * its fields, then the matching Set call with the same index. Lists of IDs cross the boundary as
 * SAFEARRAYs of 32-bit integers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// ComImport with the Guid tells the CLR there is no managed implementation: casting a COM
	/// object to this interface issues a QueryInterface for that GUID. The dual and dispatchable
	/// flags mean the server offers both a vtable and IDispatch. Member order here must match the
	/// server's vtable layout, and each DispId must match its dispatch ID. Reordering or
	/// renumbering members breaks calls at runtime, not at compile time.
	/// </summary>
	[ComImport]
	[Guid("7E8EA2B1-09F8-45C9-A10E-58EC5B904051")]
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IAxisVMWindows
	{
		/// <summary>
		/// InternalCall with MethodCodeType.Runtime, repeated on each method, marks the body as a
		/// runtime-generated COM call stub. No member uses PreserveSig, so a failure HRESULT
		/// becomes an exception and the int returned is the server's retval. Besides the source
		/// Index, Duplicate passes an EWindowSplit value and a double position, with no range check
		/// on the managed side.
		/// </summary>
		[DispId(205)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int Duplicate([In] int Index, [In] EWindowSplit WindowSplit, [In] double SplitPos);

		/// <summary>
		/// Takes only a window index. Every other per-window member also addresses windows by
		/// index, so compare cached indices against Count after calling this.
		/// </summary>
		[DispId(206)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int Remove([In] int Index);

		/// <summary>
		/// Common parameters take no window index, unlike the per-window calls below. The struct is
		/// marshalled to the server and copied back, so it must be a valid value before the call.
		/// </summary>
		[DispId(207)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetCommonDisplayParameters([In] [Out] ref RCommonDisplayParameters CommonDisplayParameters);

		/// <summary>
		/// The setter also takes the struct by ref in and out, so the caller's copy may come back
		/// altered by the server.
		/// </summary>
		[DispId(208)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetCommonDisplayParameters([In] [Out] ref RCommonDisplayParameters CommonDisplayParameters);

		/// <summary>
		/// The Get*DisplayParameters family shares one shape: a window index, an
		/// extended-parameters struct copied in and back, one or two result selectors as out ints,
		/// and a SectionIds SAFEARRAY of VT_I4 passed by ref. Because SectionIds is ref rather than
		/// out, the caller must pass an Array variable and the server may replace it, so read it
		/// after the call.
		/// </summary>
		[DispId(209)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetStaticDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Differs from the static getter by returning two selectors, a load case or combination id
		/// and a mode shape id, instead of one UID.
		/// </summary>
		[DispId(210)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetBucklingDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Same signature as the buckling getter; the two are told apart only by the dispatch ID
		/// the call carries.
		/// </summary>
		[DispId(211)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetVibrationDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Here the two out selectors are a dynamic load case or envelope UID and a time step id.
		/// </summary>
		[DispId(212)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetDynamicDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The RC, steel and timber design getters have exactly the static getter's shape; only the
		/// DispId decides which display is read.
		/// </summary>
		[DispId(213)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetRCDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(214)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetSteelDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(215)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetTimberDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Three structs (symbols, labels and switches) are each passed by ref in and out for one
		/// window. All three must be supplied even when only one is of interest.
		/// </summary>
		[DispId(216)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetDisplayOptions([In] int Index, [In] [Out] ref RShowSymbols ShowSymbols, [In] [Out] ref RShowLabels ShowLabels, [In] [Out] ref RShowSwitches ShowSwitches);

		/// <summary>
		/// Each Set*DisplayParameters mirrors its getter but takes the selectors as plain [In]
		/// ints. A struct filled by the matching getter is the natural input, since the setter
		/// receives every field, not just the edited ones.
		/// </summary>
		[DispId(217)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetStaticDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Both the load case or combination id and the mode shape id must be passed; no overload
		/// here leaves either out.
		/// </summary>
		[DispId(218)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetBucklingDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(219)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVibrationDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Takes the dynamic load case or envelope UID and the time step id, in that order, as
		/// separate ints.
		/// </summary>
		[DispId(220)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetDynamicDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(221)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetRCDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(222)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetSteelDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(223)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetTimberDesignDisplayParameters([In] int Index, [In] [Out] ref RExtendedDisplayParameters ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Writes the three option structs for one window; GetDisplayOptions on the same index
		/// gives a filled starting point.
		/// </summary>
		[DispId(224)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetDisplayOptions([In] int Index, [In] [Out] ref RShowSymbols ShowSymbols, [In] [Out] ref RShowLabels ShowLabels, [In] [Out] ref RShowSwitches ShowSwitches);

		/// <summary>
		/// Uses the same three structs as the per-window pair but no index, so these read and write
		/// one set not tied to any window.
		/// </summary>
		[DispId(225)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetDefaultDisplayOptions([In] [Out] ref RShowSymbols ShowSymbols, [In] [Out] ref RShowLabels ShowLabels, [In] [Out] ref RShowSwitches ShowSwitches);

		[DispId(226)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetDefaultDisplayOptions([In] [Out] ref RShowSymbols ShowSymbols, [In] [Out] ref RShowLabels ShowLabels, [In] [Out] ref RShowSwitches ShowSwitches);

		/// <summary>
		/// C# cannot declare indexed properties other than the indexer, so the COM property
		/// Display, indexed by window, appears as a get_/set_ pair sharing DispId 227. Late-bound
		/// callers see one property. The same pattern holds for View, WorkPlaneIndex, StoryIndex,
		/// ActiveStoryIndex and Switch.
		/// </summary>
		[DispId(227)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		EDisplay get_Display([In] int Index);

		/// <summary>
		/// Returns void, so no int result reaches the caller; a failing call surfaces only as an
		/// exception.
		/// </summary>
		[DispId(227)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_Display([In] int Index, [In] EDisplay Value);

		/// <summary>
		/// The part UID array is passed by ref, so the caller supplies an Array variable that the
		/// server may fill or replace.
		/// </summary>
		[DispId(228)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetWindowDisplayPartUIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array PartUIDs);

		/// <summary>
		/// The setter sends the array through the same ref channel, so the caller's variable may
		/// hold a different array afterwards.
		/// </summary>
		[DispId(229)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetWindowDisplayPartUIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array PartUIDs);

		/// <summary>
		/// FileName is marshalled as a BSTR and the colour mode comes from EWindowColourMode. The
		/// plural variant below has no index parameter.
		/// </summary>
		[DispId(230)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowToBitmap([In] int Index, [In] EWindowColourMode WindowColourMode, [In] [MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// Without an index, this call is not aimed at a single window the way SaveWindowToBitmap
		/// is.
		/// </summary>
		[DispId(231)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowsToBitmap([In] EWindowColourMode WindowColourMode, [In] [MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// The clipboard variants drop FileName but keep the colour mode.
		/// </summary>
		[DispId(232)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowToClipboard([In] int Index, [In] EWindowColourMode WindowColourMode);

		[DispId(233)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowsToClipboard([In] EWindowColourMode WindowColourMode);

		/// <summary>
		/// Metafile export takes no colour mode argument, unlike the bitmap and clipboard calls.
		/// </summary>
		[DispId(234)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowToMetafile([In] int Index, [In] [MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(235)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SaveWindowsToMetafile([In] [MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// View is an indexed EView property, exposed as an accessor pair on one DispId.
		/// </summary>
		[DispId(237)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		EView get_View([In] int Index);

		[DispId(237)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_View([In] int Index, [In] EView Value);

		/// <summary>
		/// Both the index and the value are plain ints here: the first argument picks the window
		/// and the second is the work plane index. Swapping them still compiles, so keep the order
		/// straight.
		/// </summary>
		[DispId(238)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_WorkPlaneIndex([In] int Index);

		[DispId(238)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_WorkPlaneIndex([In] int Index, [In] int Value);

		/// <summary>
		/// StoryIndex and ActiveStoryIndex have separate DispIds (239 and 240), and nothing on this
		/// side links a write to one with the other.
		/// </summary>
		[DispId(239)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_StoryIndex([In] int Index);

		[DispId(239)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_StoryIndex([In] int Index, [In] int Value);

		[DispId(240)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_ActiveStoryIndex([In] int Index);

		[DispId(240)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_ActiveStoryIndex([In] int Index, [In] int Value);

		/// <summary>
		/// The layer, grid and section ID getters use out, so the server allocates the SAFEARRAY
		/// and any array previously held in the variable is discarded. The matching setters use
		/// ref, so the caller's array is sent and may come back changed.
		/// </summary>
		[DispId(241)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetVisibleLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array VisibleLayerIDs);

		[DispId(242)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVisibleLayerIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array VisibleLayerIDs);

		/// <summary>
		/// Detected layers follow the same out-get, ref-set split as visible layers.
		/// </summary>
		[DispId(243)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetDetectedLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array DetectedLayerIDs);

		[DispId(244)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetDetectedLayerIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array DetectedLayerIDs);

		/// <summary>
		/// Locked layers use the same pattern, with their own DispIds 245 and 246.
		/// </summary>
		[DispId(245)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetLockedLayerIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array LockedLayerIDs);

		[DispId(246)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetLockedLayerIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array LockedLayerIDs);

		/// <summary>
		/// Structural grid IDs are also VT_I4 SAFEARRAYs, read with out and written with ref.
		/// </summary>
		[DispId(247)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetVisibleStructuralGridIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array StructuralGridIDs);

		[DispId(248)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVisibleStructuralGridIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array StructuralGridIDs);

		/// <summary>
		/// RWorldRectangle is passed by ref both ways for get and set. Reading first and adjusting
		/// fields avoids sending an uninitialised struct to the setter.
		/// </summary>
		[DispId(249)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetWorldRectangle([In] int Index, [In] [Out] ref RWorldRectangle WorldRectangle);

		[DispId(250)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetWorldRectangle([In] int Index, [In] [Out] ref RWorldRectangle WorldRectangle);

		/// <summary>
		/// The only method with no arguments, so it names no window index.
		/// </summary>
		[DispId(251)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int ReDraw();

		/// <summary>
		/// Sections follow the same out-get, ref-set split as layers.
		/// </summary>
		[DispId(252)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetVisibleSectionIDs([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] out Array SectionIds);

		[DispId(253)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVisibleSectionIDs([In] int Index, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The _V153 methods repeat the getters and setters above with
		/// RExtendedDisplayParameters_V153 in place of RExtendedDisplayParameters. The marshaller
		/// copies a struct by its declared layout, so one family's struct cannot be passed to the
		/// other's methods. The distinct DispIds let the server tell which layout arrived.
		/// </summary>
		[DispId(254)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetStaticDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(255)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetBucklingDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(256)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetVibrationDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationId, out int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(257)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetDynamicDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int DynamicLoadCaseOrEnvelopeUID, out int TimeStepId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(258)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetRCDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(259)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetSteelDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(260)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetTimberDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The _V153 setters keep the plain-int selector arguments of their non-suffixed
		/// counterparts.
		/// </summary>
		[DispId(261)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetStaticDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(262)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetBucklingDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(263)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetVibrationDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationId, [In] int ModeShapeId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(264)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetDynamicDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int DynamicLoadCaseOrEnvelopeUID, [In] int TimeStepId, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(265)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetRCDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(266)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetSteelDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(267)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetTimberDesignDisplayParameters_V153([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V153 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// Switch is indexed by two ints, window then switch, and swapping them compiles. The value
		/// is an ELongBoolean enum rather than a .NET bool.
		/// </summary>
		[DispId(268)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		ELongBoolean get_Switch([In] int WindowIndex, [In] int SwitchIndex);

		[DispId(268)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_Switch([In] int WindowIndex, [In] int SwitchIndex, [In] ELongBoolean Value);

		/// <summary>
		/// Takes no window index, like the first common pair, but carries
		/// RCommonDisplayParameters_V161.
		/// </summary>
		[DispId(269)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetCommonDisplayParameters_V161([In] [Out] ref RCommonDisplayParameters_V161 CommonDisplayParameters);

		[DispId(270)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetCommonDisplayParameters_V161([In] [Out] ref RCommonDisplayParameters_V161 CommonDisplayParameters);

		/// <summary>
		/// Reads one window's RResultCase into a struct passed by ref in and out.
		/// </summary>
		[DispId(271)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetResultCase([In] int Index, [In] [Out] ref RResultCase ResultCase);

		/// <summary>
		/// Adds a LoadLevel int after the load case UID and uses RExtendedDisplayParameters_V181.
		/// </summary>
		[DispId(272)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetStaticDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The getter returns LoadLevel as a second out value alongside the UID.
		/// </summary>
		[DispId(273)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetStaticDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// These _V181 design getters and setters keep the single-selector shape; the _2_V181 group
		/// further down adds LoadLevel.
		/// </summary>
		[DispId(274)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetRCDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(275)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetSteelDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(276)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetTimberDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(277)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetRCDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(278)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetSteelDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(279)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetTimberDesignDisplayParameters_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The _2_V181 design getters return LoadLevel as a second out value, as the static _V181
		/// getter does.
		/// </summary>
		[DispId(280)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetRCDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(281)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetSteelDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(282)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int GetTimberDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, out int LoadCaseOrCombinationOrEnvelopeUID, out int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		/// <summary>
		/// The _2_V181 design setters take LoadLevel as an [In] int after the UID, in the same
		/// order their getters return them.
		/// </summary>
		[DispId(283)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetRCDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(284)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetSteelDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);

		[DispId(285)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int SetTimberDesignDisplayParameters_2_V181([In] int Index, [In] [Out] ref RExtendedDisplayParameters_V181 ExtendedDisplayParameters, [In] int LoadCaseOrCombinationOrEnvelopeUID, [In] int LoadLevel, [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_I4)] ref Array SectionIds);
		/// <summary>
		/// These properties carry no MethodImpl attribute, yet they are still bound through COM
		/// because of ComImport on the interface. Count is read-only.
		/// </summary>
		[DispId(201)]
		int Count { get; }
		/// <summary>
		/// DispId 0 marks the default member, so late-bound clients can index the collection
		/// directly. The getter marshals the return as an interface pointer typed AxisVMWindow.
		/// </summary>
		[DispId(0)]
		AxisVMWindow this[[In] int Index] { [return: MarshalAs(UnmanagedType.Interface)] get; }
		/// <summary>
		/// Read and write; the value is a window index of the same kind as the Index arguments
		/// above.
		/// </summary>
		[DispId(202)]
		int ActiveWindowIndex { get; set; }
		/// <summary>
		/// Typed as object and marshalled as IDispatch, so callers get a late-bound reference and
		/// must cast it or use dynamic, unlike the AxisVMWindow-typed indexer.
		/// </summary>
		[DispId(203)]
		object ActiveWindow { [return: MarshalAs(UnmanagedType.IDispatch)] get; }
	}
}
