/*
 * Connects managed handlers to the events of a COM object's connection point. The provider wraps
 * the container passed to its constructor and finds the connection point when the first handler is
 * added. Each added handler gets its own sink helper, which is advised on that point, and the
 * returned cookie is kept with it. Each incoming XML event string reaches the sink, which passes
 * it to its handler. Removing a handler unadvises its sink, and removing the last one releases the
 * connection point. Add and remove both lock on the provider instance.
 */
namespace SBXPCLib {
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
public sealed class _DSBXPCEvents_SinkHelper : _DSBXPCEvents
{
    public _DSBXPCEvents_OnReceiveEventXMLEventHandler m_OnReceiveEventXMLDelegate;

	/// <summary>
	/// Cookie returned by Advise, which remove passes back to Unadvise to detach this sink.
	/// </summary>
	public int m_dwCookie;

	public void OnReceiveEventXML(string eventXml)
	{
		if (m_OnReceiveEventXMLDelegate != null)
		{
			m_OnReceiveEventXMLDelegate(eventXml);
			return;
		}
	}

	internal _DSBXPCEvents_SinkHelper()
	{
		m_dwCookie = 0;
		m_OnReceiveEventXMLDelegate = null;
	}
}
	internal sealed class _DSBXPCEvents_EventProvider : _DSBXPCEvents_Event, System.IDisposable
{
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

	private System.Collections.ArrayList m_aEventSinkHelpers;

	private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

	private void Init()
	{
		System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
		// Identifies the event interface whose connection point is requested from the container.
		System.Guid eventsGuid = new System.Guid(new byte[] { 33, 161, 243, 159, 61, 14, 53, 76, 167, 118, 201, 199, 102, 251, 20, 190 });
		m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
		m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)connectionPoint;
		m_aEventSinkHelpers = new System.Collections.ArrayList();
	}

	public void add_OnReceiveEventXML(_DSBXPCEvents_OnReceiveEventXMLEventHandler handler)
	{
		System.Threading.Monitor.Enter(this);
		try
		{
			if (m_ConnectionPoint == null)
			{
				Init();
			}
			_DSBXPCEvents_SinkHelper sinkHelper = new _DSBXPCEvents_SinkHelper();
			int pdwCookie = 0;
			m_ConnectionPoint.Advise(sinkHelper, out pdwCookie);
			sinkHelper.m_dwCookie = pdwCookie;
			sinkHelper.m_OnReceiveEventXMLDelegate = handler;
			m_aEventSinkHelpers.Add(sinkHelper);
		}
		finally
		{
			System.Threading.Monitor.Exit(this);
		}
	}

	public void remove_OnReceiveEventXML(_DSBXPCEvents_OnReceiveEventXMLEventHandler handler)
	{
		System.Threading.Monitor.Enter(this);
		try
		{
			if (m_aEventSinkHelpers != null)
			{
				int count = m_aEventSinkHelpers.Count;
				int i = 0;
				if (0 < count)
				{
					while (true)
					{
						_DSBXPCEvents_SinkHelper sinkHelper = (_DSBXPCEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Only the first sink with an equal delegate is removed, so a handler
						// added twice needs two removals.
						if (sinkHelper.m_OnReceiveEventXMLDelegate != null && sinkHelper.m_OnReceiveEventXMLDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// The count was read before RemoveAt, so this holds only when the
							// removed sink was the last one. Nulling the connection point makes
							// the next add call Init again.
							if (1 >= count)
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
						i++;
						if (i >= count)
						{
							break;
						}
					}
				}
			}
		}
		finally
		{
			System.Threading.Monitor.Exit(this);
		}
	}

	public _DSBXPCEvents_EventProvider(object connectionPointContainer)
	{
		m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)connectionPointContainer;
	}

	public void Dispose()
	{
		// Runs Finalize through reflection, then SuppressFinalize keeps the garbage collector from
		// running it again.
		GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
		System.GC.SuppressFinalize(this);
	}
}
}
