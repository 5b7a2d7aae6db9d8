/*
 * Bridges a COM connection point to .NET events. Each handler added to one of the events is
 * wrapped in its own sink helper object, advised on a connection point found through the container
 * given to the constructor, and kept in one shared list together with the cookie that Advise
 * returned. The connection point and the list are created lazily on the first add. Removing the
 * last remaining sink unadvises it, releases the connection point and nulls both fields, so the
 * next add starts over through Init. Every add and remove accessor locks on the instance, so they
 * run one at a time against each other and against Finalize, which Dispose calls to unadvise any
 * remaining sinks.
 */
namespace COMINKANALYSISLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Threading;
	using System.Runtime.InteropServices.ComTypes;

	internal sealed partial class _IAnalysisProxyEvents_EventProvider : _IAnalysisProxyEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once by the constructor and only read by Init, which asks it for the connection
		/// point each time the provider reconnects after being emptied.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one sink helper per successful add across all the events; each helper created here
		/// carries its cookie and has exactly one delegate field set. It is null until the first
		/// add and is reset to null when the last sink is removed.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means either no add has happened yet or every sink has been removed. Each add
		/// accessor tests this field, not the list, to decide whether Init must run first.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Replaces the list with an empty one as well as fetching the connection point, so it must
		/// only run when no sinks are live. The add accessors ensure this by calling it only while
		/// m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			IConnectionPoint pCP = null;
			// The interface id passed to FindConnectionPoint, which picks the connection point for
			// one outgoing interface on the container.
			Guid g = new Guid(new Byte[] {0x99, 0x95, 0x04, 0x70, 0x75, 0x2E, 0xEC, 0x3F, 0xA5, 0x97, 0xC8, 0x19, 0x11, 0x05, 0xF4, 0xFB});
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		public event _IAnalysisProxyEvents_InkAnalyzerStateChangingEventHandler InkAnalyzerStateChanging
		{
			add
			{
				// Holding the instance lock makes the lazy Init, the Advise and the list append
				// one step with respect to other add, remove and Finalize calls.
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					// A new helper is made for every add, even when the same delegate is added
					// again, so duplicate adds get separate cookies and separate deliveries and
					// each needs its own remove.
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					// Advise hands the helper to the COM source and returns the cookie that
					// Unadvise needs later. If Advise throws, the helper is never listed and the
					// finally block still releases the lock.
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_InkAnalyzerStateChangingDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					// Covers a remove before any add, or after the last sink was removed and the
					// list was nulled: there is nothing to unadvise.
					if (m_aEventSinkHelpers == null) return;
					// The count is taken before the loop. Each branch breaks right after RemoveAt,
					// so the shifted indexes and the stale count are never used again.
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Only this event's delegate field is compared, and helpers made for other
						// events have it null, so they are skipped. Only the first match is
						// removed. For example, a handler added twice has two helpers: one remove
						// unadvises the first, and because count was 2 the connection point stays.
						if (temp.m_InkAnalyzerStateChangingDelegate != null && temp.m_InkAnalyzerStateChangingDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							// The count is the list size before removal. Above 1 means sinks for
							// some event remain, so the connection point is kept. At exactly 1 the
							// list is now empty, so the connection point is released and both
							// fields are nulled for the next add to re-run Init.
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		/// <summary>
		/// Same add and remove pattern as InkAnalyzerStateChanging; only the helper field that
		/// stores and matches the delegate differs.
		/// </summary>
		public event _IAnalysisProxyEvents_ContextNodePropertiesUpdatedEventHandler ContextNodePropertiesUpdated
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodePropertiesUpdatedDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Matching here uses only the ContextNodePropertiesUpdated field, so a
						// handler added to a different event is not removed even if it is the same
						// delegate.
						if (temp.m_ContextNodePropertiesUpdatedDelegate != null && temp.m_ContextNodePropertiesUpdatedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_PopulateContextNodeEventHandler PopulateContextNode
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					// If Init throws, for example because the container has no matching connection
					// point, nothing is advised and m_ConnectionPoint stays null for the next
					// attempt.
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_PopulateContextNodeDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						if (temp.m_PopulateContextNodeDelegate != null && temp.m_PopulateContextNodeDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							// This break-or-release rule depends on the shared list, so removing a
							// PopulateContextNode handler releases the connection point only when
							// no handler of any event remains.
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeCreatedEventHandler ContextNodeCreated
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodeCreatedDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// As in the other remove accessors, a value that matches no helper leaves
						// every sink and the connection point untouched.
						if (temp.m_ContextNodeCreatedDelegate != null && temp.m_ContextNodeCreatedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeDeletingEventHandler ContextNodeDeleting
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					// Each helper has its own cookie, so removing one ContextNodeDeleting handler
					// never disturbs the other sinks advised on the same connection point.
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodeDeletingDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						if (temp.m_ContextNodeDeletingDelegate != null && temp.m_ContextNodeDeletingDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeReparentingEventHandler ContextNodeReparenting
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodeReparentingDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Equals on delegates compares target and method, so a separately built
						// delegate for the same method and target still finds the helper.
						if (temp.m_ContextNodeReparentingDelegate != null && temp.m_ContextNodeReparentingDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeMovingToPositionEventHandler ContextNodeMovingToPosition
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					// Storing the delegate in its own helper field lets the shared list carry
					// sinks for every event side by side.
					o.m_ContextNodeMovingToPositionDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						if (temp.m_ContextNodeMovingToPositionDelegate != null && temp.m_ContextNodeMovingToPositionDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_StrokesReparentedEventHandler StrokesReparented
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_StrokesReparentedDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Matching stops at the first helper whose StrokesReparented field equals
						// the value.
						if (temp.m_StrokesReparentedDelegate != null && temp.m_StrokesReparentedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_NewStrokesLoadedEventHandler NewStrokesLoaded
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					// The helper is listed only after Advise succeeds, so every listed helper has
					// a valid cookie for Unadvise.
					o.m_NewStrokesLoadedDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						if (temp.m_NewStrokesLoadedDelegate != null && temp.m_NewStrokesLoadedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeLinkAddingEventHandler ContextNodeLinkAdding
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodeLinkAddingDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Helpers added for other events keep this field null and fail the null
						// test first, so Equals is never called on a null field.
						if (temp.m_ContextNodeLinkAddingDelegate != null && temp.m_ContextNodeLinkAddingDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		public event _IAnalysisProxyEvents_ContextNodeLinkDeletingEventHandler ContextNodeLinkDeleting
		{
			add
			{
				Monitor.Enter(this);
				try
				{
					if (m_ConnectionPoint == null)
						Init();
					_IAnalysisProxyEvents_SinkHelper o = new _IAnalysisProxyEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(o, out cookie);
					o.m_dwCookie = cookie;
					o.m_ContextNodeLinkDeletingDelegate = value;
					m_aEventSinkHelpers.Add(o);
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
			remove
			{
				Monitor.Enter(this);
				try
				{
					if (m_aEventSinkHelpers == null) return;
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_IAnalysisProxyEvents_SinkHelper temp = (_IAnalysisProxyEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Last event accessor. Its handling of the count and the lock is the same
						// as in the earlier ones.
						if (temp.m_ContextNodeLinkDeletingDelegate != null && temp.m_ContextNodeLinkDeletingDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(temp.m_dwCookie);
							if (count > 1)
								break;
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
				finally
				{
					Monitor.Exit(this);
				}
			}
		}

		/// <summary>
		/// Only casts and stores the container; no COM connection is made until the first add. A
		/// container that does not implement IConnectionPointContainer makes the cast throw
		/// InvalidCastException.
		/// </summary>
		public _IAnalysisProxyEvents_EventProvider(Object container)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer) container;
		}

		/// <summary>
		/// Unadvises every sink still listed and releases the connection point. A failure here is
		/// dropped: this is cleanup, and nothing is left to hand it to.
		/// </summary>
		public void Finalize()
		{
			Monitor.Enter(this);
			try
			{
				// A null connection point means nothing is advised, either before any add or after
				// the last remove released it, so there is nothing to clean up.
				if (m_ConnectionPoint == null) return;
				// Each listed sink is unadvised with its own cookie before the connection point
				// itself is released, since Unadvise is called on that connection point.
				foreach (_IAnalysisProxyEvents_SinkHelper sink in m_aEventSinkHelpers)
					m_ConnectionPoint.Unadvise(sink.m_dwCookie);
				Marshal.ReleaseComObject(m_ConnectionPoint);
			}
			catch (Exception)
			{
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Runs the cleanup, then GC.SuppressFinalize removes the object from the finalization
		/// queue.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
