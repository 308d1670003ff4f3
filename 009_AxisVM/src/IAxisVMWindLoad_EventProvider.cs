/*
 * Bridges four COM wind-load events (Add, Delete, CreateWindCases, DeleteWindCases) to .NET
 * handlers through a single connection point. Every add, whatever the event, advises a fresh sink
 * helper with only that event's delegate slot filled, and appends it to one shared helper list.
 * Each remove scans that list using only its own event's slot, so it never matches a helper
 * registered for a different event. Because the list is shared, the connection point is released
 * only when the last helper of any kind is removed; the next add then calls Init again.
 */
namespace AxisVM {
    internal sealed partial class IAxisVMWindLoad_EventProvider : IAxisVMWindLoad_Event, System.IDisposable {
        /// <summary>
        /// Weak reference to the container; it must still be alive at the first add, since Init
        /// casts and uses its Target.
        /// </summary>
        private System.WeakReference m_wkConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Called under the lock from any add method whenever m_ConnectionPoint is null, both at
        /// first use and after a full release.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Interface id handed to FindConnectionPoint to pick the wind-load event interface.
            System.Guid iid = new System.Guid(new byte[] { 0x2d, 0xdd, 0x9a, 0x61, 0x2b, 0x69, 0x30, 0x41, 0x99, 0xf0, 0xd2, 0x85, 0xe2, 0x74, 0x7b, 0xd1 });
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)m_wkConnectionPointContainer.Target).FindConnectionPoint(ref iid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        /// <summary>
        /// Handlers are never combined: adding the same handler twice creates two helpers and two
        /// cookies, and each remove call detaches only one of them.
        /// </summary>
        public void add_Add(IAxisVMWindLoad_AddEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMWindLoad_SinkHelper helper = new IAxisVMWindLoad_SinkHelper();
                int cookie = 0;
                // Advise is called before the handler is stored and the helper is added to the
                // list. If Advise throws, nothing is recorded.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_AddDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        /// <summary>
        /// If the list is null because nothing was ever added or everything was already removed,
        /// the call does nothing. An unknown handler is also ignored.
        /// </summary>
        public void remove_Add(IAxisVMWindLoad_AddEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMWindLoad_SinkHelper helper = (IAxisVMWindLoad_SinkHelper)m_aEventSinkHelpers[i];
                        // Helpers registered by the other three add methods have a null Add slot,
                        // so they are skipped here.
                        if (null != helper.m_AddDelegate && helper.m_AddDelegate.Equals(handler)) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Example: add an Add handler and then a Delete handler, giving two
                            // helpers. Removing the Delete handler sees count 2 and keeps the
                            // connection point. Removing the Add handler then sees count 1, so the
                            // connection point is released and both fields are reset.
                            if (count <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Same pattern as add_Add, but fills the Delete slot of the new helper.
        /// </summary>
        public void add_Delete(IAxisVMWindLoad_DeleteEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMWindLoad_SinkHelper helper = new IAxisVMWindLoad_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DeleteDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Matches only on the Delete slot; after removal, the same shared-count rule decides
        /// whether to release the connection point.
        /// </summary>
        public void remove_Delete(IAxisVMWindLoad_DeleteEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMWindLoad_SinkHelper helper = (IAxisVMWindLoad_SinkHelper)m_aEventSinkHelpers[i];
                        // Delegate Equals compares target and method, so an equivalent delegate
                        // created separately still matches.
                        if (null != helper.m_DeleteDelegate && helper.m_DeleteDelegate.Equals(handler)) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Registers a CreateWindCases handler on its own helper, sharing the connection point with
        /// the other three events.
        /// </summary>
        public void add_CreateWindCases(IAxisVMWindLoad_CreateWindCasesEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMWindLoad_SinkHelper helper = new IAxisVMWindLoad_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CreateWindCasesDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes the first helper whose CreateWindCases slot equals the handler, stopping after
        /// one match.
        /// </summary>
        public void remove_CreateWindCases(IAxisVMWindLoad_CreateWindCasesEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMWindLoad_SinkHelper helper = (IAxisVMWindLoad_SinkHelper)m_aEventSinkHelpers[i];
                        if (null != helper.m_CreateWindCasesDelegate && helper.m_CreateWindCasesDelegate.Equals(handler)) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// Registers a DeleteWindCases handler with a new helper and cookie.
        /// </summary>
        public void add_DeleteWindCases(IAxisVMWindLoad_DeleteWindCasesEventHandler handler) {
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMWindLoad_SinkHelper helper = new IAxisVMWindLoad_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DeleteWindCasesDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        /// <summary>
        /// Removes one matching DeleteWindCases helper. The connection point is released only if
        /// the shared list held nothing else.
        /// </summary>
        public void remove_DeleteWindCases(IAxisVMWindLoad_DeleteWindCasesEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMWindLoad_SinkHelper helper = (IAxisVMWindLoad_SinkHelper)m_aEventSinkHelpers[i];
                        if (null != helper.m_DeleteWindCasesDelegate && helper.m_DeleteWindCasesDelegate.Equals(handler)) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if (count <= 1) {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
        }
        /// <summary>
        /// The cast throws if container does not implement IConnectionPointContainer, so a bad
        /// container is rejected at construction instead of at the first add.
        /// </summary>
        public IAxisVMWindLoad_EventProvider(object container) {
            m_wkConnectionPointContainer = new System.WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container, false);
        }
        /// <summary>
        /// Runs Finalize, then suppresses finalization so the garbage collector does not run it a
        /// second time.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
