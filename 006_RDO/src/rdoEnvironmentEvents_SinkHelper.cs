/*
 * Receives transaction events from the COM source and calls the delegate stored for each. Each
 * instance holds only the delegate its provider's add call assigned, plus the Advise cookie.
 */
namespace RDO
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// No class interface is generated, so COM sees only the implemented event interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class rdoEnvironmentEvents_SinkHelper : rdoEnvironmentEvents
    {
        public rdoEnvironmentEvents_RollbackTransEventHandler m_RollbackTransDelegate;
        public rdoEnvironmentEvents_CommitTransEventHandler m_CommitTransDelegate;
        public rdoEnvironmentEvents_BeginTransEventHandler m_BeginTransDelegate;
        public int m_dwCookie;
        

        public void RollbackTrans()
        {
            if (m_RollbackTransDelegate != null) 
            {
                m_RollbackTransDelegate();
            }
        }

        public void CommitTrans()
        {
            if (m_CommitTransDelegate != null) 
            {
                m_CommitTransDelegate();
            }
        }

        public void BeginTrans()
        {
            if (m_BeginTransDelegate != null) 
            {
                m_BeginTransDelegate();
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly creates helpers. All fields start cleared until
        /// a provider fills them in.
        /// </summary>
        internal rdoEnvironmentEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_RollbackTransDelegate = null;
            m_CommitTransDelegate = null;
            m_BeginTransDelegate = null;
        }
    }
}
