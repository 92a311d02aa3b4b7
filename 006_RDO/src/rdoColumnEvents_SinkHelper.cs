/*
 * Receives the two column events from the COM source and calls the delegate stored for each. A
 * provider fills in one delegate and the Advise cookie per helper instance.
 */
namespace RDO
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class rdoColumnEvents_SinkHelper : rdoColumnEvents
    {
        public rdoColumnEvents_WillChangeDataEventHandler m_WillChangeDataDelegate;
        public rdoColumnEvents_DataChangedEventHandler m_DataChangedDelegate;
        public int m_dwCookie;
        

        public void WillChangeData(ref object NewValue, ref bool pbCancel)
        {
            // A helper made for DataChanged has this field null, so a WillChangeData call reaching
            // it does nothing.
            if (m_WillChangeDataDelegate != null) 
            {
                // NewValue and pbCancel go by reference, so values the handler writes to them
                // reach the COM caller.
                m_WillChangeDataDelegate(ref NewValue, ref pbCancel);
            }
        }

        public void DataChanged()
        {
            if (m_DataChangedDelegate != null) 
            {
                m_DataChangedDelegate();
            }
        }

        internal rdoColumnEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_WillChangeDataDelegate = null;
            m_DataChangedDelegate = null;
        }
    }
}
