namespace DalraRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// .NET view of the IDBObserverEvents source interface: subscribing to Update on a DBObserver
    /// makes the runtime create an IDBObserverEvents_EventProvider for that COM object.
    /// </summary>
    [ComEventInterface(typeof(IDBObserverEvents), typeof(IDBObserverEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDBObserverEvents_Event
    {
        event IDBObserverEvents_UpdateEventHandler Update;
    }

    internal sealed partial class IDBObserverEvents_EventProvider
    {
        event IDBObserverEvents_UpdateEventHandler IDBObserverEvents_Event.Update
        {
            add { add_Update(value); }
            remove { remove_Update(value); }
        }

        ~IDBObserverEvents_EventProvider()
        {
            ReleaseSinks();
        }

        // Unadvises every sink still connected and lets go of the connection point.
        void ReleaseSinks()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null) return;
                foreach (IDBObserverEvents_SinkHelper eventSinkHelper in m_aEventSinkHelpers)
                {
                    m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                }
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
