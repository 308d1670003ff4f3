/*
 * Adapts a COM connection point to .NET event add and remove accessors for the application's
 * events. The constructor keeps only a weak reference to the connection-point container. The first
 * subscription looks up the connection point and creates the helper list, and later adds reuse
 * them. Each subscription gets its own sink helper, advised separately and holding its cookie and
 * one delegate, so removing a handler unadvises only that helper. When the last helper goes, the
 * connection point is released and both fields are cleared, so the next add starts over with Init.
 * Every accessor locks the instance because they all share this state.
 */
namespace AxisVM {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Collections;
    using System.Threading;
    
    
    internal sealed partial class IAxisVMApplicationEvents_EventProvider : IAxisVMApplicationEvents_Event, IDisposable {
        
        /// <summary>
        /// Held weakly, so this provider does not keep the COM object alive. Init reads Target each
        /// time it runs; once the container is collected, Target is null and the
        /// FindConnectionPoint call on it throws.
        /// </summary>
        private System.WeakReference m_wkConnectionPointContainer;
        
        /// <summary>
        /// Holds one sink helper for each active subscription, across all event kinds. It is null
        /// before the first add and again after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Shared by every accessor. Null means either never connected or fully disconnected, and
        /// the add accessors use that as their signal to call Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Called only from the add accessors, under the instance lock, and only while
        /// m_ConnectionPoint is null. That is also the only time the helper list is null, so
        /// replacing the list here discards nothing.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = null;
            // The GUID passed to FindConnectionPoint identifies the outgoing event interface whose
            // connection point the container is asked for.
            System.Guid g = new System.Guid(new byte[] { 213, 34, 148, 176, 125, 209, 237, 74, 142, 122, 60, 86, 19, 185, 90, 13 });
            ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(m_wkConnectionPointContainer.Target)).FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = pCP;
            // The list is created together with a new connection point, so every cookie stored in
            // it belongs to m_ConnectionPoint.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Event Loaded
        /// </summary>
        public void add_Loaded(IAxisVMApplicationEvents_LoadedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                // Locks on the instance, the same monitor every add and remove uses. This stops
                // two concurrent adds from both running Init, and stops a remove from clearing the
                // list while an add is using it.
                System.Threading.Monitor.Enter(this);
                // This lazy connection happens on the first subscription and again after the last
                // subscription was removed.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                // Each call creates a new helper, even for a handler that is already subscribed.
                // Adding the same delegate twice therefore advises twice and needs two removes.
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                // Advise registers the helper as a sink with the COM source. The cookie it returns
                // is what Unadvise later needs to disconnect exactly this helper.
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // Only the Loaded slot is filled. remove_Loaded checks only this slot, so a helper
                // created for another event is never matched here.
                helper.m_LoadedDelegate = a;
                // Stored so the helper and its cookie stay reachable for removal.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event Loaded
        /// </summary>
        public void remove_Loaded(IAxisVMApplicationEvents_LoadedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                // The list is null when nothing was ever added or the last helper was removed; in
                // that case the call does nothing.
                if ((m_aEventSinkHelpers != null)) {
                    // Taken before any removal. The loop breaks right after RemoveAt, so this
                    // stale bound is never used to index the shortened list.
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // Matches the first helper whose Loaded delegate Equals the argument.
                        // Delegate.Equals compares target and method, so a new delegate built from
                        // the same instance method still matches. If nothing matches, the loop
                        // runs out and nothing changes.
                        if (((helper.m_LoadedDelegate != null) 
                                    && helper.m_LoadedDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // Disconnects only this helper, using the cookie stored when it was
                            // added.
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // count is the size before removal, so count > 1 means other helpers,
                            // possibly for other events, are still advised and the connection
                            // point must stay. Example: with 3 helpers, removing one leaves 2 and
                            // breaks here; with 1, control falls through to the teardown.
                            if ((count > 1)) {
                                break;
                            }
                            // The last subscriber is gone, so the wrapper's reference to the
                            // connection point is released.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Clearing both fields makes the next add call Init again and turns
                            // any remove into a no-op until then.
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
        /// Event MainFormActivated
        /// </summary>
        public void add_MainFormActivated(IAxisVMApplicationEvents_MainFormActivatedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                // Uses the same lock as every other event's accessors, since all event kinds share
                // one connection point and one helper list.
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                // The out cookie is copied into m_dwCookie on the next line, which lets
                // remove_MainFormActivated unadvise this helper later.
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_MainFormActivatedDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event MainFormActivated
        /// </summary>
        public void remove_MainFormActivated(IAxisVMApplicationEvents_MainFormActivatedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // Helpers registered for other events have no MainFormActivated delegate
                        // and are passed over.
                        if (((helper.m_MainFormActivatedDelegate != null) 
                                    && helper.m_MainFormActivatedDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // While other helpers remain, the shared connection point is kept.
                            if ((count > 1)) {
                                break;
                            }
                            // Reached only when this helper was the sole entry, that is when count
                            // was 1.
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
        /// Event MainFormDeactivated
        /// </summary>
        public void add_MainFormDeactivated(IAxisVMApplicationEvents_MainFormDeactivatedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                // Init runs here if this is the first subscription to any event, not only to
                // MainFormDeactivated.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // Like every add accessor, this fills only its own delegate slot on a helper
                // dedicated to this one subscription.
                helper.m_MainFormDeactivatedDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event MainFormDeactivated
        /// </summary>
        public void remove_MainFormDeactivated(IAxisVMApplicationEvents_MainFormDeactivatedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // The list keeps insertion order and the loop stops at the first match. A
                        // delegate added twice is therefore removed one entry per call, oldest
                        // first.
                        if (((helper.m_MainFormDeactivatedDelegate != null) 
                                    && helper.m_MainFormDeactivatedDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Tearing down here also affects the other event kinds, but only
                            // because none of their helpers remain.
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
        /// Event ClientAliveTestCall
        /// </summary>
        public void add_ClientAliveTestCall(IAxisVMApplicationEvents_ClientAliveTestCallEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                // If Advise throws, the finally still releases the lock and the helper never
                // reaches the list.
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_ClientAliveTestCallDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event ClientAliveTestCall
        /// </summary>
        public void remove_ClientAliveTestCall(IAxisVMApplicationEvents_ClientAliveTestCallEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // A handler that was never added finds no match; after count passes the
                        // loop ends with nothing changed.
                        if (((helper.m_ClientAliveTestCallDelegate != null) 
                                    && helper.m_ClientAliveTestCallDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // The connection point is set to null right after release, so no
                            // accessor touches the released wrapper again.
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
        /// Event ModelLoaded
        /// </summary>
        public void add_ModelLoaded(IAxisVMApplicationEvents_ModelLoadedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                // A null connection point after earlier removals triggers a fresh lookup through
                // the weakly held container.
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // The cookie is set before the delegate, and the helper is listed only after both
                // are set.
                helper.m_ModelLoadedDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event ModelLoaded
        /// </summary>
        public void remove_ModelLoaded(IAxisVMApplicationEvents_ModelLoadedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // The null check skips helpers whose ModelLoaded slot was never filled.
                        if (((helper.m_ModelLoadedDelegate != null) 
                                    && helper.m_ModelLoadedDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // Other subscriptions remain, so only this helper's advise was undone.
                            if ((count > 1)) {
                                break;
                            }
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
        /// Event ModelSaved
        /// </summary>
        public void add_ModelSaved(IAxisVMApplicationEvents_ModelSavedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // Only the ModelSaved slot is set, which keeps this helper invisible to the other
                // events' remove accessors.
                helper.m_ModelSavedDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event ModelSaved
        /// </summary>
        public void remove_ModelSaved(IAxisVMApplicationEvents_ModelSavedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        // Matching is by Equals, not by reference, so an equal delegate instance
                        // built separately still finds this subscription.
                        if (((helper.m_ModelSavedDelegate != null) 
                                    && helper.m_ModelSavedDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Reached only when count was 1, so the list is empty at this point.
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
        /// Event ModelClosed
        /// </summary>
        public void add_ModelClosed(IAxisVMApplicationEvents_ModelClosedEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // Adds always succeed in adding a helper unless Advise or Init throws. Subscribing
                // the same handler twice is not rejected.
                helper.m_ModelClosedDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event ModelClosed
        /// </summary>
        public void remove_ModelClosed(IAxisVMApplicationEvents_ModelClosedEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_ModelClosedDelegate != null) 
                                    && helper.m_ModelClosedDelegate.Equals(a))) {
                            // The helper leaves the list before its cookie is unadvised.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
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
        /// Event NewModel
        /// </summary>
        public void add_NewModel(IAxisVMApplicationEvents_NewModelEventHandler a) {
            IAxisVMApplicationEvents_SinkHelper helper;
            int dwCookie;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_ConnectionPoint == null)) {
                    this.Init();
                }
                helper = new IAxisVMApplicationEvents_SinkHelper();
                dwCookie = 0;
                m_ConnectionPoint.Advise(helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                // Set after Advise, like the other events' slots.
                helper.m_NewModelDelegate = a;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Event NewModel
        /// </summary>
        public void remove_NewModel(IAxisVMApplicationEvents_NewModelEventHandler a) {
            int index;
            int count;
            IAxisVMApplicationEvents_SinkHelper helper;
            try {
                System.Threading.Monitor.Enter(this);
                if ((m_aEventSinkHelpers != null)) {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    for (
                    ; (index < count); 
                    index = (index + 1)) {
                        helper = ((IAxisVMApplicationEvents_SinkHelper)(m_aEventSinkHelpers[index]));
                        if (((helper.m_NewModelDelegate != null) 
                                    && helper.m_NewModelDelegate.Equals(a))) {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Releases the connection point once no helper of any event remains.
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
        /// The container is cast to IConnectionPointContainer at construction, so an object that
        /// does not implement it fails here with InvalidCastException rather than at the first
        /// subscription. The weak reference does not track resurrection.
        /// </summary>
        public IAxisVMApplicationEvents_EventProvider(object container) {
            m_wkConnectionPointContainer = new System.WeakReference(((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container)), false);
        }
        
        /// <summary>
        /// Dispose runs this object's finalization cleanup right away.
        /// </summary>
        public void Dispose() {
            this.Finalize();
            // Tells the GC not to run the finalizer again for this instance, because Dispose has
            // already run it.
            System.GC.SuppressFinalize(this);
        }
    }
}
