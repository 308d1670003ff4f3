using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace ElroLia
{
    internal sealed partial class IElroLiaCalcCrackWidthEvents_EventProvider : IElroLiaCalcCrackWidthEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IElroLiaCalcCrackWidthEvents_ErrorEventHandler handler)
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
          IElroLiaCalcCrackWidthEvents_SinkHelper tmpSinkHelper = new IElroLiaCalcCrackWidthEvents_SinkHelper();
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
      public void remove_Error (IElroLiaCalcCrackWidthEvents_ErrorEventHandler handler)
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
            IElroLiaCalcCrackWidthEvents_SinkHelper tmpSinkHelper = (IElroLiaCalcCrackWidthEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaCalcCrackWidthEvents_EventProvider (object container)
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
    public sealed class IElroLiaVelocityEvents_SinkHelper : IElroLiaVelocityEvents
  {
    public IElroLiaVelocityEvents_ErrorEventHandler m_ErrorDelegate;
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
    internal IElroLiaVelocityEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IElroLiaVelocityEvents_EventProvider : IElroLiaVelocityEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IElroLiaVelocityEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaVelocityEvents_SinkHelper tmpSinkHelper = new IElroLiaVelocityEvents_SinkHelper();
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
      public void remove_Error (IElroLiaVelocityEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaVelocityEvents_SinkHelper tmpSinkHelper = (IElroLiaVelocityEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaVelocityEvents_EventProvider (object container)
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
    public sealed class IElroLiaAccelerationEvents_SinkHelper : IElroLiaAccelerationEvents
  {
    public IElroLiaAccelerationEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IElroLiaAccelerationEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IElroLiaAccelerationEvents_EventProvider : IElroLiaAccelerationEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IElroLiaAccelerationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaAccelerationEvents_SinkHelper tmpSinkHelper = new IElroLiaAccelerationEvents_SinkHelper();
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
      public void remove_Error (IElroLiaAccelerationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaAccelerationEvents_SinkHelper tmpSinkHelper = (IElroLiaAccelerationEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaAccelerationEvents_EventProvider (object container)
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
    public sealed class IElroLiaStrainsEvents_SinkHelper : IElroLiaStrainsEvents
  {
    public IElroLiaStrainsEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IElroLiaStrainsEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IElroLiaStrainsEvents_EventProvider : IElroLiaStrainsEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IElroLiaStrainsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaStrainsEvents_SinkHelper tmpSinkHelper = new IElroLiaStrainsEvents_SinkHelper();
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
      public void remove_Error (IElroLiaStrainsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaStrainsEvents_SinkHelper tmpSinkHelper = (IElroLiaStrainsEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaStrainsEvents_EventProvider (object container)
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
    public sealed class IElroLiaResultsEvents_SinkHelper : IElroLiaResultsEvents
  {
    public IElroLiaResultsEvents_ErrorEventHandler m_ErrorDelegate;
    public void Error(int Err, int Code)
    {
      if (m_ErrorDelegate != null)
      {
        m_ErrorDelegate(Err, Code);
        return;
      }
    }
    public int m_dwCookie;
    internal IElroLiaResultsEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ErrorDelegate = null;
    }
  }
    internal sealed partial class IElroLiaResultsEvents_EventProvider : IElroLiaResultsEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_Error (IElroLiaResultsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaResultsEvents_SinkHelper tmpSinkHelper = new IElroLiaResultsEvents_SinkHelper();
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
      public void remove_Error (IElroLiaResultsEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaResultsEvents_SinkHelper tmpSinkHelper = (IElroLiaResultsEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaResultsEvents_EventProvider (object container)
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
    public sealed class IElroLiaCalculationEvents_SinkHelper : IElroLiaCalculationEvents
  {
    /// <summary>
    /// A sink set up by the provider gets exactly one of these three. The other two stay null, so
    /// this sink ignores those events.
    /// </summary>
    public IElroLiaCalculationEvents_MainProgressEventHandler m_MainProgressDelegate;
    public IElroLiaCalculationEvents_ErrorEventHandler m_ErrorDelegate;
    public IElroLiaCalculationEvents_FinishedEventHandler m_FinishedDelegate;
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
    internal IElroLiaCalculationEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_MainProgressDelegate = null;
      m_ErrorDelegate = null;
      m_FinishedDelegate = null;
    }
  }
    internal sealed partial class IElroLiaCalculationEvents_EventProvider : IElroLiaCalculationEvents_Event, IDisposable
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
            m_ConnectionPoint = (IConnectionPoint)connectionPoint;
            m_aEventSinkHelpers = new ArrayList();
          }

      public void add_MainProgress (IElroLiaCalculationEvents_MainProgressEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = new IElroLiaCalculationEvents_SinkHelper();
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
      public void remove_MainProgress (IElroLiaCalculationEvents_MainProgressEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = (IElroLiaCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public void add_Error (IElroLiaCalculationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = new IElroLiaCalculationEvents_SinkHelper();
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
      public void remove_Error (IElroLiaCalculationEvents_ErrorEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = (IElroLiaCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public void add_Finished (IElroLiaCalculationEvents_FinishedEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_ConnectionPoint == null)
            Init();
          IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = new IElroLiaCalculationEvents_SinkHelper();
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
      public void remove_Finished (IElroLiaCalculationEvents_FinishedEventHandler handler)
      {
        System.Threading.Monitor.Enter(this);
        try
        {
          if (m_aEventSinkHelpers == null)
            return;
          int tmpCount = m_aEventSinkHelpers.Count;
          for (int index = 0;index < tmpCount;++index)
          {
            IElroLiaCalculationEvents_SinkHelper tmpSinkHelper = (IElroLiaCalculationEvents_SinkHelper)m_aEventSinkHelpers[index];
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
      public IElroLiaCalculationEvents_EventProvider (object container)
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
    public sealed class IElroLiaSurfacesEvents_SinkHelper : IElroLiaSurfacesEvents
  {
    /// <summary>
    /// A null delegate leaves its event unhandled by this sink.
    /// </summary>
    public IElroLiaSurfacesEvents_ClearedEventHandler m_ClearedDelegate;
    public IElroLiaSurfacesEvents_DeletedEventHandler m_DeletedDelegate;
    public IElroLiaSurfacesEvents_ErrorEventHandler m_ErrorDelegate;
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
    internal IElroLiaSurfacesEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ClearedDelegate = null;
      m_DeletedDelegate = null;
      m_ErrorDelegate = null;
    }
  }
}
