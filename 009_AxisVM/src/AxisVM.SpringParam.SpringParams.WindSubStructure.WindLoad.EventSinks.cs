/*
 * Connects .NET delegates to COM connection-point events raised by AxisVM objects. Each event
 * provider keeps a weak reference to the COM container and looks up one connection point by a
 * fixed interface GUID the first time a handler is added. Every added handler gets its own new
 * sink helper, which is advised on that connection point and kept in a list together with its
 * cookie. Removing a handler unadvises the first sink holding an equal delegate, and when that
 * sink was the last one, the connection point is released so the next add starts over. Sink
 * helpers implement the event interface and pass each server call to the single delegate they
 * hold; Dispose or the finalizer unadvises everything under the same lock on the provider.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security.Permissions;
namespace AxisVM {
    /// <summary>
    /// Provider for the SpringParam event interface: Cleared, Deleted and Error handlers are added
    /// and removed here, all sharing one connection point and one sink list.
    /// </summary>
    internal sealed class IAxisVMSpringParamEvents_EventProvider : IAxisVMSpringParamEvents_Event, IDisposable {
        /// <summary>
        /// Weak, so the provider does not keep the COM container alive; the container must still be
        /// alive whenever Init runs, because Init dereferences Target.
        /// </summary>
        private WeakReference m_wkConnectionPointContainer;
        /// <summary>
        /// Sinks advised so far, in the order they were added. It is null before the first add and
        /// again after the last sink is removed or all are released; remove and ReleaseSinks use
        /// that null to tell there is nothing to undo.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected; every add method tests this to decide whether Init must run
        /// first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;
        /// <summary>
        /// Fetches the connection point for the event interface named by the GUID below and starts
        /// an empty sink list; it is only called from the add methods, inside the lock.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            // The GUID is built from its 16-byte form and must match an event interface the
            // container exposes, or the FindConnectionPoint call below fails.
            System.Guid g1 = new System.Guid(new byte[] {172, 228, 176, 18, 249, 123, 180, 66, 131, 144, 48, 13, 203, 213, 66, 225});
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)this.m_wkConnectionPointContainer.Target).FindConnectionPoint(ref g1, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Each call creates a new sink with its own Advise connection, so adding the same handler
        /// twice gives two sinks and two calls per event.
        /// </summary>
        public void add_Cleared(IAxisVMSpringParamEvents_ClearedEventHandler value) {
            IAxisVMSpringParamEvents_SinkHelper eventSink;
            int cookie;
            try {
                // The provider instance itself is the lock shared by every add, remove and
                // ReleaseSinks, so the list and the connection point change one call at a time.
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamEvents_SinkHelper();
                    {
                        // Advise returns the cookie that Unadvise needs later; storing it on the
                        // sink lets removal undo exactly this connection from the sink alone.
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                // The delegate is set after Advise; the sink checks for null, so a callback
                // arriving in between is ignored instead of failing.
                eventSink.m_ClearedDelegate = value;
                // Reached only when Advise succeeded; if Advise throws, the sink is never listed
                // and finally still releases the lock.
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removes only the first sink whose Cleared delegate equals the given one. Sinks made for
        /// other events hold a null Cleared delegate and are skipped, and a handler that was never
        /// added leaves everything unchanged.
        /// </summary>
        public void remove_Cleared(IAxisVMSpringParamEvents_ClearedEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    // limit is the count before any removal; the check below uses it to tell
                    // whether the removed sink was the last one.
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamEvents_SinkHelper)m_aEventSinkHelpers[index];
                        // Delegate equality compares target and method (and the invocation list
                        // for multicast delegates), so a new delegate built from the same method
                        // on the same object still matches.
                        if (null != tmp_eventSink.m_ClearedDelegate && tmp_eventSink.m_ClearedDelegate.Equals(value) )
                        {
                            // Removing inside the loop does not disturb the iteration, because the
                            // loop always breaks right after a match.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            // Reached only when limit was 1, so the list is now empty. For
                            // example, with 3 sinks limit is 3, the loop breaks above and 2 sinks
                            // stay advised; with 1 sink the connection point is released here.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Clearing the list together with the connection point returns the
                            // provider to its starting state, so the next add runs Init again.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The Deleted handler gets a sink of its own; that sink's Cleared and Error methods do
        /// nothing because those delegates stay null.
        /// </summary>
        public void add_Deleted(IAxisVMSpringParamEvents_DeletedEventHandler value) {
            IAxisVMSpringParamEvents_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamEvents_SinkHelper();
                    {
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_DeletedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The sink list is shared by all three events, so limit counts sinks for every event.
        /// Removing the only Deleted handler keeps the connection open while any Cleared or Error
        /// handler remains.
        /// </summary>
        public void remove_Deleted(IAxisVMSpringParamEvents_DeletedEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_DeletedDelegate && tmp_eventSink.m_DeletedDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // The stored cookie identifies only this sink's connection; the other
                            // sinks stay advised.
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Registers an Error handler; the sink passes RecordIndex and ErrorCode through to it
        /// unchanged.
        /// </summary>
        public void add_Error(IAxisVMSpringParamEvents_ErrorEventHandler value) {
            IAxisVMSpringParamEvents_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamEvents_SinkHelper();
                    {
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_ErrorDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same matching as the other removers, applied to the Error delegate; removing a handler
        /// that is not listed leaves the connection and the list as they were.
        /// </summary>
        public void remove_Error(IAxisVMSpringParamEvents_ErrorEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_ErrorDelegate && tmp_eventSink.m_ErrorDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
 
        /// <summary>
        /// The container is cast here, so an object that does not implement
        /// IConnectionPointContainer fails at construction rather than at the first add.
        /// </summary>
        public IAxisVMSpringParamEvents_EventProvider(object pContainer) {
            m_wkConnectionPointContainer = new WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pContainer, false);
        }
        /// <summary>
        /// Runs only when Dispose was not called, since Dispose suppresses finalization; teardown
        /// goes through the same locked ReleaseSinks.
        /// </summary>
        ~IAxisVMSpringParamEvents_EventProvider() {
            ReleaseSinks();
        }
        /// <summary>
        /// Unadvises every listed sink, releases the connection point and suppresses finalization.
        /// </summary>
        public void Dispose() {
            ReleaseSinks();
            GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Unadvises every listed sink by its cookie, then releases the connection point and resets
        /// both fields. It does nothing when the provider never connected or was already released,
        /// so a second Dispose has no effect.
        /// </summary>
        private void ReleaseSinks() {
            System.Threading.Monitor.Enter(this);
            // Any exception from Unadvise or ReleaseComObject is swallowed by the catch below, so
            // Dispose and the finalizer do not throw from here; in that case the fields keep their
            // current values.
            try {
                if ( m_ConnectionPoint != null ) {
                    for ( int index = 0;index < m_aEventSinkHelpers.Count;index++ )
                        m_ConnectionPoint.Unadvise(((IAxisVMSpringParamEvents_SinkHelper)m_aEventSinkHelpers[index]).m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
    /// <summary>
    /// Sink for the SpringParams event interface: the server calls these methods on it, and each
    /// one forwards to the single delegate its provider set, doing nothing when that delegate is
    /// null.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IAxisVMSpringParamsEvents_SinkHelper : AxisVM.IAxisVMSpringParamsEvents {
        /// <summary>
        /// Cookie from Advise, 0 until the provider stores it; the provider passes it to Unadvise
        /// when the sink is removed or released.
        /// </summary>
        public int m_dwCookie;
        public AxisVM.IAxisVMSpringParamsEvents_ClearedEventHandler m_ClearedDelegate;
        public AxisVM.IAxisVMSpringParamsEvents_DeletedEventHandler m_DeletedDelegate;
        public AxisVM.IAxisVMSpringParamsEvents_ErrorEventHandler m_ErrorDelegate;
        /// <summary>
        /// A sink made for Deleted or Error has a null Cleared delegate, so this call does nothing
        /// on it.
        /// </summary>
        public void Cleared() {
            if ( m_ClearedDelegate != null )
                m_ClearedDelegate();
        }
        /// <summary>
        /// Index is passed to the handler unchanged.
        /// </summary>
        public void Deleted(int Index) {
            if ( m_DeletedDelegate != null )
                m_DeletedDelegate(Index);
        }
        /// <summary>
        /// Both error arguments are forwarded in the order the server sent them.
        /// </summary>
        public void Error(int RecordIndex,int ErrorCode) {
            if ( m_ErrorDelegate != null )
                m_ErrorDelegate(RecordIndex,ErrorCode);
        }
        /// <summary>
        /// Internal, so only code in this assembly, such as the providers below, can create sinks.
        /// </summary>
        internal IAxisVMSpringParamsEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_ClearedDelegate = null;
            m_DeletedDelegate = null;
            m_ErrorDelegate = null;
        }
    }
    /// <summary>
    /// Provider with the same structure as the SpringParam one, built on the SpringParams event
    /// interface and its sink type.
    /// </summary>
    internal sealed class IAxisVMSpringParamsEvents_EventProvider : IAxisVMSpringParamsEvents_Event, IDisposable {
        private WeakReference m_wkConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add, and null again after the last handler is removed or the
        /// provider is released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            // Each provider has its own interface GUID; this one selects the connection point that
            // this provider's sinks are advised on.
            System.Guid g1 = new System.Guid(new byte[] {12, 84, 132, 188, 20, 86, 109, 70, 180, 245, 90, 24, 169, 111, 50, 190});
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)this.m_wkConnectionPointContainer.Target).FindConnectionPoint(ref g1, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Lazily connects on the first add of any event, then advises a fresh sink for this
        /// Cleared handler.
        /// </summary>
        public void add_Cleared(IAxisVMSpringParamsEvents_ClearedEventHandler value) {
            IAxisVMSpringParamsEvents_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamsEvents_SinkHelper();
                    {
                        // The sink is advised as the whole event interface, so the server will
                        // call all three methods on it, and only Cleared reaches a handler.
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_ClearedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The connection point is released only when the sink removed here was the sole listed
        /// sink.
        /// </summary>
        public void remove_Cleared(IAxisVMSpringParamsEvents_ClearedEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamsEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamsEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_ClearedDelegate && tmp_eventSink.m_ClearedDelegate.Equals(value) )
                        {
                            // The list shrinks before Unadvise, and the loop exits right after, so
                            // the shifted indices are never read.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            // Releasing the runtime wrapper lets the server see that no sinks from
                            // this provider remain.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Same registration as Cleared; a Deleted handler added while disconnected first triggers
        /// Init.
        /// </summary>
        public void add_Deleted(IAxisVMSpringParamsEvents_DeletedEventHandler value) {
            IAxisVMSpringParamsEvents_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamsEvents_SinkHelper();
                    {
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_DeletedDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// A delegate is matched only against the Deleted slot, so passing a Cleared handler's
        /// method here removes nothing.
        /// </summary>
        public void remove_Deleted(IAxisVMSpringParamsEvents_DeletedEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamsEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamsEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_DeletedDelegate && tmp_eventSink.m_DeletedDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Registers an Error handler on the shared connection point.
        /// </summary>
        public void add_Error(IAxisVMSpringParamsEvents_ErrorEventHandler value) {
            IAxisVMSpringParamsEvents_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMSpringParamsEvents_SinkHelper();
                    {
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_ErrorDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// If the list is null because nothing was added or everything was released, the method
        /// returns without touching the connection point.
        /// </summary>
        public void remove_Error(IAxisVMSpringParamsEvents_ErrorEventHandler value) {
            int limit;
            int index;
            IAxisVMSpringParamsEvents_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMSpringParamsEvents_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_ErrorDelegate && tmp_eventSink.m_ErrorDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
 
        /// <summary>
        /// Only the weak reference is stored; no connection is made until a handler is added.
        /// </summary>
        public IAxisVMSpringParamsEvents_EventProvider(object pContainer) {
            m_wkConnectionPointContainer = new WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pContainer, false);
        }
        /// <summary>
        /// The finalizer depends on ReleaseSinks taking the same lock as the add and remove
        /// methods.
        /// </summary>
        ~IAxisVMSpringParamsEvents_EventProvider() {
            ReleaseSinks();
        }
        /// <summary>
        /// Unadvises every listed sink, releases the connection point and suppresses finalization.
        /// </summary>
        public void Dispose() {
            ReleaseSinks();
            GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Reads the list only when the connection point is set; the two fields are always set and
        /// cleared together.
        /// </summary>
        private void ReleaseSinks() {
            System.Threading.Monitor.Enter(this);
            try {
                if ( m_ConnectionPoint != null ) {
                    for ( int index = 0;index < m_aEventSinkHelpers.Count;index++ )
                        m_ConnectionPoint.Unadvise(((IAxisVMSpringParamsEvents_SinkHelper)m_aEventSinkHelpers[index]).m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
    /// <summary>
    /// WindSubStructure sink: besides forwarding SetPanels and GetPanels to their delegates, it has
    /// to supply the interface's Params property.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IAxisVMWindSubStructure_SinkHelper : AxisVM.IAxisVMWindSubStructure {
        /// <summary>
        /// Set by the provider after Advise and read back when the sink is unadvised.
        /// </summary>
        public int m_dwCookie;
        public AxisVM.IAxisVMWindSubStructure_SetPanelsEventHandler m_SetPanelsDelegate;
        public AxisVM.IAxisVMWindSubStructure_GetPanelsEventHandler m_GetPanelsDelegate;
        /// <summary>
        /// Each get returns a new default RWindSubStructParams and each set is discarded, so a
        /// written value cannot be read back.
        /// </summary>
        public RWindSubStructParams Params {
            get { return new RWindSubStructParams(); }
            set { }
        }
        /// <summary>
        /// Returns the handler's result, or 0 when no SetPanels handler is set; apPanels is passed
        /// through untouched.
        /// </summary>
        public int SetPanels(System.Array apPanels) {
            if ( m_SetPanelsDelegate != null )
                return m_SetPanelsDelegate(apPanels);
            return 0;
        }
        /// <summary>
        /// The array comes back from the handler as out. With no handler, it is null and 0 is
        /// returned.
        /// </summary>
        public int GetPanels(out System.Array apPanels) {
            if ( m_GetPanelsDelegate != null )
                return m_GetPanelsDelegate(out apPanels);
            apPanels = null;
            return 0;
        }
        /// <summary>
        /// Both delegates start null, so a sink made for one event answers the other with 0.
        /// </summary>
        internal IAxisVMWindSubStructure_SinkHelper()
        {
            m_dwCookie = 0;
            m_SetPanelsDelegate = null;
            m_GetPanelsDelegate = null;
        }
    }
    /// <summary>
    /// Provider for the WindSubStructure interface; unlike the event providers above, its handlers
    /// return values, and the sink passes them back to the caller.
    /// </summary>
    internal sealed class IAxisVMWindSubStructure_EventProvider : IAxisVMWindSubStructure_Event, IDisposable {
        private WeakReference m_wkConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = null;
            // The GUID selects this interface's connection point in the container.
            System.Guid g1 = new System.Guid(new byte[] {223, 181, 53, 81, 212, 193, 156, 67, 166, 161, 188, 195, 208, 151, 42, 235});
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)this.m_wkConnectionPointContainer.Target).FindConnectionPoint(ref g1, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Each SetPanels handler gets its own advised sink; with several handlers, each sink is
        /// called and each returns its own handler's result.
        /// </summary>
        public void add_SetPanels(IAxisVMWindSubStructure_SetPanelsEventHandler value) {
            IAxisVMWindSubStructure_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMWindSubStructure_SinkHelper();
                    {
                        // The cookie is kept on the sink so the matching remove can unadvise this
                        // connection alone.
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_SetPanelsDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Removes the first sink holding an equal SetPanels delegate; if it was the only listed
        /// sink, the connection point is released as well.
        /// </summary>
        public void remove_SetPanels(IAxisVMWindSubStructure_SetPanelsEventHandler value) {
            int limit;
            int index;
            IAxisVMWindSubStructure_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMWindSubStructure_SinkHelper)m_aEventSinkHelpers[index];
                        // Sinks made by add_GetPanels have a null SetPanels delegate, so the null
                        // check skips them before Equals is called.
                        if (null != tmp_eventSink.m_SetPanelsDelegate && tmp_eventSink.m_SetPanelsDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// The GetPanels sink returns the handler's out array and result; until this delegate is
        /// set, it returns null and 0.
        /// </summary>
        public void add_GetPanels(IAxisVMWindSubStructure_GetPanelsEventHandler value) {
            IAxisVMWindSubStructure_SinkHelper eventSink;
            int cookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ( m_ConnectionPoint == null ) {
                    Init();
                }
                eventSink = new IAxisVMWindSubStructure_SinkHelper();
                    {
                        m_ConnectionPoint.Advise(eventSink, out cookie);
                        eventSink.m_dwCookie = cookie;
                    }
                eventSink.m_GetPanelsDelegate = value;
                m_aEventSinkHelpers.Add(eventSink);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// limit is taken before removal, so a count of 1 means the removed sink was the last one
        /// of either kind.
        /// </summary>
        public void remove_GetPanels(IAxisVMWindSubStructure_GetPanelsEventHandler value) {
            int limit;
            int index;
            IAxisVMWindSubStructure_SinkHelper tmp_eventSink;
            try {
                System.Threading.Monitor.Enter(this);
                if ( null != m_aEventSinkHelpers ) {
                    limit = m_aEventSinkHelpers.Count;
                    for ( index = 0;index < limit;index++ )
                    {
                        tmp_eventSink = (IAxisVMWindSubStructure_SinkHelper)m_aEventSinkHelpers[index];
                        if (null != tmp_eventSink.m_GetPanelsDelegate && tmp_eventSink.m_GetPanelsDelegate.Equals(value) )
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp_eventSink.m_dwCookie);
                            // If we're down to no delegates in the MulticastDelegate, we want to release the COM 
                            // connection point, so the server can know when we're not using it anymore.
                            if ( 1 < limit )
                                break;
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
 
        /// <summary>
        /// Stores only the weak reference; Init later casts its Target back to the container.
        /// </summary>
        public IAxisVMWindSubStructure_EventProvider(object pContainer) {
            m_wkConnectionPointContainer = new WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pContainer, false);
        }
        /// <summary>
        /// Finalizer fallback that unadvises and releases whatever is still connected when Dispose
        /// was not called.
        /// </summary>
        ~IAxisVMWindSubStructure_EventProvider() {
            ReleaseSinks();
        }
        /// <summary>
        /// Unadvises every listed sink, releases the connection point and suppresses finalization.
        /// </summary>
        public void Dispose() {
            ReleaseSinks();
            GC.SuppressFinalize(this);
        }
        /// <summary>
        /// Same teardown as the other providers: unadvise each cookie, release the connection
        /// point, then clear both fields under the lock.
        /// </summary>
        private void ReleaseSinks() {
            System.Threading.Monitor.Enter(this);
            try {
                if ( m_ConnectionPoint != null ) {
                    for ( int index = 0;index < m_aEventSinkHelpers.Count;index++ )
                        m_ConnectionPoint.Unadvise(((IAxisVMWindSubStructure_SinkHelper)m_aEventSinkHelpers[index]).m_dwCookie);
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception) {
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
    /// <summary>
    /// WindLoad sink: Add, Delete, CreateWindCases and DeleteWindCases forward to their delegates
    /// and return 0 when none is set, while the remaining interface members return fixed default
    /// values.
    /// </summary>
    [global::System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [global::System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IAxisVMWindLoad_SinkHelper : AxisVM.IAxisVMWindLoad {
        public int m_dwCookie;
        public AxisVM.IAxisVMWindLoad_AddEventHandler m_AddDelegate;
        public AxisVM.IAxisVMWindLoad_DeleteEventHandler m_DeleteDelegate;
        public AxisVM.IAxisVMWindLoad_CreateWindCasesEventHandler m_CreateWindCasesDelegate;
        public AxisVM.IAxisVMWindLoad_DeleteWindCasesEventHandler m_DeleteWindCasesDelegate;
        /// <summary>
        /// Always 0, so a caller that loops up to Count on this sink finds no items.
        /// </summary>
        public int Count {
            get { return 0; }
        }
        /// <summary>
        /// Each get returns a new default value and each set is ignored.
        /// </summary>
        public RWindLoadParams_V161 Params {
            get { return new RWindLoadParams_V161(); }
            set { }
        }
        /// <summary>
        /// Returns null for every Index, including out-of-range or negative ones.
        /// </summary>
        public AxisVMWindSubStructure this[int Index] {
            [global::System.Runtime.CompilerServices.SpecialName]
            get { return null; }
        }
        /// <summary>
        /// Returns the default ELongBoolean value on every read.
        /// </summary>
        public ELongBoolean CodeAllowed {
            get { return new ELongBoolean(); }
        }
        public ELongBoolean Defined {
            get { return new ELongBoolean(); }
        }
        /// <summary>
        /// Same as Params: a new default value on each get, and writes are discarded.
        /// </summary>
        public RWindLoadParams_V171 Params_V171 {
            get { return new RWindLoadParams_V171(); }
            set { }
        }
        /// <summary>
        /// Params and apPanels go to the handler unchanged; the result is the handler's return
        /// value, or 0 without a handler.
        /// </summary>
        public int Add(RWindSubStructParams Params,System.Array apPanels) {
            if ( m_AddDelegate != null )
                return m_AddDelegate(Params,apPanels);
            return 0;
        }
        /// <summary>
        /// Returns the Delete handler's result, or 0 when none is set.
        /// </summary>
        public int Delete(int Index) {
            if ( m_DeleteDelegate != null )
                return m_DeleteDelegate(Index);
            return 0;
        }
        /// <summary>
        /// Neither case method takes arguments; each returns its handler's result, or 0 when no
        /// handler is set.
        /// </summary>
        public int CreateWindCases() {
            if ( m_CreateWindCasesDelegate != null )
                return m_CreateWindCasesDelegate();
            return 0;
        }
        public int DeleteWindCases() {
            if ( m_DeleteWindCasesDelegate != null )
                return m_DeleteWindCasesDelegate();
            return 0;
        }
        /// <summary>
        /// All four delegates start null, so until one is set, every forwarding method returns 0.
        /// </summary>
        internal IAxisVMWindLoad_SinkHelper()
        {
            m_dwCookie = 0;
            m_AddDelegate = null;
            m_DeleteDelegate = null;
            m_CreateWindCasesDelegate = null;
            m_DeleteWindCasesDelegate = null;
        }
    }
}
