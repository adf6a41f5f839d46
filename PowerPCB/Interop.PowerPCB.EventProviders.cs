/*
 * Connects .NET event handlers to PowerPCB COM event sources through connection points. Each
 * *_EventProvider wraps a connection point container and finds its connection point lazily on the
 * first add. For each handler added, it creates a new *_SinkHelper, advises it and keeps it in a
 * list; the COM source then calls every advised sink, and each sink runs only the delegate it was
 * given. Removing a handler unadvises the first matching sink, and removing the last sink of any
 * kind releases the connection point, so the next add starts again with Init. All add and remove
 * methods lock on the provider instance.
 */
using System;

namespace PowerPCB
{
	/// <summary>
	/// ClassInterfaceType.None stops the runtime from generating a class interface, so COM sees
	/// this sink only through the _PowerPCBAppEvents interface it implements.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _PowerPCBAppEvents_SinkHelper : PowerPCB._PowerPCBAppEvents
	{
		/// <summary>
		/// There is one delegate field per event. A helper built by an add_X method has exactly one
		/// of them set and the rest null, so it answers only that event.
		/// </summary>
		public PowerPCB._PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler m_OverwriteLibraryItemPromptDelegate;
		public PowerPCB._PowerPCBAppEvents_ProgressChangeEventHandler m_ProgressChangeDelegate;
		public PowerPCB._PowerPCBAppEvents_QuitEventHandler m_QuitDelegate;
		public PowerPCB._PowerPCBAppEvents_OpenDocumentEventHandler m_OpenDocumentDelegate;
		/// <summary>
		/// Cookie returned by Advise; the remove_X methods pass it to Unadvise to detach this exact
		/// sink.
		/// </summary>
		public int m_dwCookie;
		public void OverwriteLibraryItemPrompt(string name,out int buttons)
		{
			// The out parameter must be assigned on every path, so 0 is what the COM caller
			// receives when no handler is attached; with a handler, the handler's value replaces
			// it.
			buttons = 0;
			if (m_OverwriteLibraryItemPromptDelegate != null)
			{
				m_OverwriteLibraryItemPromptDelegate(name,out buttons);
				return;
			}
		}
		public void ProgressChange()
		{
			if (m_ProgressChangeDelegate != null)
			{
				m_ProgressChangeDelegate();
				return;
			}
		}
		/// <summary>
		/// The COM source calls this on every advised app sink, and helpers registered for other
		/// events have a null Quit delegate and do nothing. Example: after two Quit adds and one
		/// ProgressChange add, three sinks are advised, and a Quit callback reaches all three but
		/// runs only the two Quit delegates.
		/// </summary>
		public void Quit()
		{
			if (m_QuitDelegate != null)
			{
				m_QuitDelegate();
				return;
			}
		}
		public void OpenDocument(PowerPCB.Document document)
		{
			if (m_OpenDocumentDelegate != null)
			{
				m_OpenDocumentDelegate(document);
				return;
			}
		}
		/// <summary>
		/// Starts with cookie 0 and no delegates; the add_X method fills in the cookie after Advise
		/// and then sets one delegate.
		/// </summary>
		internal _PowerPCBAppEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_OverwriteLibraryItemPromptDelegate = null;
			m_ProgressChangeDelegate = null;
			m_QuitDelegate = null;
			m_OpenDocumentDelegate = null;
		}
	};
	internal sealed partial class _PowerPCBAppEvents_EventProvider : PowerPCB._PowerPCBAppEvents_Event, System.IDisposable
	{
		/// <summary>
		/// Set once by the constructor; Init asks it for the connection point.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds the sink helpers of all four app events together, in the order they were added. It
		/// is null before the first add and again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null until the first add and again after the last remove; the add_X methods treat null
		/// as the signal to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Looks up the connection point for the interface id built from the byte array, then
		/// starts a fresh, empty helper list. It is called only from an add_X method while the
		/// provider lock is held.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pLocalConnectionPoint=null;
			System.Guid m_iidConnectionPoint=new System.Guid(new byte[]{34,239,33,8,128,184,207,17,130,104,0,32,175,147,121,135});
			m_ConnectionPointContainer.FindConnectionPoint(ref m_iidConnectionPoint,out pLocalConnectionPoint);
			m_ConnectionPoint=((System.Runtime.InteropServices.UCOMIConnectionPoint)(pLocalConnectionPoint));
			m_aEventSinkHelpers=new System.Collections.ArrayList();
		}
		/// <summary>
		/// Registers one handler by advising a new sink of its own, so adding n handlers opens n
		/// separate COM connections, each with its own cookie.
		/// </summary>
		public void add_OverwriteLibraryItemPrompt(PowerPCB._PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler handler)
		{
			// Locks the provider instance so that Init, Advise and the list update cannot
			// interleave with another add or remove running on another thread.
			System.Threading.Monitor.Enter(this);
			try
			{
				// Lazy setup: the first add, or the first add after the list was emptied, finds
				// the connection point again.
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBAppEvents_SinkHelper();
				int dwCookie=0;
				// Advise runs before the delegate is stored and before the helper joins the list.
				// If Advise throws, the helper is dropped and the list is left unchanged.
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				// Combining the new helper's null field with handler yields handler itself, so the
				// helper holds exactly this one delegate.
				aSinkHelper.m_OverwriteLibraryItemPromptDelegate=(PowerPCB._PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler)System.Delegate.Combine(aSinkHelper.m_OverwriteLibraryItemPromptDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unregisters one handler by scanning the helpers in the order they were added and
		/// detaching the first whose OverwriteLibraryItemPrompt delegate equals handler. A handler
		/// added twice needs two removes, and a handler that was never added changes nothing.
		/// </summary>
		public void remove_OverwriteLibraryItemPrompt(PowerPCB._PowerPCBAppEvents_OverwriteLibraryItemPromptEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// n is the count before any removal and includes the helpers of all four events. A
				// null list, meaning nothing was added or everything was removed, skips the loop.
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBAppEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Delegate.Equals compares target and method, so a delegate recreated from
						// the same method on the same object still matches. Helpers for other
						// events fail the null check.
						if (aSinkHelper.m_OverwriteLibraryItemPromptDelegate!=null && (((System.Delegate)(aSinkHelper.m_OverwriteLibraryItemPromptDelegate)).Equals(((System.Delegate)handler))))
						{
							// The break that follows right after means the index shift caused by
							// RemoveAt never reaches the loop. Unadvise uses the cookie stored
							// when this helper was advised.
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							// While other helpers remain, the connection point stays open.
							// Example: after two adds, the first remove sees n = 2 and stops here,
							// while the second sees n = 1 and goes on to release.
							if (n>1)
							{
								break;
							}
							// The removed helper was the last one, so the connection point is
							// released and both fields are reset to null; the next add_X method
							// calls Init to build them again.
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as add_OverwriteLibraryItemPrompt, but the handler goes into the helper's
		/// ProgressChange field.
		/// </summary>
		public void add_ProgressChange(PowerPCB._PowerPCBAppEvents_ProgressChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBAppEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_ProgressChangeDelegate=(PowerPCB._PowerPCBAppEvents_ProgressChangeEventHandler)System.Delegate.Combine(aSinkHelper.m_ProgressChangeDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search as remove_OverwriteLibraryItemPrompt, matching on the ProgressChange field;
		/// the release rule still counts helpers of every app event.
		/// </summary>
		public void remove_ProgressChange(PowerPCB._PowerPCBAppEvents_ProgressChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBAppEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_ProgressChangeDelegate!=null && (((System.Delegate)(aSinkHelper.m_ProgressChangeDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as the other add methods, storing the handler in the Quit field of a newly
		/// advised helper.
		/// </summary>
		public void add_Quit(PowerPCB._PowerPCBAppEvents_QuitEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBAppEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_QuitDelegate=(PowerPCB._PowerPCBAppEvents_QuitEventHandler)System.Delegate.Combine(aSinkHelper.m_QuitDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches only on the Quit field, so a Quit handler cannot be removed through another
		/// event's remove method.
		/// </summary>
		public void remove_Quit(PowerPCB._PowerPCBAppEvents_QuitEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBAppEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_QuitDelegate!=null && (((System.Delegate)(aSinkHelper.m_QuitDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as the other add methods; the helper's OpenDocument method later passes the
		/// Document it receives to this handler.
		/// </summary>
		public void add_OpenDocument(PowerPCB._PowerPCBAppEvents_OpenDocumentEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBAppEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_OpenDocumentDelegate=(PowerPCB._PowerPCBAppEvents_OpenDocumentEventHandler)System.Delegate.Combine(aSinkHelper.m_OpenDocumentDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search and release rule as the other remove methods, matching on the OpenDocument
		/// field.
		/// </summary>
		public void remove_OpenDocument(PowerPCB._PowerPCBAppEvents_OpenDocumentEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBAppEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBAppEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_OpenDocumentDelegate!=null && (((System.Delegate)(aSinkHelper.m_OpenDocumentDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Casting a COM object to the container interface fails with InvalidCastException when the
		/// object does not support it, so a bad argument surfaces here, before any handler is
		/// added.
		/// </summary>
		public _PowerPCBAppEvents_EventProvider(object a_ConnectionPointContainer)
		{
			m_ConnectionPointContainer=((System.Runtime.InteropServices.UCOMIConnectionPointContainer)a_ConnectionPointContainer);
		}
		/// <summary>
		/// Runs the Finalize method that reflection finds on the provider's runtime type, then
		/// calls SuppressFinalize so the garbage collector does not run it a second time.
		/// </summary>
		public void Dispose()
		{
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			System.GC.SuppressFinalize(this);
		}
	};
	/// <summary>
	/// The view sink carries a single event, Change, and uses the same cookie and null-check
	/// pattern as the app sink.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _PowerPCBViewEvents_SinkHelper : PowerPCB._PowerPCBViewEvents
	{
		public PowerPCB._PowerPCBViewEvents_ChangeEventHandler m_ChangeDelegate;
		public int m_dwCookie;
		public void Change()
		{
			if (m_ChangeDelegate != null)
			{
				m_ChangeDelegate();
				return;
			}
		}
		internal _PowerPCBViewEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_ChangeDelegate = null;
		}
	};
	internal sealed partial class _PowerPCBViewEvents_EventProvider : PowerPCB._PowerPCBViewEvents_Event, System.IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Same as the app provider's Init, but the interface id comes from its own byte array.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pLocalConnectionPoint=null;
			System.Guid m_iidConnectionPoint=new System.Guid(new byte[]{38,239,33,8,128,184,207,17,130,104,0,32,175,147,121,135});
			m_ConnectionPointContainer.FindConnectionPoint(ref m_iidConnectionPoint,out pLocalConnectionPoint);
			m_ConnectionPoint=((System.Runtime.InteropServices.UCOMIConnectionPoint)(pLocalConnectionPoint));
			m_aEventSinkHelpers=new System.Collections.ArrayList();
		}
		/// <summary>
		/// Each Change handler gets its own sink and cookie, just as in the app provider's add
		/// methods.
		/// </summary>
		public void add_Change(PowerPCB._PowerPCBViewEvents_ChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBViewEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBViewEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_ChangeDelegate=(PowerPCB._PowerPCBViewEvents_ChangeEventHandler)System.Delegate.Combine(aSinkHelper.m_ChangeDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// This provider has only one event, so n counts only Change helpers; removing the last one
		/// releases the connection point.
		/// </summary>
		public void remove_Change(PowerPCB._PowerPCBViewEvents_ChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBViewEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBViewEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_ChangeDelegate!=null && (((System.Delegate)(aSinkHelper.m_ChangeDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		public _PowerPCBViewEvents_EventProvider(object a_ConnectionPointContainer)
		{
			m_ConnectionPointContainer=((System.Runtime.InteropServices.UCOMIConnectionPointContainer)a_ConnectionPointContainer);
		}
		/// <summary>
		/// Same reflection-based Finalize call followed by SuppressFinalize as in the app provider.
		/// </summary>
		public void Dispose()
		{
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			System.GC.SuppressFinalize(this);
		}
	};
	/// <summary>
	/// Document sink with four events; SecurityLimit is the only one that passes a value, the bool
	/// setting, on to its handler.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public sealed class _PowerPCBDocEvents_SinkHelper : PowerPCB._PowerPCBDocEvents
	{
		public PowerPCB._PowerPCBDocEvents_SecurityLimitEventHandler m_SecurityLimitDelegate;
		public PowerPCB._PowerPCBDocEvents_PositionsChangeEventHandler m_PositionsChangeDelegate;
		public PowerPCB._PowerPCBDocEvents_SelectionChangeEventHandler m_SelectionChangeDelegate;
		public PowerPCB._PowerPCBDocEvents_SaveEventHandler m_SaveDelegate;
		public int m_dwCookie;
		public void SecurityLimit(bool setting)
		{
			if (m_SecurityLimitDelegate != null)
			{
				m_SecurityLimitDelegate(setting);
				return;
			}
		}
		public void PositionsChange()
		{
			if (m_PositionsChangeDelegate != null)
			{
				m_PositionsChangeDelegate();
				return;
			}
		}
		public void SelectionChange()
		{
			if (m_SelectionChangeDelegate != null)
			{
				m_SelectionChangeDelegate();
				return;
			}
		}
		public void Save()
		{
			if (m_SaveDelegate != null)
			{
				m_SaveDelegate();
				return;
			}
		}
		internal _PowerPCBDocEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_SecurityLimitDelegate = null;
			m_PositionsChangeDelegate = null;
			m_SelectionChangeDelegate = null;
			m_SaveDelegate = null;
		}
	};
	internal sealed partial class _PowerPCBDocEvents_EventProvider : PowerPCB._PowerPCBDocEvents_Event, System.IDisposable
	{
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Finds the document connection point with its own interface id; the same lazy Init rule
		/// as in the other providers applies.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint pLocalConnectionPoint=null;
			System.Guid m_iidConnectionPoint=new System.Guid(new byte[]{36,239,33,8,128,184,207,17,130,104,0,32,175,147,121,135});
			m_ConnectionPointContainer.FindConnectionPoint(ref m_iidConnectionPoint,out pLocalConnectionPoint);
			m_ConnectionPoint=((System.Runtime.InteropServices.UCOMIConnectionPoint)(pLocalConnectionPoint));
			m_aEventSinkHelpers=new System.Collections.ArrayList();
		}
		/// <summary>
		/// Creates one new sink per SecurityLimit handler and advises it before it joins the list
		/// it shares with the other three document events.
		/// </summary>
		public void add_SecurityLimit(PowerPCB._PowerPCBDocEvents_SecurityLimitEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBDocEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_SecurityLimitDelegate=(PowerPCB._PowerPCBDocEvents_SecurityLimitEventHandler)System.Delegate.Combine(aSinkHelper.m_SecurityLimitDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches only helpers whose SecurityLimit field equals handler. As in the other
		/// providers, the connection point closes only when the removed helper was the last one for
		/// any document event.
		/// </summary>
		public void remove_SecurityLimit(PowerPCB._PowerPCBDocEvents_SecurityLimitEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBDocEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_SecurityLimitDelegate!=null && (((System.Delegate)(aSinkHelper.m_SecurityLimitDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as add_SecurityLimit, with the handler stored in the PositionsChange field.
		/// </summary>
		public void add_PositionsChange(PowerPCB._PowerPCBDocEvents_PositionsChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBDocEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_PositionsChangeDelegate=(PowerPCB._PowerPCBDocEvents_PositionsChangeEventHandler)System.Delegate.Combine(aSinkHelper.m_PositionsChangeDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search as remove_SecurityLimit, matching on the PositionsChange field.
		/// </summary>
		public void remove_PositionsChange(PowerPCB._PowerPCBDocEvents_PositionsChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBDocEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_PositionsChangeDelegate!=null && (((System.Delegate)(aSinkHelper.m_PositionsChangeDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as add_SecurityLimit, with the handler stored in the SelectionChange field.
		/// </summary>
		public void add_SelectionChange(PowerPCB._PowerPCBDocEvents_SelectionChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBDocEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_SelectionChangeDelegate=(PowerPCB._PowerPCBDocEvents_SelectionChangeEventHandler)System.Delegate.Combine(aSinkHelper.m_SelectionChangeDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search as remove_SecurityLimit, matching on the SelectionChange field.
		/// </summary>
		public void remove_SelectionChange(PowerPCB._PowerPCBDocEvents_SelectionChangeEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBDocEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_SelectionChangeDelegate!=null && (((System.Delegate)(aSinkHelper.m_SelectionChangeDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as add_SecurityLimit, with the handler stored in the Save field.
		/// </summary>
		public void add_Save(PowerPCB._PowerPCBDocEvents_SaveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint==null)
				{
					Init();
				}
				PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=new PowerPCB._PowerPCBDocEvents_SinkHelper();
				int dwCookie=0;
				m_ConnectionPoint.Advise(aSinkHelper,out dwCookie);
				aSinkHelper.m_dwCookie=dwCookie;
				aSinkHelper.m_SaveDelegate=(PowerPCB._PowerPCBDocEvents_SaveEventHandler)System.Delegate.Combine(aSinkHelper.m_SaveDelegate,handler);
				m_aEventSinkHelpers.Add(aSinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search as remove_SecurityLimit, matching on the Save field; once the last document
		/// helper is gone, the next add calls Init again.
		/// </summary>
		public void remove_Save(PowerPCB._PowerPCBDocEvents_SaveEventHandler handler)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int n=m_aEventSinkHelpers==null ? 0 : m_aEventSinkHelpers.Count;
				int i=0;
				if (n>0)
				{
					do
					{
						PowerPCB._PowerPCBDocEvents_SinkHelper aSinkHelper=(PowerPCB._PowerPCBDocEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (aSinkHelper.m_SaveDelegate!=null && (((System.Delegate)(aSinkHelper.m_SaveDelegate)).Equals(((System.Delegate)handler))))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(aSinkHelper.m_dwCookie);
							if (n>1)
							{
								break;
							}
							System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint=null;
							m_aEventSinkHelpers=null;
							break;
						}
						i++;
					} while ((i<n));
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Takes the COM object typed as object and casts it to the container interface, which
		/// fails with InvalidCastException if the object does not support it.
		/// </summary>
		public _PowerPCBDocEvents_EventProvider(object a_ConnectionPointContainer)
		{
			m_ConnectionPointContainer=((System.Runtime.InteropServices.UCOMIConnectionPointContainer)a_ConnectionPointContainer);
		}
		/// <summary>
		/// Invokes Finalize through reflection, then suppresses finalization, in the same way as
		/// the other two providers.
		/// </summary>
		public void Dispose()
		{
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			System.GC.SuppressFinalize(this);
		}
	};
}
