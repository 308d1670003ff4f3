using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace AxisVM
{
    internal sealed partial class IAxisVMCalcCrackWidthEvents_EventProvider : IAxisVMCalcCrackWidthEvents_Event, IDisposable
    {
      private WeakReference m_wkConnectionPointContainer;
      /// <summary>
      /// This list and m_ConnectionPoint are both null before Init and again after the last remove.
      /// Init sets them together and the last remove clears them together.
      /// </summary>
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      /// <summary>
      /// Looks up the connection point for this event interface and starts an empty helper list. It
      /// runs lazily from the first add, and again after the last remove has released everything.
      /// </summary>
      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          // IID of the event interface whose connection point this provider joins.
          Guid tmpGuid = new System.Guid(0xEBAA5E4A,0xA80E,0x478B,0xBE,0x24,0x3D,0x3F,0xCB,0x5C,0xCC,0xB5);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IAxisVMCalcCrackWidthEvents_ErrorEventHandler handler)
      {
        // Add and remove both lock the provider itself, so list changes and Advise or Unadvise
        // calls on one provider never interleave.
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          // Every add creates its own sink and makes its own Advise call, even for a handler that
          // is already attached. Handlers are never combined into one multicast delegate.
          IAxisVMCalcCrackWidthEvents_SinkHelper tmpSinkHelper = new IAxisVMCalcCrackWidthEvents_SinkHelper();
          int tmpCookie;
          // Advise runs before the helper goes into the list, so if Advise throws, the list never
          // holds a sink without a cookie. An event that arrives between Advise and the handler
          // assignment finds a null delegate and is ignored.
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMCalcCrackWidthEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          // The list is null before the first add and again after the last remove. Removing a
          // handler that was never added does nothing.
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMCalcCrackWidthEvents_SinkHelper tmpSinkHelper = (IAxisVMCalcCrackWidthEvents_SinkHelper)m_aEventSinkHelpers[index];
            // Delegate Equals compares target and method, so a new delegate built from the same
            // method on the same object still matches.
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              // tmpCount was read before RemoveAt, so a count of 1 means the helper just removed
              // was the last one. Only then is the connection point released and both fields set
              // to null, so the next add runs Init again.
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              // Stop at the first match. The list has already shrunk, so going on with the old
              // tmpCount would index past its end. A handler added twice needs two removes, one
              // per sink.
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMCalcCrackWidthEvents_EventProvider (object container)
      {
        // The container is held weakly so that the provider does not keep it alive; false makes
        // this a short weak reference. The cast throws InvalidCastException when the container
        // does not implement IConnectionPointContainer.
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    // Finalize runs the teardown now, and SuppressFinalize stops the garbage collector from
    // running it a second time.
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    /// <summary>
    /// COM callback object for a single Advise connection. ClassInterfaceType.None exposes only the
    /// event interface to COM, and FHidden keeps the class out of type library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMVelocityEvents_SinkHelper : IAxisVMVelocityEvents
  {
    public IAxisVMVelocityEvents_ErrorEventHandler m_ErrorDelegate;
    /// <summary>
    /// The application calls this through the connection point. With no handler attached, the event
    /// is dropped.
    /// </summary>
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    /// <summary>
    /// Cookie returned by Advise, which Unadvise needs to drop exactly this connection. It stays
    /// zero until Advise has succeeded.
    /// </summary>
    public int m_dwCookie;
    internal IAxisVMVelocityEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IAxisVMVelocityEvents_EventProvider : IAxisVMVelocityEvents_Event, IDisposable
    {
      /// <summary>
      /// Same add and remove lifecycle as the crack width provider; only the IID in Init differs.
      /// </summary>
      private WeakReference m_wkConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          Guid tmpGuid = new System.Guid(0x0B6BFC9D,0xB069,0x42E4,0x96,0x01,0xC7,0x69,0x4A,0x74,0xD2,0x24);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IAxisVMVelocityEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMVelocityEvents_SinkHelper tmpSinkHelper = new IAxisVMVelocityEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMVelocityEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMVelocityEvents_SinkHelper tmpSinkHelper = (IAxisVMVelocityEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMVelocityEvents_EventProvider (object container)
      {
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMAccelerationEvents_SinkHelper : IAxisVMAccelerationEvents
  {
    public IAxisVMAccelerationEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IAxisVMAccelerationEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IAxisVMAccelerationEvents_EventProvider : IAxisVMAccelerationEvents_Event, IDisposable
    {
      /// <summary>
      /// Same add and remove lifecycle as the crack width provider; only the IID in Init differs.
      /// </summary>
      private WeakReference m_wkConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          Guid tmpGuid = new System.Guid(0xDF22B26B,0xD088,0x4EFE,0x9B,0x46,0x08,0x30,0xA9,0x4B,0x22,0xC3);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IAxisVMAccelerationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMAccelerationEvents_SinkHelper tmpSinkHelper = new IAxisVMAccelerationEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMAccelerationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMAccelerationEvents_SinkHelper tmpSinkHelper = (IAxisVMAccelerationEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMAccelerationEvents_EventProvider (object container)
      {
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMStrainsEvents_SinkHelper : IAxisVMStrainsEvents
  {
    public IAxisVMStrainsEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IAxisVMStrainsEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IAxisVMStrainsEvents_EventProvider : IAxisVMStrainsEvents_Event, IDisposable
    {
      /// <summary>
      /// Same add and remove lifecycle as the crack width provider; only the IID in Init differs.
      /// </summary>
      private WeakReference m_wkConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          Guid tmpGuid = new System.Guid(0x92224A42,0x518C,0x495E,0xBA,0x4B,0x4,0x2D,0x5E,0xEE,0x2D,0xF1);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IAxisVMStrainsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMStrainsEvents_SinkHelper tmpSinkHelper = new IAxisVMStrainsEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMStrainsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMStrainsEvents_SinkHelper tmpSinkHelper = (IAxisVMStrainsEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMStrainsEvents_EventProvider (object container)
      {
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class IAxisVMResultsEvents_SinkHelper : IAxisVMResultsEvents
  {
    public IAxisVMResultsEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IAxisVMResultsEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IAxisVMResultsEvents_EventProvider : IAxisVMResultsEvents_Event, IDisposable
    {
      /// <summary>
      /// Same add and remove lifecycle as the crack width provider; only the IID in Init differs.
      /// </summary>
      private WeakReference m_wkConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          Guid tmpGuid = new System.Guid(0x1641DA34,0x2D0E,0x4CD6,0x9E,0x6C,0x59,0x32,0x1B,0x19,0x2C,0xD2);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IAxisVMResultsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMResultsEvents_SinkHelper tmpSinkHelper = new IAxisVMResultsEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMResultsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMResultsEvents_SinkHelper tmpSinkHelper = (IAxisVMResultsEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMResultsEvents_EventProvider (object container)
      {
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IAxisVMCalculationEvents_SinkHelper : IAxisVMCalculationEvents
  {
    /// <summary>
    /// A sink set up by the provider gets exactly one of these three. The other two stay null, so
    /// this sink ignores those events.
    /// </summary>
    public IAxisVMCalculationEvents_MainProgressEventHandler m_MainProgressDelegate;
    public IAxisVMCalculationEvents_ErrorEventHandler m_ErrorDelegate;
    public IAxisVMCalculationEvents_FinishedEventHandler m_FinishedDelegate;
    /// <summary>
    /// Cancel is passed by ref, so a handler can set it and the value flows back to the
    /// application. With no handler attached, Cancel is returned unchanged.
    /// </summary>
    public void MainProgress(double Progress, ref ELongBoolean Cancel)
    {
      if (m_MainProgressDelegate != null)
      {
        m_MainProgressDelegate(Progress, ref Cancel);
        return;
      }
    }
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public void Finished(int Code, EAnalysisType AnalysisType, object Param1, object Param2, object Param3)
    {
      if (m_FinishedDelegate != null)
      {
        // Param1 to Param3 are passed on untouched as objects.
        m_FinishedDelegate(Code, AnalysisType, Param1, Param2, Param3);
        return;
      }
    }
    public int m_dwCookie;
    internal IAxisVMCalculationEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_MainProgressDelegate = null;
      m_ErrorDelegate = null;
      m_FinishedDelegate = null;
    }
  }
    internal sealed partial class IAxisVMCalculationEvents_EventProvider : IAxisVMCalculationEvents_Event, IDisposable
    {
      /// <summary>
      /// The three calculation events share one helper list and one connection point. Each helper
      /// carries exactly one delegate, so the point is released only when the last helper of any of
      /// the three kinds is removed.
      /// </summary>
      private WeakReference m_wkConnectionPointContainer;
      private ArrayList m_aEventSinkHelpers;
      private IConnectionPoint m_ConnectionPoint;

      private void Init()
      {
          IConnectionPoint connectionPoint = null;
          Guid tmpGuid = new System.Guid(0xB417916C,0x6EF4,0x44FC,0xA4,0x5B,0x49,0x3A,0x01,0xC2,0x4E,0x7E);
          IConnectionPointContainer cpc = (IConnectionPointContainer)m_wkConnectionPointContainer.Target;
            cpc.FindConnectionPoint(ref tmpGuid, out connectionPoint);
            m_ConnectionPoint = connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_MainProgress (IAxisVMCalculationEvents_MainProgressEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = new IAxisVMCalculationEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_MainProgressDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_MainProgress (IAxisVMCalculationEvents_MainProgressEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = (IAxisVMCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
            // Only helpers created by add_MainProgress have this field set. This remove therefore
            // never takes out an Error or Finished sink, even though they share the list.
            if (tmpSinkHelper.m_MainProgressDelegate != null && tmpSinkHelper.m_MainProgressDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void add_Error (IAxisVMCalculationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = new IAxisVMCalculationEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_ErrorDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Error (IAxisVMCalculationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = (IAxisVMCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_ErrorDelegate != null && tmpSinkHelper.m_ErrorDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void add_Finished (IAxisVMCalculationEvents_FinishedEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = new IAxisVMCalculationEvents_SinkHelper();
          int tmpCookie;
          m_ConnectionPoint.Advise(tmpSinkHelper, out tmpCookie);
          tmpSinkHelper.m_dwCookie = tmpCookie;
          tmpSinkHelper.m_FinishedDelegate = handler;
          m_aEventSinkHelpers.Add(tmpSinkHelper);
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public void remove_Finished (IAxisVMCalculationEvents_FinishedEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IAxisVMCalculationEvents_SinkHelper tmpSinkHelper = (IAxisVMCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
            if (tmpSinkHelper.m_FinishedDelegate != null && tmpSinkHelper.m_FinishedDelegate.Equals(handler))
            {
              m_aEventSinkHelpers.RemoveAt(index);
              m_ConnectionPoint.Unadvise(tmpSinkHelper.m_dwCookie);
              if (tmpCount <= 1)
              {
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
              }
              break;
            }
          }
        }
        finally
        {
          System.Threading.Monitor.Exit(this);
        }
      }
      public IAxisVMCalculationEvents_EventProvider (object container)
      {
        m_wkConnectionPointContainer = new WeakReference((IConnectionPointContainer)container, false);
      }
  public void Dispose()
  {
    Finalize();
    System.GC.SuppressFinalize(this);
  }
    }
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IAxisVMSurfacesEvents_SinkHelper : IAxisVMSurfacesEvents
  {
    /// <summary>
    /// A null delegate leaves its event unhandled by this sink.
    /// </summary>
    public IAxisVMSurfacesEvents_ClearedEventHandler m_ClearedDelegate;
    public IAxisVMSurfacesEvents_DeletedEventHandler m_DeletedDelegate;
    public IAxisVMSurfacesEvents_ErrorEventHandler m_ErrorDelegate;
    public void Cleared()
    {
      if (m_ClearedDelegate != null)
      {
        m_ClearedDelegate();
        return;
      }
    }
    public void Deleted(int Index)
    {
      if (m_DeletedDelegate != null)
      {
        // Index is passed on exactly as the application sends it.
        m_DeletedDelegate(Index);
        return;
      }
    }
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IAxisVMSurfacesEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ClearedDelegate = null;
      m_DeletedDelegate = null;
      m_ErrorDelegate = null;
    }
  }
}
