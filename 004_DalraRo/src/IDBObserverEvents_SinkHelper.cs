namespace DalraRo
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Sink that IDBObserverEvents_EventProvider advises on the connection point, one per
    /// subscribed handler: the server calls Update on it and it passes the call to the handler.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IDBObserverEvents_SinkHelper : IDBObserverEvents
    {
        public IDBObserverEvents_UpdateEventHandler m_UpdateDelegate;

        public int m_dwCookie;

        internal IDBObserverEvents_SinkHelper()
        {
        }

        public void Update(object ChangeRecord)
        {
            if (m_UpdateDelegate != null)
            {
                m_UpdateDelegate(ChangeRecord);
            }
        }
    }
}
