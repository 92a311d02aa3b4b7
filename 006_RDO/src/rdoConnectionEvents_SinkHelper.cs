/*
 * Receives connection events from the COM source and forwards each to the matching delegate field.
 * A provider assigns one delegate and the Advise cookie per instance, so the other methods on that
 * instance find a null field and return.
 */
namespace RDO
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None no class interface is generated, so COM reaches this object
    /// only through the event interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class rdoConnectionEvents_SinkHelper : rdoConnectionEvents
    {
        public rdoConnectionEvents_WillExecuteEventHandler m_WillExecuteDelegate;
        public rdoConnectionEvents_QueryTimeoutEventHandler m_QueryTimeoutDelegate;
        public rdoConnectionEvents_QueryCompleteEventHandler m_QueryCompleteDelegate;
        public rdoConnectionEvents_DisconnectEventHandler m_DisconnectDelegate;
        public rdoConnectionEvents_BeforeConnectEventHandler m_BeforeConnectDelegate;
        public rdoConnectionEvents_ConnectEventHandler m_ConnectDelegate;
        /// <summary>
        /// Cookie returned by Advise. The provider passes it to Unadvise when the handler is
        /// removed.
        /// </summary>
        public int m_dwCookie;
        

        public void WillExecute(rdoQuery Query, ref bool pbCancel)
        {
            if (m_WillExecuteDelegate != null) 
            {
                // pbCancel goes by reference, so a handler that sets it reports back to the COM
                // caller.
                m_WillExecuteDelegate(Query, ref pbCancel);
            }
        }

        public void QueryTimeout(rdoQuery Query, ref bool pbCancel)
        {
            if (m_QueryTimeoutDelegate != null) 
            {
                m_QueryTimeoutDelegate(Query, ref pbCancel);
            }
        }

        public void QueryComplete(rdoQuery Query, bool pbCancel)
        {
            if (m_QueryCompleteDelegate != null) 
            {
                // Here pbCancel is passed by value, so a handler changing it does not affect the
                // caller.
                m_QueryCompleteDelegate(Query, pbCancel);
            }
        }

        public void Disconnect()
        {
            if (m_DisconnectDelegate != null) 
            {
                m_DisconnectDelegate();
            }
        }

        public void BeforeConnect(ref string ConnectString, ref object pbCancel)
        {
            if (m_BeforeConnectDelegate != null) 
            {
                // ConnectString and pbCancel both go by reference, so the handler can change
                // either before the caller reads them back.
                m_BeforeConnectDelegate(ref ConnectString, ref pbCancel);
            }
        }

        public void Connect(bool bCancel)
        {
            if (m_ConnectDelegate != null) 
            {
                m_ConnectDelegate(bCancel);
            }
        }

        internal rdoConnectionEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_WillExecuteDelegate = null;
            m_QueryTimeoutDelegate = null;
            m_QueryCompleteDelegate = null;
            m_DisconnectDelegate = null;
            m_BeforeConnectDelegate = null;
            m_ConnectDelegate = null;
        }
    }
}
