/*
 * Connects .NET event handlers to a COM object's connection point, so that the COM object's model
 * events reach managed delegates. Each add_ method takes a lock on the provider and, on first use,
 * looks up the connection point through the weakly held container. It then advises a new sink
 * helper carrying the handler and records the helper, with its cookie, in a list shared by every
 * event kind. Each remove_ method searches that list for the first helper whose delegate of the
 * matching kind equals the handler, and unadvises it by cookie. When that helper was the last one,
 * it also releases the connection point and drops the list, so the two are created and torn down
 * together and a later add starts over with Init.
 */
namespace AxisVM
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    internal sealed partial class IAxisVMModelsEvents_EventProvider : IAxisVMModelsEvents_Event, IDisposable
    {
        // Fields
        private WeakReference m_wkConnectionPointContainer;
        /// <summary>
        /// Sink helpers, one per successful add call, with every event kind mixed together. It is
        /// null before the first add and again after the last helper is removed, and the remove_
        /// methods test it for null before searching.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means no connection is open. The add_ methods treat null as the signal to call
        /// Init, and a remove_ method sets it back to null after releasing it when the last helper
        /// goes.
        /// </summary>
        private IConnectionPoint m_ConnectionPoint;

        // Methods
        public IAxisVMModelsEvents_EventProvider(object RCWConnectionPointContainer)
        {
            // Holds the container only through a short weak reference (trackResurrection false),
            // so the provider does not keep the COM object's wrapper alive. The cast runs here, at
            // construction, so an object that does not expose IConnectionPointContainer fails at
            // once with an InvalidCastException rather than on the first add.
            this.m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)RCWConnectionPointContainer, false);
        }

        /// <summary>
        /// Looks up the connection point and starts an empty helper list. It is called only from
        /// the add_ methods, inside the lock, when m_ConnectionPoint is null. Its precondition is
        /// that the container behind the weak reference is still alive, since Target is what
        /// FindConnectionPoint is called on.
        /// </summary>
        private void Init()
        {
            IConnectionPoint pCP = null;
            // The interface ID that selects which outgoing interface's connection point the
            // container returns; the sinks later advised on that point are expected to implement
            // it.
            Guid guid = new Guid("{3DACC0C1-F4B8-4F5A-9A14-CFA158AF5CA3}");
            ((IConnectionPointContainer)(this.m_wkConnectionPointContainer.Target)).FindConnectionPoint(ref guid, out pCP);
            // Assigned only after FindConnectionPoint returns, so if the lookup throws,
            // m_ConnectionPoint stays null and the next add call tries Init again.
            this.m_ConnectionPoint = pCP;
            // A fresh list is made on each Init. Init runs only while m_ConnectionPoint is null,
            // and the remove_ methods null the list and the connection point together, so no
            // listed helper is dropped by this assignment.
            this.m_aEventSinkHelpers = new ArrayList();
            return;
        }

        /// <summary>
        /// Subscribes obj to AfterMessageDisplay. The steps are: take the lock, open the connection
        /// if needed, advise a new helper, store its cookie and delegate, then record it. Only the
        /// AfterMessageDisplay delegate is assigned on the helper, so each handler gets its own COM
        /// registration and cookie.
        /// </summary>
        public void add_AfterMessageDisplay(IAxisVMModelsEvents_AfterMessageDisplayEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            // lockTaken tells the finally block whether Monitor.Enter actually acquired the lock,
            // so Exit is never called for a lock this thread does not hold.
            bool lockTaken = false;
            try
            {
                // The lock is the provider instance itself and is shared by every add_ and remove_
                // method, so the list and the connection point are changed by one thread at a
                // time.
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // The connection point is looked up on the first add, and again on the first add
                // after a remove has released it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                // Advise registers the helper as a sink with the COM object and returns a cookie
                // that identifies this one registration; the matching remove_ method passes it
                // back to Unadvise.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_AfterMessageDisplayDelegate = obj;
                // The helper is listed only after Advise returns. If Advise throws, the finally
                // block still releases the lock and nothing is recorded for obj.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Runs whether or not Init or Advise threw, so an exception never leaves the
                // provider locked.
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to BeforeMessageDisplay by the same steps as the other add_ methods.
        /// Adding the same handler twice makes two helpers and two registrations. For example, two
        /// adds followed by one remove_BeforeMessageDisplay still leave one registration, so the
        /// handler keeps being called.
        /// </summary>
        public void add_BeforeMessageDisplay(IAxisVMModelsEvents_BeforeMessageDisplayEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                // Each call opens a separate registration on the same shared connection point,
                // even when other helpers for this event already exist.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_BeforeMessageDisplayDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to Cleared. A null obj is not rejected: a helper is still advised and
        /// listed with a null delegate. remove_Cleared can never match it, because its search skips
        /// helpers whose Cleared delegate is null.
        /// </summary>
        public void add_Cleared(IAxisVMModelsEvents_ClearedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A new helper object for each call; helpers are not reused between handlers or
                // event kinds.
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ClearedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to DirectObjectDrawTaskChanged. Because the lock is taken on the provider
        /// itself, any outside code that locks the same provider object also blocks this call.
        /// </summary>
        public void add_DirectObjectDrawTaskChanged(IAxisVMModelsEvents_DirectObjectDrawTaskChangedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                // The cookie from Advise is the only handle kept for undoing this registration, so
                // the helper must carry it until the matching remove_ call.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DirectObjectDrawTaskChangedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to DisplayedErrors. Only the first subscription after construction, or
        /// after the last removal, pays for the FindConnectionPoint lookup in Init; later ones
        /// reuse m_ConnectionPoint.
        /// </summary>
        public void add_DisplayedErrors(IAxisVMModelsEvents_DisplayedErrorsEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // This is the field remove_DisplayedErrors compares against, which is how it finds
                // this helper among those for other events.
                sinkHelper.m_DisplayedErrorsDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to Error. The lock is held across the Advise call into the COM object, so
        /// another thread adding or removing any handler on this provider waits until Advise
        /// returns.
        /// </summary>
        public void add_Error(IAxisVMModelsEvents_ErrorEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Stored after Advise, next to the cookie set just above, so both are on the
                // helper before it joins the list that the removal search walks.
                sinkHelper.m_ErrorDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to Deleted. The helper joins the same list as helpers for every other
        /// event kind, so m_aEventSinkHelpers.Count counts registrations of all kinds, not of
        /// Deleted alone.
        /// </summary>
        public void add_Deleted(IAxisVMModelsEvents_DeletedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                // A failure reported by the COM object here propagates to the caller after the
                // finally block has released the lock.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DeletedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to FileChanged. On return, the helper is registered with the COM object
        /// and recorded, and it stays so until a matching remove_FileChanged call takes it out.
        /// </summary>
        public void add_FileChanged(IAxisVMModelsEvents_FileChangedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_FileChangedDelegate = obj;
                // Appended at the end of the list. Removal searches from index 0, so among equal
                // handlers the earliest-added helper is the one removed first.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to MainProgress. The int cookie starts at 0 and Advise overwrites it
        /// through its out parameter.
        /// </summary>
        public void add_MainProgress(IAxisVMModelsEvents_MainProgressEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    // Called with the lock held, so two threads adding their first handlers at
                    // once cannot both run Init and look up two connection points.
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_MainProgressDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to ModelChanged. The steps and their order match the other add_ methods,
        /// with m_ModelChangedDelegate as the only field that differs.
        /// </summary>
        public void add_ModelChanged(IAxisVMModelsEvents_ModelChangedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ModelChangedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to ModelClosed. The weak container reference is read only inside Init, so
        /// once the connection point is open, later adds go straight to m_ConnectionPoint without
        /// touching the container.
        /// </summary>
        public void add_ModelClosed(IAxisVMModelsEvents_ModelClosedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ModelClosedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to ModelLoaded. Trace from a fresh provider: m_ConnectionPoint is null,
        /// Init finds it and creates an empty list, Advise returns a cookie, and the list then
        /// holds one helper. A second add of any kind skips Init and makes the count 2.
        /// </summary>
        public void add_ModelLoaded(IAxisVMModelsEvents_ModelLoadedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ModelLoadedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to ModelSaved. Nothing is returned, so a caller learns of failure only
        /// through an exception from Init or Advise.
        /// </summary>
        public void add_ModelSaved(IAxisVMModelsEvents_ModelSavedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_ModelSavedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to NewModel. The lock is entered inside try with the ref lockTaken
        /// overload, so even an exception raised after the lock is acquired still leads to
        /// Monitor.Exit in the finally block.
        /// </summary>
        public void add_NewModel(IAxisVMModelsEvents_NewModelEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_NewModelDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Subscribes obj to SelectionProcessingChanged. After a normal return, m_ConnectionPoint
        /// and m_aEventSinkHelpers are both non-null and the list holds at least one helper.
        /// </summary>
        public void add_SelectionProcessingChanged(IAxisVMModelsEvents_SelectionProcessingChangedEventHandler obj)
        {
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            int cookie = 0;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                sinkHelper = new IAxisVMModelsEvents_SinkHelper();
                cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_SelectionProcessingChangedDelegate = obj;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Runs the finalization logic directly, then tells the garbage collector to skip this
        /// object's finalizer so that work is not run a second time. Dispose itself does not take
        /// the lock used by the add_ and remove_ methods.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
            return;
        }

        /// <summary>
        /// Unsubscribes obj from AfterMessageDisplay by walking the shared list from index 0 and
        /// stopping at the first helper whose AfterMessageDisplay delegate equals obj. If the list
        /// is null or holds no match, the call does nothing and throws nothing.
        /// </summary>
        public void remove_AfterMessageDisplay(IAxisVMModelsEvents_AfterMessageDisplayEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                // The list is null before any add and after the last removal; in both states there
                // is nothing to unadvise.
                if (this.m_aEventSinkHelpers != null)
                {
                    // helperCount is the count before removal, and it counts helpers for every event
                    // kind, not just this one.
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            // Helpers with no AfterMessageDisplay delegate are skipped, which is
                            // how helpers for other event kinds are passed over. Delegate Equals
                            // compares target and method, so a different delegate instance
                            // wrapping the same method on the same object still matches.
                            if ((sinkHelper.m_AfterMessageDisplayDelegate != null) && ((sinkHelper.m_AfterMessageDisplayDelegate.Equals(obj) != false) != false))
                            {
                                // The helper leaves the list before Unadvise is called with the
                                // cookie it got from Advise in add_AfterMessageDisplay.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // helperCount was the count before RemoveAt, so helperCount <= 1 means the list
                                // is now empty. Example: with 3 helpers, removing one leaves 2 and
                                // the connection stays. With 1 helper, it is released.
                                if (helperCount <= 1)
                                {
                                    // ReleaseComObject drops the wrapper's reference to the
                                    // connection point. Both fields are then nulled together, so
                                    // the next add_ call sees m_ConnectionPoint null and runs Init
                                    // again.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                // RemoveAt shifted the later items and helperCount is now stale, so the
                                // loop must stop here. Only the first match is removed.
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from BeforeMessageDisplay. The do-while loop is guarded by 0 &lt;
        /// helperCount, so an empty but non-null list, as left by an add whose Advise threw, is
        /// never indexed.
        /// </summary>
        public void remove_BeforeMessageDisplay(IAxisVMModelsEvents_BeforeMessageDisplayEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            // Matching is by delegate equality on m_BeforeMessageDisplayDelegate
                            // only. A handler subscribed to a different event kind is never
                            // removed here, even if it is the same delegate.
                            if ((sinkHelper.m_BeforeMessageDisplayDelegate != null) && ((sinkHelper.m_BeforeMessageDisplayDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Example: a list with one BeforeMessageDisplay helper gives
                                // helperCount 1, so removing it releases the connection point. If
                                // an Error helper is also listed, helperCount is 2 and the
                                // connection stays open for it.
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from Cleared. A handler that was never added, or was already removed,
        /// makes the loop run through every index without a match and return with nothing changed.
        /// </summary>
        public void remove_Cleared(IAxisVMModelsEvents_ClearedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ClearedDelegate != null) && ((sinkHelper.m_ClearedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise tells the COM object to stop calling this helper; the
                                // cookie must be the one Advise returned for this same helper.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    // Reached only when this was the sole listed helper, so no
                                    // listed registration of any kind still depends on the
                                    // connection point.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from DirectObjectDrawTaskChanged. The add_ methods take the same lock,
        /// so a removal cannot run while an add is between Advise and listing its helper.
        /// </summary>
        public void remove_DirectObjectDrawTaskChanged(IAxisVMModelsEvents_DirectObjectDrawTaskChangedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            // ArrayList holds object, so each element is cast back to the helper
                            // type; every element was added by an add_ method as this type.
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_DirectObjectDrawTaskChangedDelegate != null) && ((sinkHelper.m_DirectObjectDrawTaskChangedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from DisplayedErrors. Trace with the list [Error helper,
        /// DisplayedErrors helper for obj]: helperCount is 2, index 0 is skipped and index 1
        /// matches. That helper is removed and unadvised, and since 2 &gt; 1, the connection point
        /// and the remaining Error helper stay.
        /// </summary>
        public void remove_DisplayedErrors(IAxisVMModelsEvents_DisplayedErrorsEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_DisplayedErrorsDelegate != null) && ((sinkHelper.m_DisplayedErrorsDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from Error. The search compares against m_ErrorDelegate only, so
        /// passing a handler that was added to a different event leaves that subscription in place.
        /// </summary>
        public void remove_Error(IAxisVMModelsEvents_ErrorEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ErrorDelegate != null) && ((sinkHelper.m_ErrorDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // A non-null list means Init has run and m_ConnectionPoint is set,
                                // because the two fields are assigned and cleared together; that
                                // is why it is used here without a null test.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from Deleted, leaving every other helper, of any event kind, registered
        /// and listed.
        /// </summary>
        public void remove_Deleted(IAxisVMModelsEvents_DeletedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_DeletedDelegate != null) && ((sinkHelper.m_DeletedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    // After this block the provider is back in its starting state,
                                    // with no connection point and no list. It can still be used,
                                    // because the next add_ method calls Init.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from FileChanged. Lock, search, removal, Unadvise and any release
        /// happen in one critical section, so another thread never finds the list nulled partway
        /// through its own search.
        /// </summary>
        public void remove_FileChanged(IAxisVMModelsEvents_FileChangedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_FileChangedDelegate != null) && ((sinkHelper.m_FileChangedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from MainProgress. The call returns nothing, so a caller cannot tell
        /// from the result whether a registration was found and removed.
        /// </summary>
        public void remove_MainProgress(IAxisVMModelsEvents_MainProgressEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_MainProgressDelegate != null) && ((sinkHelper.m_MainProgressDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from ModelChanged. The search, removal, Unadvise and release steps
        /// match the other remove_ methods, with m_ModelChangedDelegate as the field compared.
        /// </summary>
        public void remove_ModelChanged(IAxisVMModelsEvents_ModelChangedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ModelChangedDelegate != null) && ((sinkHelper.m_ModelChangedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from ModelClosed. The cookie passed to Unadvise is read from the helper
        /// just taken out of the list, so each listed helper stays paired with exactly one live
        /// registration.
        /// </summary>
        public void remove_ModelClosed(IAxisVMModelsEvents_ModelClosedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ModelClosedDelegate != null) && ((sinkHelper.m_ModelClosedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from ModelLoaded. Passing null matches nothing, because the search
        /// first requires the helper's ModelLoaded delegate to be non-null.
        /// </summary>
        public void remove_ModelLoaded(IAxisVMModelsEvents_ModelLoadedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            // The element at index is read fresh on each pass; nothing has been
                            // removed yet while the loop is still advancing.
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ModelLoadedDelegate != null) && ((sinkHelper.m_ModelLoadedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from ModelSaved. Example: with three ModelSaved helpers for obj, one
        /// call removes the one at the lowest index and leaves two, each still registered under its
        /// own cookie.
        /// </summary>
        public void remove_ModelSaved(IAxisVMModelsEvents_ModelSavedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_ModelSavedDelegate != null) && ((sinkHelper.m_ModelSavedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from NewModel. The lock is released in the finally block even if
        /// Unadvise or ReleaseComObject throws.
        /// </summary>
        public void remove_NewModel(IAxisVMModelsEvents_NewModelEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_NewModelDelegate != null) && ((sinkHelper.m_NewModelDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise uses the same m_ConnectionPoint that the matching
                                // add_NewModel advised on, since the connection point is replaced
                                // only after it has been released and nulled.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }

        /// <summary>
        /// Unsubscribes obj from SelectionProcessingChanged. When it removes the last listed
        /// helper, the COM connection point is released here, and the weak container reference is
        /// all the provider keeps.
        /// </summary>
        public void remove_SelectionProcessingChanged(IAxisVMModelsEvents_SelectionProcessingChangedEventHandler obj)
        {
            int helperCount = 0;
            int index = 0;
            IAxisVMModelsEvents_SinkHelper sinkHelper = null;
            bool lockTaken = false;
            try
            {
                System.Threading.Monitor.Enter(this, ref lockTaken);
                if (this.m_aEventSinkHelpers != null)
                {
                    helperCount = this.m_aEventSinkHelpers.Count;
                    index = 0;
                    if (0 < helperCount)
                    {
                        do
                        {
                            sinkHelper = (IAxisVMModelsEvents_SinkHelper)(this.m_aEventSinkHelpers[index]);
                            if ((sinkHelper.m_SelectionProcessingChangedDelegate != null) && ((sinkHelper.m_SelectionProcessingChangedDelegate.Equals(obj) != false) != false))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (helperCount <= 1)
                                {
                                    // Releasing here, inside the lock, keeps any add_ call from
                                    // using the connection point after it has been released; the
                                    // add sees null and runs Init.
                                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index = (index + 1);
                        }
                        while (index < helperCount);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    System.Threading.Monitor.Exit(this);
                }
            }
            return;
        }
    }
}
