/*
 * Relays callbacks from the SBXPCLib._DSBXPCEvents interface to an AxSBXPC instance. The
 * multicaster implements that interface, and each callback packs its arguments into one of the two
 * argument classes, then calls the parent's matching RaiseOn method. The delegates give handler
 * signatures for these arguments.
 */
namespace AxSBXPCLib
{
	using System.Runtime.InteropServices;
	using System.Windows.Forms;

	public class _DSBXPCEvents_OnReceiveEventEvent
	{
		public int m_No;
		public int evType;
		public int evData;
		public _DSBXPCEvents_OnReceiveEventEvent(int m_No, int evType, int evData)
		{
			this.m_No = m_No;
			this.evType = evType;
			this.evData = evData;
		}
	}
	public class _DSBXPCEvents_OnReceiveEventXMLEvent
	{
		public string lpszEventXML;
		public _DSBXPCEvents_OnReceiveEventXMLEvent(string lpszEventXML)
		{
			this.lpszEventXML = lpszEventXML;
		}
	}
	/// <summary>
	/// With ClassInterfaceType.None, COM gets no generated class interface, so only the implemented
	/// interfaces are exposed.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public class AxSBXPCEventMulticaster : SBXPCLib._DSBXPCEvents
	{
		/// <summary>
		/// This is set only in the constructor, and every callback dereferences it, so a null
		/// parent fails on the first event.
		/// </summary>
		private AxSBXPC parent;
		public AxSBXPCEventMulticaster(AxSBXPC parent)
		{
			this.parent = parent;
		}
		public virtual void OnReceiveEvent(int m_No, int evType, int evData)
		{
			_DSBXPCEvents_OnReceiveEventEvent e = new _DSBXPCEvents_OnReceiveEventEvent(m_No, evType, evData);
			// The parent, not this multicaster, is passed as the sender.
			parent.RaiseOnOnReceiveEvent(parent, e);
		}
		public virtual void OnReceiveEventXML(string lpszEventXML)
		{
			_DSBXPCEvents_OnReceiveEventXMLEvent e = new _DSBXPCEvents_OnReceiveEventXMLEvent(lpszEventXML);
			parent.RaiseOnOnReceiveEventXML(parent, e);
		}
	}
	public delegate void _DSBXPCEvents_OnReceiveEventEventHandler(object sender, _DSBXPCEvents_OnReceiveEventEvent e);
	public delegate void _DSBXPCEvents_OnReceiveEventXMLEventHandler(object sender, _DSBXPCEvents_OnReceiveEventXMLEvent e);
}
