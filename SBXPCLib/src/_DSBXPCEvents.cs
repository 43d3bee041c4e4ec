namespace SBXPCLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Dispatch-only event interface: the control raises events through IDispatch::Invoke, so the
    /// GUID and DispId must match the control's type library or events never arrive.
    /// </summary>
    [Guid("9FF3A121-0E3D-4C35-A776-C9C766FB14BE")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface _DSBXPCEvents {
        
        /// <summary>
        /// DispId 1 identifies OnReceiveEventXML; the event XML arrives as a single BSTR string.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OnReceiveEventXML([MarshalAs(UnmanagedType.BStr)] string lpszEventXML);
    }
    
    /// <summary>
    /// Event interface handler delegate for _DSBXPCEvents events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DSBXPCEvents_OnReceiveEventXMLEventHandler([MarshalAs(UnmanagedType.BStr)] string lpszEventXML);
    
    /// <summary>
    /// Event interface of the SBXPC coclass. It stays empty: the event provider offers its
    /// add_/remove_ methods as plain methods, which C# does not take as event accessors.
    /// </summary>
    [ComEventInterface(typeof(_DSBXPCEvents), typeof(_DSBXPCEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DSBXPCEvents_Event {
    }
}
