using System.Runtime.InteropServices;

namespace SB100PCLib
{
	/// <summary>
	/// Dispatch-only event interface of the control; the IID is the one the event provider's Init
	/// looks up. It holds no members because the sink helper implements none.
	/// </summary>
	[ComImport]
	[Guid("00915739-7D66-4F18-91BF-A0BB0CB7BC4D")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	public interface _DSB100PCEvents
	{
	}

	/// <summary>
	/// Event interface of the SB100PC coclass; empty, like _DSB100PCEvents.
	/// </summary>
	[ComEventInterface(typeof(_DSB100PCEvents), typeof(_DSB100PCEvents_EventProvider))]
	[ComVisible(false)]
	public interface _DSB100PCEvents_Event
	{
	}
}
