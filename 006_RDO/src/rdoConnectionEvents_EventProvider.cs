/*
 * Connects .NET handlers for connection events to a COM object's connection point. All six event
 * kinds share one connection point and one list of sink helpers. The first add of any kind runs
 * Init to find the point, every add registers a fresh helper with Advise and records its cookie,
 * and every remove unregisters the helper holding that delegate. When the list empties the point
 * is released, so subscribing again repeats the lookup. Each add and remove runs under a lock on
 * the instance.
 */
namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class rdoConnectionEvents_EventProvider : rdoConnectionEvents_Event,IDisposable
    {
        /// <summary>
        /// Kept for the provider's lifetime. Init queries it again whenever the connection point
        /// has been released.
        /// </summary>
        UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Helpers for every event kind share this list, each with only the one delegate field its
        /// add call assigned. It is null whenever m_ConnectionPoint is null.
        /// </summary>
        ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// One connection point serves every event kind here, so removing the last helper of any
        /// kind releases it for all of them.
        /// </summary>
        UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Called only from the add methods while they hold the lock. A throwing
        /// FindConnectionPoint leaves both fields null, so the next add call retries.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint tmp = null;
            // The GUID is handed to FindConnectionPoint by reference as the ID of the event
            // interface to look up.
            Guid rguid = new Guid(new byte[] { 0xbd, 0xdf, 0x39, 0x8b, 0x47, 0x36, 0xcf, 0x11, 0x81, 0x4a, 0, 0xaa, 0, 0xa4, 0xc, 0x25 });
            m_ConnectionPointContainer.FindConnectionPoint(ref rguid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();

        }

        public void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler h)
        {
            // Locking on the instance serializes this add with every other add and remove here, so
            // two first calls cannot both run Init.
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // Advise returns the cookie that remove_WillExecute later passes to Unadvise. The
                // delegate is assigned afterwards, so an event arriving in between meets a null
                // field and is skipped.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_WillExecuteDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler h)
        {
            // Same lock as the add methods, so the list cannot change while it is searched.
            System.Threading.Monitor.Enter (this);
            try 
            {

                // Null when nothing is subscribed, for example after the last remove, so the call
                // returns without touching COM.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Delegate equality compares target and method, so a new delegate for the same
                    // method still matches. Only the first match is removed.
                    if(tmp.m_WillExecuteDelegate != null && tmp.m_WillExecuteDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise needs the cookie saved when this helper was registered.
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // count was taken before RemoveAt, so 1 means this was the last helper.
                        // With two subscriptions, the first remove sees 2 and keeps the point, and
                        // the second sees 1 and releases it.
                        if(count <= 1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        // The loop ends right after RemoveAt, so the entries that shifted down are
                        // never read with the old bound.
                        break;
                    }
                }


            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                // As in add_WillExecute, Init runs only when no connection point is held.
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // Each QueryTimeout handler gets its own helper and cookie, even when the same
                // delegate was added before.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_QueryTimeoutDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers added for other events have a null QueryTimeout field. The null test
                    // skips them before Equals is called on that field.
                    if(tmp.m_QueryTimeoutDelegate != null && tmp.m_QueryTimeoutDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // count 1 means no helper of any kind remains, so no other subscription
                        // still depends on the point.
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

        public void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // If Advise throws, the finally still leaves the lock and the helper is not added.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_QueryCompleteDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                // Removing before any add, or after the point was released, returns here.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // A null h never matches, because a delegate's Equals returns false for null.
                    if(tmp.m_QueryCompleteDelegate != null && tmp.m_QueryCompleteDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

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

        public void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // The stored cookie is the only link back to this Disconnect registration.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_DisconnectDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Only a helper created by add_Disconnect can have this field set.
                    if(tmp.m_DisconnectDelegate != null && tmp.m_DisconnectDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // Releasing the COM point and nulling both fields returns the provider to
                        // its constructed state.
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

        public void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // A BeforeConnect handler added here receives ConnectString and pbCancel by
                // reference through its helper.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_BeforeConnectDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers of other kinds are skipped by the null test. A BeforeConnect helper
                    // matches only if its delegate equals h.
                    if(tmp.m_BeforeConnectDelegate != null && tmp.m_BeforeConnectDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // A later add of any kind finds m_ConnectionPoint null and runs Init
                        // again.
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

        public void add_Connect(rdoConnectionEvents_ConnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoConnectionEvents_SinkHelper tmp = new rdoConnectionEvents_SinkHelper();
                int cookie = 0;
                // Connect handlers follow the same order: register first, then store the cookie
                // and delegate, then add the helper to the list.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ConnectDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_Connect(rdoConnectionEvents_ConnectEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoConnectionEvents_SinkHelper tmp = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // If no helper holds an equal delegate, the loop finishes and nothing is
                    // unregistered.
                    if(tmp.m_ConnectDelegate != null && tmp.m_ConnectDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // Example: after one add_Connect and one add_Disconnect, removing the
                        // Connect handler sees count 2 and keeps the point for the Disconnect
                        // helper.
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


        public rdoConnectionEvents_EventProvider(Object container)
        {
            // The cast throws InvalidCastException if the object does not support the container
            // interface. No connection point is looked up until the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // Finalize cannot be called directly in C#, so reflection invokes it on this instance
            // before SuppressFinalize takes it off the finalization queue.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
