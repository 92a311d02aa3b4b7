/*
 * Connects .NET handlers to column events raised by a COM object through its connection point. The
 * constructor only stores the object as a connection point container, and the first add call runs
 * Init to find the point and create the helper list. Each add call registers its own sink helper
 * with Advise and keeps it with its cookie. Each remove call unregisters the helper holding the
 * same delegate, and after the last one it releases the point, so a later add starts again from
 * Init. Add and remove calls lock on the instance, so they never interleave.
 */
namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class rdoColumnEvents_EventProvider : rdoColumnEvents_Event,IDisposable
    {
        UCOMIConnectionPointContainer m_ConnectionPointContainer;
        ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null before the first add and after the last remove. The add methods test this field,
        /// not the list, to decide whether Init must run.
        /// </summary>
        UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Both callers hold the instance lock when calling this. If FindConnectionPoint throws,
        /// the assignments below are skipped, both fields stay null and the next add call tries
        /// again.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint tmp = null;
            Guid rguid = new Guid(new byte[] { 0xc0, 0xdf, 0x39, 0x8b, 0x47, 0x36, 0xcf, 0x11, 0x81, 0x4a, 0, 0xaa, 0, 0xa4, 0xc, 0x25 });
            m_ConnectionPointContainer.FindConnectionPoint(ref rguid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();

        }

        public void add_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoColumnEvents_SinkHelper tmp = new rdoColumnEvents_SinkHelper();
                int cookie = 0;
                // The helper is registered before its delegate is set, so an event arriving in
                // that gap finds a null delegate and is skipped. If Advise throws, the helper is
                // never added to the list.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_WillChangeDataDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                // Null here means no handler was added yet or the last one was already removed, so
                // there is nothing to unregister.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoColumnEvents_SinkHelper tmp = (rdoColumnEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Only the first equal delegate is taken, so a handler added twice needs two
                    // removes. Helpers made by add_DataChanged leave this field null and never
                    // match.
                    if(tmp.m_WillChangeDataDelegate != null && tmp.m_WillChangeDataDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // count was read before RemoveAt, so 1 means the list is now empty. The
                        // connection point is then released and both fields are cleared.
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

        public void add_DataChanged(rdoColumnEvents_DataChangedEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoColumnEvents_SinkHelper tmp = new rdoColumnEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_DataChangedDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_DataChanged(rdoColumnEvents_DataChangedEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoColumnEvents_SinkHelper tmp = (rdoColumnEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if(tmp.m_DataChangedDelegate != null && tmp.m_DataChangedDelegate.Equals(h))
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


        public rdoColumnEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // C# forbids calling Finalize directly, so it is invoked through reflection on this
            // instance. SuppressFinalize then stops the garbage collector from running it again.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
