/*
 * Lets .NET code subscribe to the Error event of a COM source by registering one sink helper per
 * handler on the source's connection point. The first add looks up the connection point through
 * the weakly held container and creates the helper list. Each add advises a new helper and stores
 * its cookie. A remove unadvises the first helper whose delegate equals the handler, and removing
 * the only remaining helper releases the connection point, so the next add runs Init again.
 */
namespace AxisVM {
    internal sealed partial class IAxisVMRCBeamDesignMembersEvents_EventProvider : IAxisVMRCBeamDesignMembersEvents_Event, System.IDisposable {
        /// <summary>
        /// Held weakly so this provider does not keep the COM container alive. Init dereferences
        /// Target, so the container must still be alive when the first handler is added.
        /// </summary>
        private System.WeakReference m_wkConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
            // Interface id passed to FindConnectionPoint to select which outgoing interface to
            // connect to.
            System.Guid iid = new System.Guid(new byte[] { 0x69, 0xd6, 0xc7, 0xe6, 0xde, 0xd1, 0xdf, 0x45, 0xa9, 0x25, 0x7a, 0x49, 0xf4, 0xe, 0xe1, 0xe8 });
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)m_wkConnectionPointContainer.Target).FindConnectionPoint(ref iid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        public void add_Error(IAxisVMRCBeamDesignMembersEvents_ErrorEventHandler handler) {
            // Locking serializes add and remove so the helper list and the connection point always
            // change together.
            lock (this) {
                if (m_ConnectionPoint == null) {
                    Init();
                }
                IAxisVMRCBeamDesignMembersEvents_SinkHelper helper = new IAxisVMRCBeamDesignMembersEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ErrorDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
        }
        public void remove_Error(IAxisVMRCBeamDesignMembersEvents_ErrorEventHandler handler) {
            lock (this) {
                if (m_aEventSinkHelpers != null) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++) {
                        IAxisVMRCBeamDesignMembersEvents_SinkHelper helper = (IAxisVMRCBeamDesignMembersEvents_SinkHelper)m_aEventSinkHelpers[i];
                        if (null != helper.m_ErrorDelegate && helper.m_ErrorDelegate.Equals(handler)) {
                            // count is the size before removal, so count <= 1 means this was the
                            // last helper. The connection point is then released and both fields
                            // are nulled.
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
        /// The cast throws if container does not implement IConnectionPointContainer.
        /// </summary>
        public IAxisVMRCBeamDesignMembersEvents_EventProvider(object container) {
            m_wkConnectionPointContainer = new System.WeakReference((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container, false);
        }
        /// <summary>
        /// Runs Finalize, then tells the garbage collector not to finalize this object again.
        /// </summary>
        public void Dispose() {
            Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
