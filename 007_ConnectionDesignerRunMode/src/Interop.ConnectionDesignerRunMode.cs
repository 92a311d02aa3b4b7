/*
 * Connects the COM events of an RDO connection to .NET delegates and declares the COM class that
 * drives that connection. The event provider starts from the object's connection point container
 * and looks up one connection point on the first subscription. For each handler added, it creates
 * a sink helper, advises it on that point, and keeps the helper with its cookie. When the COM
 * object raises an event, it calls the matching method on every advised helper, and each helper
 * forwards the call to its delegate if one is set. Removing a handler unadvises the first helper
 * holding an equal delegate; when no helpers remain, the provider releases the connection point,
 * so a later add starts again from Init.
 */
namespace ConnectionDesignerRunMode {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None exposes no class interface to COM, so the connection point reaches
    /// the helper only through the rdoConnectionEvents methods it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class rdoConnectionEvents_SinkHelper : RDO.rdoConnectionEvents
    {
        /// <summary>
        /// The provider creates one helper per subscription and sets exactly one of these six
        /// delegate fields on it. The other five stay null, so the helper's other event methods do
        /// nothing.
        /// </summary>
        public rdoConnectionEvents_WillExecuteEventHandler m_WillExecuteDelegate = null;
        public rdoConnectionEvents_QueryTimeoutEventHandler m_QueryTimeoutDelegate = null;
        public rdoConnectionEvents_QueryCompleteEventHandler m_QueryCompleteDelegate = null;
        public rdoConnectionEvents_DisconnectEventHandler m_DisconnectDelegate = null;
        public rdoConnectionEvents_BeforeConnectEventHandler m_BeforeConnectDelegate = null;
        public rdoConnectionEvents_ConnectEventHandler m_ConnectDelegate = null;
        /// <summary>
        /// Holds the cookie that Advise returned for this helper. The remove methods pass it back
        /// to Unadvise so that only this sink is detached.
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// Passes b by reference, so a value the handler writes to b goes back to the COM caller.
        /// With no delegate set, b is returned as it came in.
        /// </summary>
        public void WillExecute(RDO.rdoQuery a, ref bool b)
        {
            if( m_WillExecuteDelegate != null )
            {
                m_WillExecuteDelegate( a, ref b );
            }
            
        }

        /// <summary>
        /// As with WillExecute, b is passed by reference and any change the handler makes is
        /// returned to the caller.
        /// </summary>
        public void QueryTimeout(RDO.rdoQuery a, ref bool b)
        {
            if( m_QueryTimeoutDelegate != null )
            {
                m_QueryTimeoutDelegate( a, ref b );
            }
            
        }

        /// <summary>
        /// Here b is passed by value, so the handler cannot change what the caller sees.
        /// </summary>
        public void QueryComplete(RDO.rdoQuery a, bool b)
        {
            if( m_QueryCompleteDelegate != null )
            {
                m_QueryCompleteDelegate( a, b );
            }
            
        }

        /// <summary>
        /// Takes no arguments; the call is forwarded only when this helper was created for the
        /// Disconnect event.
        /// </summary>
        public void Disconnect()
        {
            if( m_DisconnectDelegate != null )
            {
                m_DisconnectDelegate();
            }
            
        }

        /// <summary>
        /// Both a and b are passed by reference, so the handler may replace either value before the
        /// caller continues.
        /// </summary>
        public void BeforeConnect(ref string a, ref object b)
        {
            if( m_BeforeConnectDelegate != null )
            {
                m_BeforeConnectDelegate( ref a, ref b );
            }
            
        }

        /// <summary>
        /// Forwards the single flag from the COM event to the Connect delegate, if one is set.
        /// </summary>
        public void Connect(bool a)
        {
            if( m_ConnectDelegate != null )
            {
                m_ConnectDelegate( a );
            }
            
        }

        /// <summary>
        /// Internal, so only code in this assembly can create helpers; the provider's add methods
        /// are the ones shown doing so.
        /// </summary>
        internal rdoConnectionEvents_SinkHelper()
        {
        }
    }

    
    internal sealed partial class rdoConnectionEvents_EventProvider : rdoConnectionEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set once, in the constructor. Init queries it again each time the provider goes from no
        /// subscribers to one.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per successful add call, in the order they were added. It is null
        /// before the first add and after the last helper is removed, which the remove methods
        /// check first.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not yet looked up or already released; the add methods take null as the
        /// signal to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint = null;

