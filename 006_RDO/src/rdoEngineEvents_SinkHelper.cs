/*
 * Receives the InfoMessage event from the COM source and calls the delegate set by the provider,
 * if any. The cookie lets the provider unregister it.
 */
namespace RDO
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class rdoEngineEvents_SinkHelper : rdoEngineEvents
    {
        public rdoEngineEvents_InfoMessageEventHandler m_InfoMessageDelegate;
        public int m_dwCookie;
        

        public void InfoMessage()
        {
            if (m_InfoMessageDelegate != null) 
            {
                m_InfoMessageDelegate();
            }
        }

        internal rdoEngineEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_InfoMessageDelegate = null;
        }
    }
}
