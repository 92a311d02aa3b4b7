/*
 * Connects .NET handlers for transaction events to a COM object's connection point. The three
 * event kinds share one lazily found connection point and one list of sink helpers, one helper per
 * add call, each registered through Advise with its cookie kept. A remove unregisters the first
 * helper holding an equal delegate, and when the list empties it releases the point so the next
 * add repeats Init. Every add and remove locks on the instance.
 */
namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class rdoEnvironmentEvents_EventProvider : rdoEnvironmentEvents_Event,IDisposable
    {
        /// <summary>
        /// Stored by the constructor and queried by Init each time the connection point is null.
        /// </summary>
        UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds helpers of all three kinds together. It is created by Init and set back to null
        /// with the connection point.
        /// </summary>
        ArrayList m_aEventSinkHelpers;
        UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Runs only inside an add method's lock. If the lookup throws, both fields stay null and a
        /// later add retries.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint tmp = null;
            // The GUID is the interface ID passed by reference to FindConnectionPoint.
            Guid rguid = new Guid(new byte[] { 0xbc, 0xdf, 0x39, 0x8b, 0x47, 0x36, 0xcf, 0x11, 0x81, 0x4a, 0, 0xaa, 0, 0xa4, 0xc, 0x25 });
            m_ConnectionPointContainer.FindConnectionPoint(ref rguid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();

        }

        public void add_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h)
        {
            // The instance itself is the lock object, so these calls also contend with any other
            // code that locks the provider.
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoEnvironmentEvents_SinkHelper tmp = new rdoEnvironmentEvents_SinkHelper();
                int cookie = 0;
                // Each RollbackTrans handler gets its own helper and cookie. The delegate is
                // stored only after Advise succeeds, and until then the helper ignores events.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_RollbackTransDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                // Null means nothing is subscribed, so the call returns.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoEnvironmentEvents_SinkHelper tmp = (rdoEnvironmentEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers of the other two kinds have this field null and are skipped before
                    // Equals. Only the first match is removed.
                    if(tmp.m_RollbackTransDelegate != null && tmp.m_RollbackTransDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // With one helper left before RemoveAt, count is 1 and the shared point is
                        // released and cleared.
                        if(count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        // Stops after one removal, so the indexes shifted by RemoveAt are never
                        // read.
                        break;
                    }
                }


            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoEnvironmentEvents_SinkHelper tmp = new rdoEnvironmentEvents_SinkHelper();
                int cookie = 0;
                // An exception from Advise leaves the list unchanged, and the finally still
                // releases the lock.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_CommitTransDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoEnvironmentEvents_SinkHelper tmp = (rdoEnvironmentEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // A null h never matches, because a delegate's Equals returns false for null.
                    if(tmp.m_CommitTransDelegate != null && tmp.m_CommitTransDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // Example: with one CommitTrans and one BeginTrans helper, removing the
                        // CommitTrans handler sees count 2 and keeps the point for the other.
                        if(count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }


            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoEnvironmentEvents_SinkHelper tmp = new rdoEnvironmentEvents_SinkHelper();
                int cookie = 0;
                // BeginTrans registration follows the same order: Advise, then cookie and
                // delegate, then list.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_BeginTransDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoEnvironmentEvents_SinkHelper tmp = (rdoEnvironmentEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // If no helper holds an equal delegate, the loop runs out and nothing is
                    // unregistered.
                    if(tmp.m_BeginTransDelegate != null && tmp.m_BeginTransDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // After this, the provider is back to its constructed state until the next
                        // add.
                        if(count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        break;
                    }
                }


            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }


        public rdoEnvironmentEvents_EventProvider(Object container)
        {
            // The cast throws InvalidCastException if the object does not support the container
            // interface. No COM lookup happens until the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // Finalize cannot be called directly in C#, so reflection invokes it on this instance,
            // and SuppressFinalize keeps it from running again.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
