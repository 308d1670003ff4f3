/*
 * Connects COM connection-point events from the AxisVM server to .NET delegates. On the first
 * handler added, each event provider looks up a connection point on a container it holds by weak
 * reference. For every delegate added, it creates a sink helper, calls Advise with it and stores
 * the returned cookie in that sink. Removing a delegate finds the matching sink and calls Unadvise
 * with its cookie; when the last sink goes, the connection point is released, so the next add
 * starts over through Init. Sink helpers implement the COM event interfaces and pass each callback
 * to their stored delegate, doing nothing while it is null.
 */
using System.Runtime.InteropServices;

namespace AxisVM
{
	/// <summary>
	/// Implements the COM events interface so the connection point can call into it; the provider
	/// creates one instance for every delegate added through its Error event.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class IAxisVMCrossSectionTablesEvents_SinkHelper : IAxisVMCrossSectionTablesEvents
	{
		/// <summary>
		/// Delegate this sink forwards to; the provider's add accessor sets it after Advise
		/// returns, and remove compares against it to find this sink.
		/// </summary>
		public IAxisVMCrossSectionTablesEvents_ErrorEventHandler m_ErrorDelegate;
		/// <summary>
		/// Cookie returned by Advise, which Unadvise needs to disconnect exactly this sink; it
		/// stays zero until the add accessor fills it in.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Called by the COM server; passes both codes unchanged to the delegate and does nothing
		/// when no delegate has been assigned.
		/// </summary>
		public void Error(int Err, int Context)
		{
			if ((m_ErrorDelegate != null))
			{
				
				m_ErrorDelegate(Err, Context);
				
				return;
			}
			
		}
		
		internal IAxisVMCrossSectionTablesEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ErrorDelegate = null;
		}
	}
	internal sealed partial class IAxisVMCrossSectionTablesEvents_EventProvider : IAxisVMCrossSectionTablesEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Holds the container weakly, without resurrection tracking, so the provider does not by
		/// itself keep the container alive.
		/// </summary>
		private System.WeakReference m_wkConnectionPointContainer;
		/// <summary>
		/// Sinks currently advised, in the order they were added; null before the first add and
		/// again after the last remove.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means not connected, and the add accessor uses that to decide whether Init must run
		/// first.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Resolves the connection point for the events interface identified by the GUID below,
		/// using the weakly held container, and starts an empty sink list; only add calls it, while
		/// holding the lock.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = default;
			System.Guid tmpGuid = new System.Guid(new byte[] { 31, 215, 73, 148, 24, 149, 167, 70, 179, 153, 232, 189, 173, 66, 14, 108 });
			((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(m_wkConnectionPointContainer.Target)).FindConnectionPoint(ref tmpGuid, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// Each add creates its own sink and Advise connection, so adding the same delegate twice
		/// gives two connections and two calls per event, and each remove drops only one of them.
		/// </summary>
		public event IAxisVMCrossSectionTablesEvents_ErrorEventHandler Error
		{
			add
			{
				bool lockTaken = false;
				try
				{
					// Locks on the provider itself, in both add and remove, so the sink list and
					// connection point change together; lockTaken makes sure Exit runs only if
					// Enter succeeded.
					System.Threading.Monitor.Enter(this, ref lockTaken);
					if ((m_ConnectionPoint == null))
					{
						this.Init();
					}
					IAxisVMCrossSectionTablesEvents_SinkHelper tmpSink = new IAxisVMCrossSectionTablesEvents_SinkHelper();
					int tmpCookie = 0;
					// Advise runs before the sink is stored; if it throws, the sink never reaches
					// the list and the delegate is not registered.
					m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
					tmpSink.m_dwCookie = tmpCookie;
					tmpSink.m_ErrorDelegate = value;
					m_aEventSinkHelpers.Add(tmpSink);
				}
				finally
				{
					if (lockTaken)
					{
						System.Threading.Monitor.Exit(this);
					}
				}
			}
			remove
			{
				bool lockTaken = false;
				try
				{
					System.Threading.Monitor.Enter(this, ref lockTaken);
					// A null list means nothing was added or every sink was already removed, so
					// the remove does nothing.
					if ((m_aEventSinkHelpers != null))
					{
						int tmpCount = m_aEventSinkHelpers.Count;
						for (int i = 0; (i < tmpCount); i = (i + 1))
						{
							IAxisVMCrossSectionTablesEvents_SinkHelper tmpSink = ((IAxisVMCrossSectionTablesEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Uses delegate equality, so only the first sink whose delegate equals
							// value is removed; a value that was never added matches nothing and
							// leaves all state unchanged.
							if (((tmpSink.m_ErrorDelegate != null) 
										&& tmpSink.m_ErrorDelegate.Equals(value)))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
								// tmpCount is the count from before RemoveAt, so 1 means the list
								// is now empty. With two sinks, removing one keeps the connection
								// open, and removing the second releases it.
								if ((tmpCount == 1))
								{
									// Releases the runtime wrapper for the connection point and
									// clears the fields, so a later add calls Init again.
									System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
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
			}
		}
		/// <summary>
		/// The argument is cast to IConnectionPointContainer here, so an object that does not
		/// implement it throws InvalidCastException at construction rather than on the first add.
		/// </summary>
		public IAxisVMCrossSectionTablesEvents_EventProvider(object connectionPointContainer)
		{
			m_wkConnectionPointContainer = new System.WeakReference(((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer)), false);
		}
		public void Dispose()
		{
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// Same forwarding pattern as the tables sink, serving the Error event of the single cross
	/// section table interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class IAxisVMCrossSectionTableEvents_SinkHelper : IAxisVMCrossSectionTableEvents
	{
		public IAxisVMCrossSectionTableEvents_ErrorEventHandler m_ErrorDelegate;
		public int m_dwCookie;
		public void Error(int Err, int Context)
		{
			if ((m_ErrorDelegate != null))
			{
				
				m_ErrorDelegate(Err, Context);
				
				return;
			}
			
		}
		
		internal IAxisVMCrossSectionTableEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ErrorDelegate = null;
		}
	}
	internal sealed partial class IAxisVMCrossSectionTableEvents_EventProvider : IAxisVMCrossSectionTableEvents_Event, System.IDisposable
	{
		private System.WeakReference m_wkConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Same steps as the tables provider but with its own events interface GUID; connection,
		/// sink list and cookie handling repeat unchanged.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = default;
			System.Guid tmpGuid = new System.Guid(new byte[] { 220, 145, 159, 14, 123, 195, 7, 76, 159, 193, 78, 208, 66, 106, 247, 43 });
			((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(m_wkConnectionPointContainer.Target)).FindConnectionPoint(ref tmpGuid, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		public event IAxisVMCrossSectionTableEvents_ErrorEventHandler Error
		{
			add
			{
				bool lockTaken = false;
				try
				{
					// Same lock on the provider instance as remove below, keeping Init, Advise and
					// the list update together.
					System.Threading.Monitor.Enter(this, ref lockTaken);
					if ((m_ConnectionPoint == null))
					{
						this.Init();
					}
					IAxisVMCrossSectionTableEvents_SinkHelper tmpSink = new IAxisVMCrossSectionTableEvents_SinkHelper();
					int tmpCookie = 0;
					m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
					tmpSink.m_dwCookie = tmpCookie;
					tmpSink.m_ErrorDelegate = value;
					m_aEventSinkHelpers.Add(tmpSink);
				}
				finally
				{
					if (lockTaken)
					{
						System.Threading.Monitor.Exit(this);
					}
				}
			}
			remove
			{
				bool lockTaken = false;
				try
				{
					System.Threading.Monitor.Enter(this, ref lockTaken);
					if ((m_aEventSinkHelpers != null))
					{
						int tmpCount = m_aEventSinkHelpers.Count;
						for (int i = 0; (i < tmpCount); i = (i + 1))
						{
							IAxisVMCrossSectionTableEvents_SinkHelper tmpSink = ((IAxisVMCrossSectionTableEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (((tmpSink.m_ErrorDelegate != null) 
										&& tmpSink.m_ErrorDelegate.Equals(value)))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
								// Again the count from before removal, so the connection point is
								// released only when the removed sink was the last one.
								if ((tmpCount == 1))
								{
									System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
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
			}
		}
		public IAxisVMCrossSectionTableEvents_EventProvider(object connectionPointContainer)
		{
			m_wkConnectionPointContainer = new System.WeakReference(((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer)), false);
		}
		public void Dispose()
		{
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// Sink for the cross section editor's Error event, with the same shape as the two sinks above.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class IAxisVMCrossSectionEditorEvents_SinkHelper : IAxisVMCrossSectionEditorEvents
	{
		public IAxisVMCrossSectionEditorEvents_ErrorEventHandler m_ErrorDelegate;
		public int m_dwCookie;
		public void Error(int Err, int Context)
		{
			if ((m_ErrorDelegate != null))
			{
				
				m_ErrorDelegate(Err, Context);
				
				return;
			}
			
		}
		
		internal IAxisVMCrossSectionEditorEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ErrorDelegate = null;
		}
	}
	internal sealed partial class IAxisVMCrossSectionEditorEvents_EventProvider : IAxisVMCrossSectionEditorEvents_Event, System.IDisposable
	{
		private System.WeakReference m_wkConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint tmp = default;
			// Editor events interface GUID; it is looked up once per connection, and again only
			// after the last remove has cleared m_ConnectionPoint.
			System.Guid tmpGuid = new System.Guid(new byte[] { 64, 109, 181, 242, 245, 203, 122, 64, 154, 11, 0, 20, 135, 124, 90, 238 });
			((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(m_wkConnectionPointContainer.Target)).FindConnectionPoint(ref tmpGuid, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		public event IAxisVMCrossSectionEditorEvents_ErrorEventHandler Error
		{
			add
			{
				bool lockTaken = false;
				try
				{
					System.Threading.Monitor.Enter(this, ref lockTaken);
					if ((m_ConnectionPoint == null))
					{
						this.Init();
					}
					IAxisVMCrossSectionEditorEvents_SinkHelper tmpSink = new IAxisVMCrossSectionEditorEvents_SinkHelper();
					int tmpCookie = 0;
					m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
					tmpSink.m_dwCookie = tmpCookie;
					tmpSink.m_ErrorDelegate = value;
					m_aEventSinkHelpers.Add(tmpSink);
				}
				finally
				{
					if (lockTaken)
					{
						System.Threading.Monitor.Exit(this);
					}
				}
			}
			remove
			{
				bool lockTaken = false;
				try
				{
					System.Threading.Monitor.Enter(this, ref lockTaken);
					if ((m_aEventSinkHelpers != null))
					{
						int tmpCount = m_aEventSinkHelpers.Count;
						for (int i = 0; (i < tmpCount); i = (i + 1))
						{
							IAxisVMCrossSectionEditorEvents_SinkHelper tmpSink = ((IAxisVMCrossSectionEditorEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (((tmpSink.m_ErrorDelegate != null) 
										&& tmpSink.m_ErrorDelegate.Equals(value)))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
								// Last sink gone: release and reset the connection state, so the
								// next add reconnects through Init.
								if ((tmpCount == 1))
								{
									System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
									m_ConnectionPoint = null;
									m_aEventSinkHelpers = null;
								}
								break;
							}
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
			}
		}
		public IAxisVMCrossSectionEditorEvents_EventProvider(object connectionPointContainer)
		{
			m_wkConnectionPointContainer = new System.WeakReference(((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(connectionPointContainer)), false);
		}
		public void Dispose()
		{
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// Sink for the application events interface. Unlike the others it carries eight delegates, one
	/// per callback, all sharing a single cookie field.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class IAxisVMApplicationEvents_SinkHelper : IAxisVMApplicationEvents
	{
		public IAxisVMApplicationEvents_LoadedEventHandler m_LoadedDelegate;
		public IAxisVMApplicationEvents_MainFormActivatedEventHandler m_MainFormActivatedDelegate;
		public IAxisVMApplicationEvents_MainFormDeactivatedEventHandler m_MainFormDeactivatedDelegate;
		public IAxisVMApplicationEvents_ClientAliveTestCallEventHandler m_ClientAliveTestCallDelegate;
		public IAxisVMApplicationEvents_ModelLoadedEventHandler m_ModelLoadedDelegate;
		public IAxisVMApplicationEvents_ModelSavedEventHandler m_ModelSavedDelegate;
		public IAxisVMApplicationEvents_ModelClosedEventHandler m_ModelClosedDelegate;
		public IAxisVMApplicationEvents_NewModelEventHandler m_NewModelDelegate;
		/// <summary>
		/// One cookie for the whole sink, whichever of its delegates are set.
		/// </summary>
		public int m_dwCookie;
		public void Loaded()
		{
			if ((m_LoadedDelegate != null))
			{
				
				m_LoadedDelegate();
				
				return;
			}
		}
		
		public void MainFormActivated()
		{
			if ((m_MainFormActivatedDelegate != null))
			{
				
				m_MainFormActivatedDelegate();
				
				return;
			}
		}
		
		public void MainFormDeactivated()
		{
			if ((m_MainFormDeactivatedDelegate != null))
			{
				
				m_MainFormDeactivatedDelegate();
				
				return;
			}
		}
		
		/// <summary>
		/// Forwards the server's call with no arguments and returns nothing back to the caller
		/// beyond normal completion.
		/// </summary>
		public void ClientAliveTestCall()
		{
			if ((m_ClientAliveTestCallDelegate != null))
			{
				
				m_ClientAliveTestCallDelegate();
				
				return;
			}
		}
		
		/// <summary>
		/// Passes the model index from the server straight through; nothing here checks its range.
		/// </summary>
		public void ModelLoaded(int iMIdx)
		{
			if ((m_ModelLoadedDelegate != null))
			{
				
				m_ModelLoadedDelegate(iMIdx);
				
				return;
			}
		}
		
		/// <summary>
		/// Path and FileName arrive as separate strings and are forwarded as given, without being
		/// combined.
		/// </summary>
		public void ModelSaved(int iMIdx, string Path, string FileName)
		{
			if ((m_ModelSavedDelegate != null))
			{
				
				m_ModelSavedDelegate(iMIdx, Path, FileName);
				
				return;
			}
		}
		
		/// <summary>
		/// Forwards the closed model's index and path as received.
		/// </summary>
		public void ModelClosed(int iMIdx, string Path)
		{
			if ((m_ModelClosedDelegate != null))
			{
				
				m_ModelClosedDelegate(iMIdx, Path);
				
				return;
			}
		}
		
		public void NewModel(int iMIdx)
		{
			if ((m_NewModelDelegate != null))
			{
				
				m_NewModelDelegate(iMIdx);
				
				return;
			}
		}
		
		/// <summary>
		/// Every delegate starts null, so each callback does nothing until its matching field is
		/// set.
		/// </summary>
		internal IAxisVMApplicationEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_LoadedDelegate = null;
			m_MainFormActivatedDelegate = null;
			m_MainFormDeactivatedDelegate = null;
			m_ClientAliveTestCallDelegate = null;
			m_ModelLoadedDelegate = null;
			m_ModelSavedDelegate = null;
			m_ModelClosedDelegate = null;
			m_NewModelDelegate = null;
		}
	}
}
