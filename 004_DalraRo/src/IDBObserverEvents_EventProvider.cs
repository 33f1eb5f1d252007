/*
 * Bridges a COM connection point to .NET delegates. Each handler passed to add_Update gets its own
 * sink helper, which is advised on the connection point and kept in a list together with its
 * cookie. remove_Update finds a helper by delegate equality and unadvises it. Once the last helper
 * is gone, the connection point is released so the next add_Update connects again. Both methods
 * lock on the instance, so they are serialized against each other.
 */
namespace DalraRo
{
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    internal sealed partial class IDBObserverEvents_EventProvider : IDBObserverEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Runs lazily from add_Update whenever no connection point is held, including after the
        /// last handler was removed. It also replaces the helper list with a fresh, empty one.
        /// </summary>
        void Init()
        {
            IConnectionPoint cp = null;
            System.Guid tmpGuid = new System.Guid(new byte[] { 0x98, 0xe9, 0x15, 0x33, 0xed, 0xdb, 0xc, 0x46, 0x95, 0x60, 0xe3, 0xb5, 0x49, 0x23, 0xd1, 0xba });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out cp);
            m_ConnectionPoint = (IConnectionPoint)cp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Every call advises a new helper, even for a handler that is already registered, so
        /// adding the same handler twice needs two removals.
        /// </summary>
        public void add_Update(IDBObserverEvents_UpdateEventHandler eventHandler)
        {
            //lock
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IDBObserverEvents_SinkHelper eventSinkHelper = new IDBObserverEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(eventSinkHelper, out cookie);
                // The cookie is kept on the helper so remove_Update can unadvise exactly this
                // registration.
                eventSinkHelper.m_dwCookie = cookie;
                eventSinkHelper.m_UpdateDelegate = eventHandler;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only the first helper whose delegate equals the handler is removed; if none matches,
        /// nothing changes.
        /// </summary>
        public void remove_Update(IDBObserverEvents_UpdateEventHandler eventHandler)
        {
            IDBObserverEvents_SinkHelper eventSinkHelper;
            int cookie;
            int count;
            int index;
            //lock
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    count = m_aEventSinkHelpers.Count;
                    index = 0;
                    // for each eventSinkHelper in event sink helper array
                    if (0 < count)
                    {
                        do
                        {
                            eventSinkHelper = (IDBObserverEvents_SinkHelper)m_aEventSinkHelpers[index];
                            if ((null != eventSinkHelper.m_UpdateDelegate) && eventSinkHelper.m_UpdateDelegate.Equals(eventHandler))
                            {
                                m_aEventSinkHelpers.RemoveAt(index);
                                cookie = eventSinkHelper.m_dwCookie;
                                m_ConnectionPoint.Unadvise(cookie);
                                // count was read before RemoveAt, so a value above 1 means other
                                // helpers remain and the connection point must stay. At 1 the list
                                // is now empty, so the connection point is released and both
                                // fields are cleared.
                                if (count > 1) break;
                                Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                                break;

                            }
                            index++;
                        }
                        while (index < count);
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        IConnectionPointContainer m_ConnectionPointContainer;

        System.Collections.ArrayList m_aEventSinkHelpers;

        IConnectionPoint m_ConnectionPoint;

        public IDBObserverEvents_EventProvider(object container)
        {
            // The cast throws InvalidCastException if the container does not implement
            // IConnectionPointContainer.
            m_ConnectionPointContainer = (IConnectionPointContainer)container;
        }

        public void Dispose()
        {
            this.ReleaseSinks();
            System.GC.SuppressFinalize(this);
        }
    }
}
