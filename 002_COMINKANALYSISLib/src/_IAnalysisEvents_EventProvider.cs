namespace COMINKANALYSISLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Threading;
	using System.Runtime.InteropServices.ComTypes;

	/// <summary>
	/// The provider that _IAnalysisEvents_Event names: it takes the same subscribe and unsubscribe
	/// steps as _IAnalysisProxyEvents_EventProvider, with one _IAnalysisEvents_SinkHelper per
	/// subscription.
	/// </summary>
	internal sealed class _IAnalysisEvents_EventProvider : _IAnalysisEvents_Event, IDisposable
	{
		private IConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private IConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			IConnectionPoint pCP = null;
			// The Guid of _IAnalysisEvents, the outgoing interface asked for.
			Guid g = new Guid(new Byte[] {0xD3, 0xF9, 0xCC, 0x67, 0x75, 0xFE, 0x8D, 0x33, 0xBB, 0x4B, 0xFD, 0x0F, 0xF1, 0x8C, 0x82, 0x58});
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
			m_ConnectionPoint = pCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Connects on the first subscription, then advises one new sink whose slot set takes
		/// the handler, and keeps its cookie.
		/// </summary>
		private void Subscribe(Action<_IAnalysisEvents_SinkHelper> set)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
					Init();
				_IAnalysisEvents_SinkHelper o = new _IAnalysisEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(o, out cookie);
				o.m_dwCookie = cookie;
				set(o);
				m_aEventSinkHelpers.Add(o);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Unadvises the first sink that holds the handler; after the last one the connection
		/// point is released and the next subscription connects again.
		/// </summary>
		private void Unsubscribe(Func<_IAnalysisEvents_SinkHelper, bool> holds)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers == null) return;
				int count = m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_IAnalysisEvents_SinkHelper temp = (_IAnalysisEvents_SinkHelper) m_aEventSinkHelpers[i];
					if (holds(temp))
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

		public event _IAnalysisEvents_ResultsUpdatedEventHandler ResultsUpdated
		{
			add { Subscribe(o => o.m_ResultsUpdatedDelegate = value); }
			remove { Unsubscribe(o => o.m_ResultsUpdatedDelegate != null && o.m_ResultsUpdatedDelegate.Equals(value)); }
		}

		public event _IAnalysisEvents_IntermediateResultsUpdatedEventHandler IntermediateResultsUpdated
		{
			add { Subscribe(o => o.m_IntermediateResultsUpdatedDelegate = value); }
			remove { Unsubscribe(o => o.m_IntermediateResultsUpdatedDelegate != null && o.m_IntermediateResultsUpdatedDelegate.Equals(value)); }
		}

		public event _IAnalysisEvents_ActivityEventHandler Activity
		{
			add { Subscribe(o => o.m_ActivityDelegate = value); }
			remove { Unsubscribe(o => o.m_ActivityDelegate != null && o.m_ActivityDelegate.Equals(value)); }
		}

		public event _IAnalysisEvents_UpdateStrokesCacheEventHandler UpdateStrokesCache
		{
			add { Subscribe(o => o.m_UpdateStrokesCacheDelegate = value); }
			remove { Unsubscribe(o => o.m_UpdateStrokesCacheDelegate != null && o.m_UpdateStrokesCacheDelegate.Equals(value)); }
		}

		public event _IAnalysisEvents_ReadyToReconcileEventHandler ReadyToReconcile
		{
			add { Subscribe(o => o.m_ReadyToReconcileDelegate = value); }
			remove { Unsubscribe(o => o.m_ReadyToReconcileDelegate != null && o.m_ReadyToReconcileDelegate.Equals(value)); }
		}

		public _IAnalysisEvents_EventProvider(Object container)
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
				if (m_ConnectionPoint == null) return;
				foreach (_IAnalysisEvents_SinkHelper sink in m_aEventSinkHelpers)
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

		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
