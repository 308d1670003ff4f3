// Event interfaces, delegates and sink helpers that the classes, sink helpers and event providers name.
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    /// <summary>
    /// Declares no members. ComVisible(false) keeps it out of what COM sees, so it only gives .NET
    /// types a name to implement or refer to.
    /// </summary>
    [ComVisible(false)]
    public interface IAxisVMAccelerationEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMActualReinforcementEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMApplicationEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMAttachmentsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMAttributesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCalcCrackWidthEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCalculatedReinforcementEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCalculationEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMColorLegendEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMColumnRebarsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrackWidthEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCriticalGroupCombinationsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrossSectionEditorEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrossSectionOptimizationEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrossSectionTableEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrossSectionTablesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCrossSectionsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCustomPartFolderEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMCustomPartsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDiaphragmEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDimensionsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDisplacementsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDomainSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDomainsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDomainsSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDrawingsLibraryEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMDynamicLoadFunctionsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMEdgeConnectionsEvents_Event { }
    /// <summary>
    /// Shares its name stem with IAxisVMEnvelopesEvents, but unlike that interface it has no Error
    /// member and carries no event by itself.
    /// </summary>
    [ComVisible(false)]
    public interface IAxisVMEnvelopesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLineSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLinesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLinkElementsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLoadCasesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLoadCombinationsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLoadGroupsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLoadPanelsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMLoadsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMaterialsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMembersEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMembersSupportsEvents_Event { }
    /// <summary>
    /// Empty like the others, even though IAxisVMModelsEvents below declares fifteen callbacks;
    /// those callbacks exist only on that dispatch interface.
    /// </summary>
    [ComVisible(false)]
    public interface IAxisVMModelsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMovingLoadOnBeamEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMovingLoadOnDomainEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMMovingLoadsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMNodalSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMNodesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMNodesSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMPushoverHingeFunctionsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRCBeamDesignEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRCBeamDesignMembersEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRCBeamDesignResultsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRCColumnCheckingEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRebarSteelGradesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMReferencesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMReinforcementCheckEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMReportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMResultsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMRigidBodiesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMShearCapacityEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSpectrumEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSpringParamEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSpringParamsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSteelDesignMembersEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMStrainsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMStructuralGridsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSurfaceSupportsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMSurfacesEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMTaskEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMTimberDesignMembersEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMVelocityEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMVerticalDisplacementsEvents_Event { }
    [ComVisible(false)]
    public interface IAxisVMVirtualBeamsEvents_Event { }
    /// <summary>
    /// Named without the Events suffix, matching IAxisVMWindLoad_EventProvider and
    /// IAxisVMWindLoad_SinkHelper.
    /// </summary>
    [ComVisible(false)]
    public interface IAxisVMWindLoad_Event { }
    [ComVisible(false)]
    public interface IAxisVMWindSubStructure_Event { }
    [ComVisible(false)]
    public interface IAxisVMWindowsEvents_Event { }
    /// <summary>
    /// The last of the member-less marker interfaces; each one carries the same single attribute
    /// and an empty body.
    /// </summary>
    [ComVisible(false)]
    public interface IAxisVMWorkplanesEvents_Event { }

    /// <summary>
    /// Dispatch-only, so the server reaches these members through IDispatch::Invoke by DispId. Only
    /// the ids 201 to 215 and the parameter types matter, not the declaration order.
    /// </summary>
    [ComImport, Guid("3DACC0C1-F4B8-4F5A-9A14-CFA158AF5CA3"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMModelsEvents
    {
        [DispId(201)]
        void Cleared();
        [DispId(202)]
        void Deleted([In] int id);
        /// <summary>
        /// This Error takes (code, info) at DispId 203, whereas the envelope, strain and
        /// crack-width events put their (Index, code) Error at 201.
        /// </summary>
        [DispId(203)]
        void Error([In] int code, [In] int info);
        [DispId(204)]
        void SelectionProcessingChanged([In] int id, [In] ELongBoolean value);
        [DispId(205)]
        void ModelLoaded([In] int id);
        [DispId(206)]
        void ModelSaved([In] int id, [In, MarshalAs(UnmanagedType.BStr)] string name, [In, MarshalAs(UnmanagedType.BStr)] string path);
        [DispId(207)]
        void ModelClosed([In] int id, [In, MarshalAs(UnmanagedType.BStr)] string name);
        [DispId(208)]
        void NewModel([In] int id);
        [DispId(209)]
        void ModelChanged([In] int id);
        /// <summary>
        /// The only callback with a by-ref argument. Because cancel is [In, Out], a value the sink
        /// writes is returned to the server when the call ends.
        /// </summary>
        [DispId(210)]
        void MainProgress([In] double progress, [In, Out] ref ELongBoolean cancel);
        /// <summary>
        /// Before display, buttons arrives as a plain int; AfterMessageDisplay instead reports a
        /// single EMessageDialogButton.
        /// </summary>
        [DispId(211)]
        void BeforeMessageDisplay([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In] EMessageDialogType dialogType, [In] int buttons);
        [DispId(212)]
        void AfterMessageDisplay([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In] EMessageDialogType dialogType, [In] EMessageDialogButton button);
        [DispId(213)]
        void DisplayedErrors([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In, MarshalAs(UnmanagedType.BStr)] string details);
        [DispId(214)]
        void FileChanged([In] int id);
        [DispId(215)]
        void DirectObjectDrawTaskChanged([In] int id, [In] ELongBoolean value);
    }

    /// <summary>
    /// Strains and crack-width events each declare just one member, Error at DispId 201, taking two
    /// ints.
    /// </summary>
    [ComImport, Guid("92224A42-518C-495E-BA4B-042D5EEE2DF1"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMStrainsEvents
    {
        [DispId(201)]
        void Error([In] int Index, [In] int ErrCode);
    }

    [ComImport, Guid("EBAA5E4A-A80E-478B-BE24-3D3FCB5CCCB5"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IAxisVMCalcCrackWidthEvents
    {
        [DispId(201)]
        void Error([In] int Index, [In] int ErrCode);
    }

    /// <summary>
    /// There is one delegate per IAxisVMModelsEvents member, with matching parameters, so a sink
    /// helper can pass arguments through unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ClearedEventHandler();
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_DeletedEventHandler([In] int id);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ErrorEventHandler([In] int code, [In] int info);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_SelectionProcessingChangedEventHandler([In] int id, [In] ELongBoolean value);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ModelLoadedEventHandler([In] int id);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ModelSavedEventHandler([In] int id, [In, MarshalAs(UnmanagedType.BStr)] string name, [In, MarshalAs(UnmanagedType.BStr)] string path);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ModelClosedEventHandler([In] int id, [In, MarshalAs(UnmanagedType.BStr)] string name);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_NewModelEventHandler([In] int id);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_ModelChangedEventHandler([In] int id);
    /// <summary>
    /// Keeps ref on cancel, so the handler writes to the same ELongBoolean variable the sink method
    /// received, and that value flows back out.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_MainProgressEventHandler([In] double progress, [In, Out] ref ELongBoolean cancel);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_BeforeMessageDisplayEventHandler([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In] EMessageDialogType dialogType, [In] int buttons);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_AfterMessageDisplayEventHandler([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In] EMessageDialogType dialogType, [In] EMessageDialogButton button);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_DisplayedErrorsEventHandler([In, MarshalAs(UnmanagedType.BStr)] string caption, [In, MarshalAs(UnmanagedType.BStr)] string text, [In, MarshalAs(UnmanagedType.BStr)] string details);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_FileChangedEventHandler([In] int id);
    [ComVisible(false)]
    public delegate void IAxisVMModelsEvents_DirectObjectDrawTaskChangedEventHandler([In] int id, [In] ELongBoolean value);
    /// <summary>
    /// Parameter names follow the Strains interface (ErrCode), but forwarding depends only on
    /// matching types and order.
    /// </summary>
    [ComVisible(false)]
    public delegate void IAxisVMStrainsEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);
    [ComVisible(false)]
    public delegate void IAxisVMCalcCrackWidthEvents_ErrorEventHandler([In] int Index, [In] int ErrCode);

    /// <summary>
    /// The object handed to a connection point. ClassInterfaceType.None gives it no class
    /// interface, so COM callers see only IAxisVMSpringParamEvents, and FHidden marks the class
    /// hidden in a type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMSpringParamEvents_SinkHelper : IAxisVMSpringParamEvents
    {
        /// <summary>
        /// Cookie for this sink's connection. Teardown passes it to IConnectionPoint.Unadvise, so
        /// it must hold the value Advise returned.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// One delegate field per event. A null field means no handler is attached, and the
        /// matching callback then does nothing.
        /// </summary>
        public IAxisVMSpringParamEvents_ClearedEventHandler m_ClearedDelegate;
        public IAxisVMSpringParamEvents_DeletedEventHandler m_DeletedDelegate;
        public IAxisVMSpringParamEvents_ErrorEventHandler m_ErrorDelegate;
        public void Cleared()
        {
            // An event the server raises while no .NET handler is attached is dropped here instead
            // of throwing NullReferenceException.
            if (m_ClearedDelegate != null) m_ClearedDelegate();
        }
        public void Deleted(int Index)
        {
            if (m_DeletedDelegate != null) m_DeletedDelegate(Index);
        }
        /// <summary>
        /// Forwards Index and ErrorCode in the order the server sent them.
        /// </summary>
        public void Error(int Index, int ErrorCode)
        {
            if (m_ErrorDelegate != null) m_ErrorDelegate(Index, ErrorCode);
        }
        /// <summary>
        /// The internal constructor means code outside this assembly cannot construct the helper.
        /// </summary>
        internal IAxisVMSpringParamEvents_SinkHelper() { }
    }

    /// <summary>
    /// A single-event sink: only Error is forwarded, through m_ErrorDelegate.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMCalcCrackWidthEvents_SinkHelper : IAxisVMCalcCrackWidthEvents
    {
        /// <summary>
        /// IAxisVMCalcCrackWidthEvents_EventProvider.Finalize reads this when it unadvises the
        /// sink.
        /// </summary>
        public int m_dwCookie;
        public IAxisVMCalcCrackWidthEvents_ErrorEventHandler m_ErrorDelegate;
        public void Error(int Index, int ErrCode)
        {
            // Same null guard as the spring-parameter sink, so with no handler attached the error
            // is ignored.
            if (m_ErrorDelegate != null) m_ErrorDelegate(Index, ErrCode);
        }
        internal IAxisVMCalcCrackWidthEvents_SinkHelper() { }
    }
}
