/*
 * Connects .NET delegates to COM connection-point events for the application, router, checker and
 * document event interfaces. Each sink helper implements one event interface and forwards each
 * incoming call to its delegate field, doing nothing when that field is null. Each event provider
 * builds one helper per added handler and registers it with Advise. It looks up the connection
 * point lazily on the first add, records every advised helper in a list, and releases the
 * connection point when the last helper is removed. Adding and removing handlers on one provider
 * run under a lock on that provider.
 */
using System;
using System.Runtime.InteropServices;
using ComTypes = System.Runtime.InteropServices.ComTypes;

namespace BlazeRouter
{
	/// <summary>
	/// The object handed to IConnectionPoint.Advise as the event sink. ClassInterfaceType.None
	/// means COM sees only the implemented _BlazeRouterAppEvents interface. The provider fills in
	/// exactly one delegate field per instance, so one helper serves one handler of one event.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _BlazeRouterAppEvents_SinkHelper:_BlazeRouterAppEvents
	{
		/// <summary>
		/// Holds the cookie that Advise returned for this helper. The matching remove method passes
		/// it to Unadvise to detach this sink and no other.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Only one of these four fields is non-null on a helper made by the provider; calls for
		/// the other events reach null fields and are ignored.
		/// </summary>
		public _BlazeRouterAppEvents_ProgressChangeEventHandler m_ProgressChangeDelegate;
		public _BlazeRouterAppEvents_StandardDialogEventHandler m_StandardDialogDelegate;
		public _BlazeRouterAppEvents_OpenDocumentEventHandler m_OpenDocumentDelegate;
		public _BlazeRouterAppEvents_QuitEventHandler m_QuitDelegate;

		/// <summary>
		/// Passes the integer from the event source to the handler unchanged.
		/// </summary>
		public void ProgressChange (System.Int32 a)
		{
			if (null != m_ProgressChangeDelegate)
			{
				m_ProgressChangeDelegate (a);
			}
		}

		public void StandardDialog (System.String a, out BlazeStandardAnswer b)
		{
			// An out parameter must be assigned on every path, so it starts at the default answer;
			// with no handler, the caller receives blazeDefaultAnswer, and otherwise the handler
			// may overwrite it.
			b = BlazeStandardAnswer.blazeDefaultAnswer;
			if (null != m_StandardDialogDelegate)
			{
				m_StandardDialogDelegate (a, out b);
			}
		}

		/// <summary>
		/// Passes the Document argument straight through; a null argument is forwarded as null.
		/// </summary>
		public void OpenDocument (Document a)
		{
			if (null != m_OpenDocumentDelegate)
			{
				m_OpenDocumentDelegate (a);
			}
		}

		public void Quit ()
		{
			if (null != m_QuitDelegate)
			{
				m_QuitDelegate ();
			}
		}

		/// <summary>
		/// Internal, so only this assembly creates sinks; every field starts zeroed or null until
		/// the provider sets the cookie and one delegate.
		/// </summary>
		internal _BlazeRouterAppEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_ProgressChangeDelegate = null;
			m_StandardDialogDelegate = null;
			m_OpenDocumentDelegate = null;
			m_QuitDelegate = null;
		}
	}

	internal sealed partial class _BlazeRouterAppEvents_EventProvider:_BlazeRouterAppEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once in the constructor; Init uses it to look up the connection point each time the
		/// provider reconnects.
		/// </summary>
		private ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Advised helpers in the order they were added. It is null before the first add and again
		/// after the last removal, and the remove methods treat null as an empty list.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// A null value means the provider is not connected; each add method checks it to decide
		/// whether Init must run first.
		/// </summary>
		private ComTypes.IConnectionPoint m_ConnectionPoint;


		/// <summary>
		/// Looks up the connection point and starts an empty helper list. If FindConnectionPoint
		/// throws, m_ConnectionPoint stays null, so the next add tries again.
		/// </summary>
		private void Init ()
		{
			ComTypes.IConnectionPoint tmp = null;
			// Identifies the outgoing interface that Init requests from the container.
			Guid tmp2 = new Guid (0xdd7b1400, 0x7a37, 0x11d2, 0xb1, 0xb5, 0x0, 0x0, 0x0, 0x0, 0x0, 0x0);
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp2, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList ();
		}

		/// <summary>
		/// Registers handler h for the ProgressChange event. Adding the same handler twice creates
		/// two helpers with two cookies, and the event then reaches h twice.
		/// </summary>
		public void add_ProgressChange (_BlazeRouterAppEvents_ProgressChangeEventHandler h)
		{
			// Serializes adds and removes on this provider, so Init runs once per connection and
			// the list is never changed by two callers at once.
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterAppEvents_SinkHelper helper = new _BlazeRouterAppEvents_SinkHelper ();
				int cookie = 0;
				// Advise runs before the cookie, delegate and list entry are set. If it throws,
				// nothing is recorded. An event arriving before the delegate is assigned meets a
				// null field and is dropped.
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ProgressChangeDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Detaches the first helper whose ProgressChange delegate equals h. Delegate equality
		/// compares target and method, so a new delegate built from the same method and object
		/// still matches.
		/// </summary>
		public void remove_ProgressChange (_BlazeRouterAppEvents_ProgressChangeEventHandler h)
		{
			lock (this)
			{
				// The count is read before any removal. With a null list it is 0, and the loop
				// does nothing.
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterAppEvents_SinkHelper helper = (_BlazeRouterAppEvents_SinkHelper) m_aEventSinkHelpers [i];
					// The null check skips helpers that carry other events' handlers, since their
					// ProgressChange field is null.
					if (null != helper.m_ProgressChangeDelegate && helper.m_ProgressChangeDelegate.Equals (h))
					{
						// Removes the helper from the list first, then calls Unadvise with its
						// stored cookie so the source stops calling it.
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						// nSinkCount was taken before RemoveAt, so a value of 1 means the list is
						// now empty. The connection point is then released and both fields reset,
						// and the next add calls Init again.
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Stops after one match because the list has shrunk and nSinkCount is
						// stale. A handler added twice needs two removes.
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow as add_ProgressChange, but stores h in the StandardDialog field; the helper's
		/// default-answer rule applies when h is invoked.
		/// </summary>
		public void add_StandardDialog (_BlazeRouterAppEvents_StandardDialogEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterAppEvents_SinkHelper helper = new _BlazeRouterAppEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StandardDialogDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Matches on the StandardDialog field only; removing a handler that was never added leaves
		/// everything unchanged.
		/// </summary>
		public void remove_StandardDialog (_BlazeRouterAppEvents_StandardDialogEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterAppEvents_SinkHelper helper = (_BlazeRouterAppEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_StandardDialogDelegate && helper.m_StandardDialogDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow as the other add methods, with h stored as the OpenDocument delegate.
		/// </summary>
		public void add_OpenDocument (_BlazeRouterAppEvents_OpenDocumentEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterAppEvents_SinkHelper helper = new _BlazeRouterAppEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_OpenDocumentDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one OpenDocument helper. When it was the only helper left of any event kind, the
		/// connection point is released.
		/// </summary>
		public void remove_OpenDocument (_BlazeRouterAppEvents_OpenDocumentEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterAppEvents_SinkHelper helper = (_BlazeRouterAppEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_OpenDocumentDelegate && helper.m_OpenDocumentDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow as the other add methods, with h stored as the Quit delegate.
		/// </summary>
		public void add_Quit (_BlazeRouterAppEvents_QuitEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterAppEvents_SinkHelper helper = new _BlazeRouterAppEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_QuitDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one Quit helper, following the same last-sink release rule as the other remove
		/// methods.
		/// </summary>
		public void remove_Quit (_BlazeRouterAppEvents_QuitEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterAppEvents_SinkHelper helper = (_BlazeRouterAppEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_QuitDelegate && helper.m_QuitDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Connects nothing yet and only stores the container. The cast throws InvalidCastException
		/// if the object does not implement IConnectionPointContainer.
		/// </summary>
		public _BlazeRouterAppEvents_EventProvider (object container)
		{
			m_ConnectionPointContainer = (ComTypes.IConnectionPointContainer) container;
		}

		public void Dispose ()
		{
			// Runs, through reflection, the non-public instance Finalize method found on the
			// runtime type. SuppressFinalize then stops the garbage collector from running
			// finalization again for this object.
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			GC.SuppressFinalize (this);
		}
	}

	/// <summary>
	/// Sink for _BlazeRouterRouterEvents. It works like the application sink: the provider assigns
	/// one of its five delegate fields, and the event methods whose field is null do nothing.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _BlazeRouterRouterEvents_SinkHelper:_BlazeRouterRouterEvents
	{
		/// <summary>
		/// Cookie from Advise, used by the router provider to Unadvise this sink alone.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// Resume, Pause and RouteComplete take no arguments, while PassStart and PassComplete
		/// carry a StrategyPass.
		/// </summary>
		public _BlazeRouterRouterEvents_ResumeEventHandler m_ResumeDelegate;
		public _BlazeRouterRouterEvents_PauseEventHandler m_PauseDelegate;
		public _BlazeRouterRouterEvents_PassStartEventHandler m_PassStartDelegate;
		public _BlazeRouterRouterEvents_RouteCompleteEventHandler m_RouteCompleteDelegate;
		public _BlazeRouterRouterEvents_PassCompleteEventHandler m_PassCompleteDelegate;

		public void Resume ()
		{
			if (null != m_ResumeDelegate)
			{
				m_ResumeDelegate ();
			}
		}

		public void Pause ()
		{
			if (null != m_PauseDelegate)
			{
				m_PauseDelegate ();
			}
		}

		/// <summary>
		/// Forwards the StrategyPass object as received.
		/// </summary>
		public void PassStart (StrategyPass a)
		{
			if (null != m_PassStartDelegate)
			{
				m_PassStartDelegate (a);
			}
		}

		public void RouteComplete ()
		{
			if (null != m_RouteCompleteDelegate)
			{
				m_RouteCompleteDelegate ();
			}
		}

		/// <summary>
		/// Forwards the completed StrategyPass as received.
		/// </summary>
		public void PassComplete (StrategyPass a)
		{
			if (null != m_PassCompleteDelegate)
			{
				m_PassCompleteDelegate (a);
			}
		}

		/// <summary>
		/// Starts with no cookie and no handlers; the router provider fills in one delegate after
		/// Advise.
		/// </summary>
		internal _BlazeRouterRouterEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_ResumeDelegate = null;
			m_PauseDelegate = null;
			m_PassStartDelegate = null;
			m_RouteCompleteDelegate = null;
			m_PassCompleteDelegate = null;
		}
	}

	internal sealed partial class _BlazeRouterRouterEvents_EventProvider:_BlazeRouterRouterEvents_Event, IDisposable
	{
		/// <summary>
		/// Same role as in the application provider, here for the router event interface.
		/// </summary>
		private ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Router helpers in add order. It is null whenever no handler of any router event is
		/// attached.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private ComTypes.IConnectionPoint m_ConnectionPoint;


		/// <summary>
		/// Requests the router event connection point and resets the helper list; a failed lookup
		/// leaves m_ConnectionPoint null for a retry.
		/// </summary>
		private void Init ()
		{
			ComTypes.IConnectionPoint tmp = null;
			// Identifies the router event interface for FindConnectionPoint.
			Guid tmp2 = new Guid (0xdd7b1402, 0x7a37, 0x11d2, 0xb1, 0xb5, 0x0, 0x0, 0x0, 0x0, 0x0, 0x0);
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp2, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList ();
		}

		/// <summary>
		/// Registers h for Resume, with one Advise call and one helper per call, even for a
		/// repeated handler.
		/// </summary>
		public void add_Resume (_BlazeRouterRouterEvents_ResumeEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterRouterEvents_SinkHelper helper = new _BlazeRouterRouterEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ResumeDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes the first Resume helper equal to h. When it was the last helper of any router
		/// event, the connection point is released.
		/// </summary>
		public void remove_Resume (_BlazeRouterRouterEvents_ResumeEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterRouterEvents_SinkHelper helper = (_BlazeRouterRouterEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_ResumeDelegate && helper.m_ResumeDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow as add_Resume, but stores h in the Pause field.
		/// </summary>
		public void add_Pause (_BlazeRouterRouterEvents_PauseEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterRouterEvents_SinkHelper helper = new _BlazeRouterRouterEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PauseDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Matches only the Pause field; helpers for other events are skipped because that field is
		/// null on them.
		/// </summary>
		public void remove_Pause (_BlazeRouterRouterEvents_PauseEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterRouterEvents_SinkHelper helper = (_BlazeRouterRouterEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_PauseDelegate && helper.m_PauseDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Registers h for PassStart; the handler later receives each StrategyPass forwarded by the
		/// helper.
		/// </summary>
		public void add_PassStart (_BlazeRouterRouterEvents_PassStartEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterRouterEvents_SinkHelper helper = new _BlazeRouterRouterEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PassStartDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one PassStart helper, releasing the connection when the count read before
		/// removal was 1.
		/// </summary>
		public void remove_PassStart (_BlazeRouterRouterEvents_PassStartEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterRouterEvents_SinkHelper helper = (_BlazeRouterRouterEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_PassStartDelegate && helper.m_PassStartDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow as the other router add methods, with h stored as the RouteComplete delegate.
		/// </summary>
		public void add_RouteComplete (_BlazeRouterRouterEvents_RouteCompleteEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterRouterEvents_SinkHelper helper = new _BlazeRouterRouterEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_RouteCompleteDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one RouteComplete helper and stops at the first match; duplicates need repeated
		/// calls.
		/// </summary>
		public void remove_RouteComplete (_BlazeRouterRouterEvents_RouteCompleteEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterRouterEvents_SinkHelper helper = (_BlazeRouterRouterEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_RouteCompleteDelegate && helper.m_RouteCompleteDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Registers h for the router PassComplete event, which is separate from the checker event
		/// with the same name.
		/// </summary>
		public void add_PassComplete (_BlazeRouterRouterEvents_PassCompleteEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterRouterEvents_SinkHelper helper = new _BlazeRouterRouterEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PassCompleteDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one router PassComplete helper by delegate equality and cookie.
		/// </summary>
		public void remove_PassComplete (_BlazeRouterRouterEvents_PassCompleteEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterRouterEvents_SinkHelper helper = (_BlazeRouterRouterEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_PassCompleteDelegate && helper.m_PassCompleteDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Stores the container and defers the lookup to the first add; the cast fails if the
		/// object is not a connection-point container.
		/// </summary>
		public _BlazeRouterRouterEvents_EventProvider (object container)
		{
			m_ConnectionPointContainer = (ComTypes.IConnectionPointContainer) container;
		}

		public void Dispose ()
		{
			// Same reflective Finalize call as in the application provider, followed by
			// suppressing later finalization.
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			GC.SuppressFinalize (this);
		}
	}

	/// <summary>
	/// Sink for _BlazeRouterCheckerEvents, with three delegate fields and one set per helper by the
	/// checker provider.
	/// </summary>
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _BlazeRouterCheckerEvents_SinkHelper:_BlazeRouterCheckerEvents
	{
		public int m_dwCookie;
		public _BlazeRouterCheckerEvents_PassCompleteEventHandler m_PassCompleteDelegate;
		public _BlazeRouterCheckerEvents_PassStartedEventHandler m_PassStartedDelegate;
		public _BlazeRouterCheckerEvents_CheckingCompleteEventHandler m_CheckingCompleteDelegate;

		/// <summary>
		/// Forwards the integer argument to the handler unchanged.
		/// </summary>
		public void PassComplete (System.Int32 a)
		{
			if (null != m_PassCompleteDelegate)
			{
				m_PassCompleteDelegate (a);
			}
		}

		public void PassStarted (System.Int32 a)
		{
			if (null != m_PassStartedDelegate)
			{
				m_PassStartedDelegate (a);
			}
		}

		/// <summary>
		/// Takes no arguments; the call is a no-op when no handler is attached.
		/// </summary>
		public void CheckingComplete ()
		{
			if (null != m_CheckingCompleteDelegate)
			{
				m_CheckingCompleteDelegate ();
			}
		}

		/// <summary>
		/// Zeroes the cookie and clears all three delegates until the provider assigns one.
		/// </summary>
		internal _BlazeRouterCheckerEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_PassCompleteDelegate = null;
			m_PassStartedDelegate = null;
			m_CheckingCompleteDelegate = null;
		}
	}

	internal sealed partial class _BlazeRouterCheckerEvents_EventProvider:_BlazeRouterCheckerEvents_Event, IDisposable
	{
		private ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Checker helpers in add order; it becomes null after the last removal.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private ComTypes.IConnectionPoint m_ConnectionPoint;


		/// <summary>
		/// Looks up the checker connection point; the list is recreated only when the lookup
		/// returns without throwing.
		/// </summary>
		private void Init ()
		{
			ComTypes.IConnectionPoint tmp = null;
			// Identifies the checker event interface for FindConnectionPoint.
			Guid tmp2 = new Guid (0x489e2bf7, 0x589c, 0x44fe, 0xb0, 0x6b, 0xd2, 0xae, 0x23, 0xab, 0x5a, 0x58);
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp2, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new System.Collections.ArrayList ();
		}

		/// <summary>
		/// Registers h for the checker PassComplete event. The lock, lazy Init and Advise-first
		/// order match the other providers.
		/// </summary>
		public void add_PassComplete (_BlazeRouterCheckerEvents_PassCompleteEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterCheckerEvents_SinkHelper helper = new _BlazeRouterCheckerEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PassCompleteDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes the first checker PassComplete helper whose delegate equals h. Unadvise uses
		/// that helper's own cookie.
		/// </summary>
		public void remove_PassComplete (_BlazeRouterCheckerEvents_PassCompleteEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterCheckerEvents_SinkHelper helper = (_BlazeRouterCheckerEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_PassCompleteDelegate && helper.m_PassCompleteDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow, with h stored in the PassStarted field.
		/// </summary>
		public void add_PassStarted (_BlazeRouterCheckerEvents_PassStartedEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterCheckerEvents_SinkHelper helper = new _BlazeRouterCheckerEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PassStartedDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one PassStarted helper. With a count of 1 before removal, the connection point
		/// is released and the list is cleared.
		/// </summary>
		public void remove_PassStarted (_BlazeRouterCheckerEvents_PassStartedEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterCheckerEvents_SinkHelper helper = (_BlazeRouterCheckerEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_PassStartedDelegate && helper.m_PassStartedDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Same flow, with h stored in the CheckingComplete field.
		/// </summary>
		public void add_CheckingComplete (_BlazeRouterCheckerEvents_CheckingCompleteEventHandler h)
		{
			lock (this)
			{
				if (null == m_ConnectionPoint)
					Init ();
				_BlazeRouterCheckerEvents_SinkHelper helper = new _BlazeRouterCheckerEvents_SinkHelper ();
				int cookie = 0;
				m_ConnectionPoint.Advise (helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CheckingCompleteDelegate = h;
				m_aEventSinkHelpers.Add (helper);
			}
		}

		/// <summary>
		/// Removes one CheckingComplete helper; if nothing matches, the list and connection point
		/// are left untouched.
		/// </summary>
		public void remove_CheckingComplete (_BlazeRouterCheckerEvents_CheckingCompleteEventHandler h)
		{
			lock (this)
			{
				int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < nSinkCount; i ++)
				{
					_BlazeRouterCheckerEvents_SinkHelper helper = (_BlazeRouterCheckerEvents_SinkHelper) m_aEventSinkHelpers [i];
					if (null != helper.m_CheckingCompleteDelegate && helper.m_CheckingCompleteDelegate.Equals (h))
					{
						m_aEventSinkHelpers.RemoveAt (i);
						m_ConnectionPoint.Unadvise (helper.m_dwCookie);
						if (nSinkCount <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// Stores the container only; the first add triggers Init.
		/// </summary>
		public _BlazeRouterCheckerEvents_EventProvider (object container)
		{
			m_ConnectionPointContainer = (ComTypes.IConnectionPointContainer) container;
		}

		public void Dispose ()
		{
			// Invokes the Finalize method found by reflection, then suppresses finalization so it
			// is not repeated.
			GetType ().GetMethod ("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke (this, null);
			GC.SuppressFinalize (this);
		}
	}

	/// <summary>
	/// Sink for _BlazeRouterDocEvents, with the same null-checked forwarding as the other helpers
	/// across four document events.
	/// </summary>
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _BlazeRouterDocEvents_SinkHelper:_BlazeRouterDocEvents
	{
		/// <summary>
		/// Cookie returned by Advise when this sink is registered.
		/// </summary>
		public int m_dwCookie;
		public _BlazeRouterDocEvents_SecurityLimitEventHandler m_SecurityLimitDelegate;
		public _BlazeRouterDocEvents_RoutingLimitEventHandler m_RoutingLimitDelegate;
		public _BlazeRouterDocEvents_SaveEventHandler m_SaveDelegate;
		public _BlazeRouterDocEvents_SelectionChangeEventHandler m_SelectionChangeDelegate;

		/// <summary>
		/// Forwards the boolean argument to the handler unchanged.
		/// </summary>
		public void SecurityLimit (System.Boolean a)
		{
			if (null != m_SecurityLimitDelegate)
			{
				m_SecurityLimitDelegate (a);
			}
		}

		/// <summary>
		/// Forwards the boolean argument to the handler unchanged.
		/// </summary>
		public void RoutingLimit (System.Boolean a)
		{
			if (null != m_RoutingLimitDelegate)
			{
				m_RoutingLimitDelegate (a);
			}
		}

		/// <summary>
		/// Takes no arguments and is ignored when no handler is set.
		/// </summary>
		public void Save ()
		{
			if (null != m_SaveDelegate)
			{
				m_SaveDelegate ();
			}
		}

		public void SelectionChange ()
		{
			if (null != m_SelectionChangeDelegate)
			{
				m_SelectionChangeDelegate ();
			}
		}

		/// <summary>
		/// Starts unregistered: the cookie is 0 and all four handlers are null.
		/// </summary>
		internal _BlazeRouterDocEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_SecurityLimitDelegate = null;
			m_RoutingLimitDelegate = null;
			m_SaveDelegate = null;
			m_SelectionChangeDelegate = null;
		}
	}
}
