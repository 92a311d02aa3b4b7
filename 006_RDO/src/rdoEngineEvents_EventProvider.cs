/*
 * Connects .NET handlers for the engine's single InfoMessage event to a COM object's connection
 * point. The first add looks up the point in Init, and each add registers its own sink helper
 * through Advise and keeps it with its cookie. Each remove unregisters the matching helper and
 * releases the point when none are left. Add and remove lock on the instance.
 */
namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    internal sealed partial class rdoEngineEvents_EventProvider : rdoEngineEvents_Event,IDisposable
    {
        UCOMIConnectionPointContainer m_ConnectionPointContainer;
        ArrayList m_aEventSinkHelpers;
        UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint tmp = null;
            // The GUID is passed by reference as the event interface ID. The lookup happens only
            // when no connection point is held.
            Guid rguid = new Guid(new byte[] { 0x43, 0x86, 0, 0xee, 0xa8, 0x64, 0xce, 0x11, 0x92, 0xf, 8, 0, 0x2b, 0x36, 0x9a, 0x33 });
            m_ConnectionPointContainer.FindConnectionPoint(ref rguid, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();

        }

        public void add_InfoMessage(rdoEngineEvents_InfoMessageEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {
                if(m_ConnectionPoint == null) {
                    Init();
                }

                rdoEngineEvents_SinkHelper tmp = new rdoEngineEvents_SinkHelper();
                int cookie = 0;
                // Registration comes before the delegate is set, so an InfoMessage arriving in
                // between reaches a helper with a null delegate and is ignored.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_InfoMessageDelegate = h;
                m_aEventSinkHelpers.Add(tmp);

            }
            finally 
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_InfoMessage(rdoEngineEvents_InfoMessageEventHandler h)
        {
            System.Threading.Monitor.Enter (this);
            try 
            {

                // Returns at once when nothing is subscribed.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i=0; i<count; i++) {
                    rdoEngineEvents_SinkHelper tmp = (rdoEngineEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Removes only the first helper whose delegate equals h, so each add needs its
                    // own remove.
                    if(tmp.m_InfoMessageDelegate != null && tmp.m_InfoMessageDelegate.Equals(h))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

                        // count holds the size before RemoveAt, so 1 means the list is now empty
                        // and the point is released and cleared.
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


        public rdoEngineEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // Finalize runs through reflection, since C# does not allow calling it directly, and
            // SuppressFinalize keeps the collector from calling it again.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
