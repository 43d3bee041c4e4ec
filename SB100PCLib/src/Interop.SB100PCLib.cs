using System.Reflection;
using System.Runtime.InteropServices;

namespace SB100PCLib
{
    
    
    /// <summary>
    ///The interface implementation of the _DSB100PCEvents interface.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DSB100PCEvents_SinkHelper : _DSB100PCEvents
    {
        
        public int m_dwCookie;
        
        internal _DSB100PCEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }
    
    /// <summary>
    ///The class _DSB100PCEvents_EventProvider provides the Add and Remove event accessors to inherit from  _DSB100PCEvents_Event.
    ///</summary>
    internal sealed partial class _DSB100PCEvents_EventProvider : _DSB100PCEvents_Event, System.IDisposable
    {
        
        /// <summary>
        ///The IConnectionPointContainer object that contains the event connection points for the events this event source supports.
        ///</summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        ///The ArrayList object that contains the SinkHelper objects for this connection point.
        ///</summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        ///The connection point that corresponds to the event interface this event source supports.
        ///</summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Init must run before m_ConnectionPoint or m_aEventSinkHelpers is read, since the
        /// constructor leaves both null.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint pConnectionPoint = null;
            System.Guid tmpGuid = default(System.Guid);
            tmpGuid = new System.Guid(new byte[] {
                    57,
                    87,
                    145,
                    0,
                    102,
                    125,
                    24,
                    79,
                    145,
                    191,
                    160,
                    187,
                    12,
                    183,
                    188,
                    77});
            // Asks the control for the connection point that matches this GUID; for a standard COM
            // container an unknown GUID surfaces as a COMException.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out pConnectionPoint);
            m_ConnectionPoint = ((System.Runtime.InteropServices.ComTypes.IConnectionPoint)(pConnectionPoint));
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _DSB100PCEvents_EventProvider(object pContainer)
        {
            // Throws InvalidCastException if pContainer is not a connection point container; a
            // null pContainer is stored as is.
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(pContainer));
        }
        
        public void Dispose()
        {
            // Runs this type's non-public Finalize through reflection so disposal does the same
            // cleanup as finalization. SuppressFinalize then stops the collector from running that
            // cleanup again.
            this.GetType().GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
