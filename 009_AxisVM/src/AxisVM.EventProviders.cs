// Teardown half of the event providers: Dispose calls Finalize, which unadvises every sink and releases the connection point.
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace AxisVM
{
    internal sealed partial class IAxisVMAccelerationEvents_EventProvider
    {
        /// <summary>
        /// Ends every advised connection of the acceleration provider. The cookie kept in each sink
        /// helper is what Unadvise needs to identify that sink's connection.
        /// </summary>
        private void Finalize()
        {
            // Locking on the provider instance keeps this teardown from overlapping any other code
            // that locks the same instance, including a second call from another thread.
            lock (this)
            {
                // A null connection point means teardown has already run, so a repeated call
                // returns here without touching the released object.
                if (m_ConnectionPoint == null) return;
                // Each sink is unadvised while the connection point is still held, because
                // Unadvise is a call on it. An empty list goes straight on to the release.
                foreach (IAxisVMAccelerationEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                // Drops this wrapper's reference to the COM connection point, and only after every
                // Unadvise call in the loop has returned.
                Marshal.ReleaseComObject(m_ConnectionPoint);
                // Clearing both fields makes the early return fire on any later call and leaves no
                // reference to the sink helpers.
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMApplicationEvents_EventProvider
    {
        /// <summary>
        /// Application provider teardown follows the same order: lock, early return, unadvise by
        /// cookie, release, then clear the fields.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                // With two calls, the first unadvises and nulls m_ConnectionPoint, and the second
                // stops at this check.
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMApplicationEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMCalcCrackWidthEvents_EventProvider
    {
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                // m_dwCookie is the public field declared on
                // IAxisVMCalcCrackWidthEvents_SinkHelper, and its value identifies that sink to
                // Unadvise.
                foreach (IAxisVMCalcCrackWidthEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                // Setting the list to null as well as the connection point leaves nothing for a
                // later call to iterate.
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMCalculationEvents_EventProvider
    {
        /// <summary>
        /// Calculation provider teardown; it runs under the same lock discipline as the other
        /// providers.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMCalculationEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                // The release comes after the loop. Swapping the two steps would make Unadvise run
                // through a released wrapper.
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMCrossSectionEditorEvents_EventProvider
    {
        /// <summary>
        /// Cross-section editor provider teardown, with the same order of steps.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                // Guards the loop and the release so they run at most once per provider instance.
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMCrossSectionEditorEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMCrossSectionTableEvents_EventProvider
    {
        /// <summary>
        /// Cross-section table provider teardown.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                // The loop variable is typed as this provider's own sink helper, so the list must
                // hold only IAxisVMCrossSectionTableEvents_SinkHelper objects.
                foreach (IAxisVMCrossSectionTableEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMCrossSectionTablesEvents_EventProvider
    {
        /// <summary>
        /// Cross-section tables provider; note the plural sink helper type, distinct from the table
        /// provider above.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMCrossSectionTablesEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMModelsEvents_EventProvider
    {
        /// <summary>
        /// Models provider teardown. Its sinks are unadvised the same way whatever number of
        /// callbacks the models events carry.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                // One Unadvise per sink helper in the list, each with its own cookie.
                foreach (IAxisVMModelsEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMRCBeamDesignMembersEvents_EventProvider
    {
        /// <summary>
        /// RC beam design members provider teardown.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMRCBeamDesignMembersEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMRCBeamDesignResultsEvents_EventProvider
    {
        /// <summary>
        /// RC beam design results provider teardown.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMRCBeamDesignResultsEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMResultsEvents_EventProvider
    {
        /// <summary>
        /// Results provider teardown.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMResultsEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMStrainsEvents_EventProvider
    {
        /// <summary>
        /// Strains provider teardown; its sinks forward the single Error callback of
        /// IAxisVMStrainsEvents.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMStrainsEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMVelocityEvents_EventProvider
    {
        /// <summary>
        /// Velocity provider teardown.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMVelocityEvents_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    internal sealed partial class IAxisVMWindLoad_EventProvider
    {
        /// <summary>
        /// Wind load provider, whose type names drop the Events suffix used by the others.
        /// </summary>
        private void Finalize()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null) return;
                foreach (IAxisVMWindLoad_SinkHelper sink in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(sink.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                // After this line the provider holds no COM reference and no sink list.
                m_aEventSinkHelpers = null;
            }
        }
    }
}
