/*
 * Connects .NET handlers for the Error event to a COM source, creating one sink helper per
 * handler. Adding a handler lazily runs Init, which fetches the connection point from the weakly
 * referenced container and starts an empty helper list. The new helper is then advised, and its
 * cookie is stored on it. Removing a handler finds the first helper with an equal delegate,
 * unadvises it, and, if that helper was the only one, releases the connection point so the next
 * add rebuilds everything.
 */
namespace AxisVM {
    internal sealed partial class IAxisVMRCBeamDesignResultsEvents_EventProvider : IAxisVMRCBeamDesignResultsEvents_Event, System.IDisposable {
        /// <summary>
        /// Weak reference, so the container's lifetime is not extended. If it has been collected
        /// before Init, Target is null and the call through it fails.
        /// </summary>
        private System.WeakReference m_wkConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Identifier of the outgoing interface requested from the container.
            System.Guid iid = new System.Guid(new byte[] { 0x2e, 0x4, 0x8d, 0xc, 0x36, 0x42, 0xf8, 0x4d, 0x8a, 0x73, 0xaf, 0x4d, 0x5b, 0xba, 0x72, 0xf });
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)m_wkConnectionPointContainer.Target).FindConnectionPoint(ref iid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public void add_Error(IAxisVMRCBeamDesignResultsEvents_ErrorEventHandler handler) {
            // Both add and remove lock on this instance, keeping the list and the connection point
            // consistent with each other.
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMRCBeamDesignResultsEvents_SinkHelper helper = new IAxisVMRCBeamDesignResultsEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ErrorDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        public void remove_Error(IAxisVMRCBeamDesignResultsEvents_ErrorEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMRCBeamDesignResultsEvents_SinkHelper helper = (IAxisVMRCBeamDesignResultsEvents_SinkHelper)m_aEventSinkHelpers[i];
                        // Delegate equality compares target and method, so a separately created
                        // delegate for the same method still matches.
                        if (null != helper.m_ErrorDelegate && helper.m_ErrorDelegate.Equals(handler)) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count holds the pre-removal size; a value of 1 means no helpers
                            // remain, so the connection point is released.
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
        /// Throws on the cast if container is not an IConnectionPointContainer.
        /// </summary>
        public IAxisVMRCBeamDesignResultsEvents_EventProvider(object container) {
            m_wkConnectionPointContainer = new System.WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container, false);
        }
        /// <summary>
        /// Calls Finalize directly, then suppresses finalization so the garbage collector does not
        /// repeat it.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