        /// <summary>
        /// Looks up the connection point, stores it, and starts an empty helper list. If
        /// FindConnectionPoint throws, neither field is assigned, and the next add tries the lookup
        /// again.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // These sixteen bytes identify the outgoing event interface the container is asked
            // for; if they match no connection point it offers, the lookup at the next line fails.
            System.Guid guid = new System.Guid(new byte[] {0xbd,0xdf,0x39,0x8b,0x47,0x36,0xcf,0x11,0x81,0x4a,0x00,0xaa,0x00,0xa4,0x0c,0x25});
            m_ConnectionPointContainer.FindConnectionPoint( ref guid, out pCP );
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }


        /// <summary>
        /// Each call advises a new helper, even for a handler that is already subscribed. Adding
        /// the same handler twice therefore makes it run twice per event, and it takes two removes
        /// to detach both.
        /// </summary>
        public void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler)
        {
            // Locking the provider serializes Init, Advise and the list changes with every other
            // add and remove call. The helpers' event methods take no lock.
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                // Advise runs before the delegate is stored at the next steps, so an event raised
                // in that gap reaches a helper whose delegate is still null and is not forwarded.
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_WillExecuteDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Scans the helpers in order and detaches only the first one whose WillExecute delegate
        /// equals the handler, meaning the same method and target. If no helper matches, nothing
        /// changes.
        /// </summary>
        public void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler)
        {
            lock(this)
            {
                // A null list means nothing is subscribed, so there is nothing to unadvise.
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    // Helpers created for other events hold null in this field and are skipped.
                    if( helper.m_WillExecuteDelegate != null && helper.m_WillExecuteDelegate.Equals( handler ) )
                    {
                        // The helper is taken out of the list before its cookie is passed to
                        // Unadvise.
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        // numHelpers is the count before removal, so this branch runs only when
                        // the list is now empty. For example, with two helpers, one remains and
                        // the connection point is kept. With one helper, the connection point is
                        // released and both fields are nulled so the next add calls Init.
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops after the first match. After RemoveAt the later indices have
                        // shifted and numHelpers no longer matches the list's size.
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_WillExecute, except the handler is stored in m_QueryTimeoutDelegate.
        /// </summary>
        public void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_QueryTimeoutDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Same matching and teardown as remove_WillExecute, comparing only m_QueryTimeoutDelegate.
        /// </summary>
        public void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    if( helper.m_QueryTimeoutDelegate != null && helper.m_QueryTimeoutDelegate.Equals( handler ) )
                    {
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_WillExecute, except the handler is stored in m_QueryCompleteDelegate.
        /// </summary>
        public void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_QueryCompleteDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Removes the first helper whose QueryComplete delegate equals the handler, and releases
        /// the connection point if that helper was the last one.
        /// </summary>
        public void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    if( helper.m_QueryCompleteDelegate != null && helper.m_QueryCompleteDelegate.Equals( handler ) )
                    {
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_WillExecute, except the handler is stored in m_DisconnectDelegate.
        /// </summary>
        public void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_DisconnectDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Same matching and teardown as remove_WillExecute, comparing only m_DisconnectDelegate.
        /// </summary>
        public void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    if( helper.m_DisconnectDelegate != null && helper.m_DisconnectDelegate.Equals( handler ) )
                    {
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_WillExecute, except the handler is stored in m_BeforeConnectDelegate.
        /// </summary>
        public void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_BeforeConnectDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Removes the first helper whose BeforeConnect delegate equals the handler; an empty list
        /// afterwards releases the connection point.
        /// </summary>
        public void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    if( helper.m_BeforeConnectDelegate != null && helper.m_BeforeConnectDelegate.Equals( handler ) )
                    {
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Same steps as add_WillExecute, except the handler is stored in m_ConnectDelegate.
        /// </summary>
        public void add_Connect(rdoConnectionEvents_ConnectEventHandler handler)
        {
            lock(this)
            {
                if (null == m_ConnectionPoint)
                    Init();

                
                rdoConnectionEvents_SinkHelper helper = new rdoConnectionEvents_SinkHelper();
                System.Int32 dwCookie = 0;
                m_ConnectionPoint.Advise( helper, out dwCookie);
                helper.m_dwCookie = dwCookie;
                helper.m_ConnectDelegate = handler;
                m_aEventSinkHelpers.Add( helper );
            }
        }
        
        /// <summary>
        /// Same matching and teardown as remove_WillExecute, comparing only m_ConnectDelegate.
        /// </summary>
        public void remove_Connect(rdoConnectionEvents_ConnectEventHandler handler)
        {
            lock(this)
            {
                if (m_aEventSinkHelpers == null) return;
                int numHelpers = m_aEventSinkHelpers.Count;
                for ( int i = 0; i < numHelpers; ++i )
                {
                    rdoConnectionEvents_SinkHelper helper = (rdoConnectionEvents_SinkHelper)m_aEventSinkHelpers[ i ];
                    if( helper.m_ConnectDelegate != null && helper.m_ConnectDelegate.Equals( handler ) )
                    {
                        m_aEventSinkHelpers.RemoveAt( i );
                        m_ConnectionPoint.Unadvise( helper.m_dwCookie );
                        if( numHelpers <= 1 )
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if the object does not implement
        /// UCOMIConnectionPointContainer. No connection point is looked up here; that waits until
        /// the first add.
        /// </summary>
        public rdoConnectionEvents_EventProvider(object connectionPointContainer)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// Calls Finalize through reflection on this instance, so whatever Finalize this object's
        /// type provides runs now. SuppressFinalize then stops the garbage collector from running
        /// it a second time.
        /// </summary>
        public void Dispose()
        {
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }

    }


    [ComImport, DefaultMemberAttribute("rdoResultsets"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("8C344712-5FEC-11CF-A0BF-00AA0062BE57"), System.Runtime.InteropServices.ComSourceInterfacesAttribute("RDO.rdoConnectionEvents, Interop.RDO, Version=2.0.0.0\0\0")]
    public partial class ConnectionDesignerRunModeClass : DConnectionDesigner, ConnectionDesignerRunMode, rdoConnectionEvents_Event
    {
        /// <summary>
        /// Each extern method is carried out by the runtime on the underlying COM object, and its
        /// DispId is the number the member is known by in dispatch calls. Close takes no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern
                void Close();

        /// <summary>
        /// Source is marshaled as a BSTR and Options as a VARIANT; Options is marked optional, so
        /// callers that honor the attribute may leave it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern
                void Execute([MarshalAs(UnmanagedType.BStr)] string Source, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// The three optional object arguments are each sent as VARIANTs. The returned interface
        /// pointer is wrapped as an RDO.rdoResultset.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
        RDO.rdoResultset OpenResultSet([MarshalAs(UnmanagedType.BStr)] string Name, [Optional][MarshalAs(UnmanagedType.Struct)] object Type, [Optional][MarshalAs(UnmanagedType.Struct)] object LockType, [Optional][MarshalAs(UnmanagedType.Struct)] object Option);

        /// <summary>
        /// FHidden keeps this member out of type-library browsers, although it can still be called.
        /// SqlString is required and is sent as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(14)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
                RDO.rdoQuery CreatePreparedStatement([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        /// <summary>
        /// Takes no arguments; its result, if any, comes from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern
                void BeginTrans();

        /// <summary>
        /// Like BeginTrans, this forwards a call with no arguments, under DispId 16.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern
                void CommitTrans();

        /// <summary>
        /// Forwards under DispId 17, next in sequence after CommitTrans.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern
                void RollbackTrans();

        /// <summary>
        /// A call with no arguments under DispId 21; any effect comes from the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern
                void Cancel();

        /// <summary>
        /// All three parameters are optional VARIANTs, so the method can be called with none, some
        /// or all of them.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(25)]
        public virtual extern
                void EstablishConnection([Optional][MarshalAs(UnmanagedType.Struct)] object Prompt, [Optional][MarshalAs(UnmanagedType.Struct)] object ReadOnly, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Same parameter shape as CreatePreparedStatement, but under DispId 30 and not hidden.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(30)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
                RDO.rdoQuery CreateQuery([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        /// <summary>
        /// FRestricted together with FHidden marks this member as hidden and not meant for
        /// macro-level callers. It takes the same arguments as Execute, under DispId 52.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(52)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        public virtual extern
                void ExecuteA([MarshalAs(UnmanagedType.BStr)] string Source, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Restricted and hidden, with the same parameter shape as OpenResultSet; the last argument
        /// here is named Options.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(53)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
                RDO.rdoResultset OpenResultsetA([MarshalAs(UnmanagedType.BStr)] string Name, [Optional][MarshalAs(UnmanagedType.Struct)] object Type, [Optional][MarshalAs(UnmanagedType.Struct)] object LockType, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// Restricted and hidden, with the same two arguments as CreateQuery, under DispId 54.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(54)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
                RDO.rdoQuery CreateQueryA([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        /// <summary>
        /// Restricted and hidden, with the same four arguments as OpenResultsetA, under DispId 55.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(55)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern
                RDO.rdoResultset DaoOpenResultsetA([MarshalAs(UnmanagedType.BStr)] string Name, [Optional][MarshalAs(UnmanagedType.Struct)] object Type, [Optional][MarshalAs(UnmanagedType.Struct)] object LockType, [Optional][MarshalAs(UnmanagedType.Struct)] object Options);

    }

}
