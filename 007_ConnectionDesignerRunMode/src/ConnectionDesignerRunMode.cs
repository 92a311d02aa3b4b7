/*
 * Exposes the run-mode connection designer to .NET as one COM type. The ConnectionDesignerRunMode
 * interface joins the designer's dispatch members with the connection's events, and its CoClass
 * attribute makes `new ConnectionDesignerRunMode()` create a ConnectionDesignerRunModeClass.
 * Events are reached through add_ and remove_ method pairs, declared both on
 * rdoConnectionEvents_Event and on the class. The ComEventInterface attribute ties those pairs to
 * the RDO.rdoConnectionEvents source interface and its provider type. A handler is attached with
 * an add_ call and later detached with the matching remove_ call.
 */
namespace ConnectionDesignerRunMode {
    using System.Reflection;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The coclass interface: the designer's dispatch interface with the connection's events,
    /// created as ConnectionDesignerRunModeClass.
    /// </summary>
    [ComImport]
    [Guid("FB079AE2-551B-11CF-A0BE-00AA0062BE57")]
    [CoClass(typeof(ConnectionDesignerRunModeClass))]
    [DefaultMemberAttribute("rdoResultsets")]
    public interface ConnectionDesignerRunMode : DConnectionDesigner, rdoConnectionEvents_Event
    {
    }

    /// <summary>
    /// The connection's events as the add and remove methods that rdoConnectionEvents_EventProvider
    /// implements.
    /// </summary>
    [ComEventInterface(typeof(RDO.rdoConnectionEvents), typeof(rdoConnectionEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoConnectionEvents_Event
    {
        /// <summary>
        /// Each of the six events has one add_ and one remove_ method that take the same delegate
        /// type. To detach a handler, pass remove_ the same delegate instance that was given to
        /// add_.
        /// </summary>
        void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler);
        void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler);
        void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler);
        void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler);
        void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler);
        void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler);
        void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler);
        void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler);
        void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler);
        void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler);
        void add_Connect(rdoConnectionEvents_ConnectEventHandler handler);
        void remove_Connect(rdoConnectionEvents_ConnectEventHandler handler);
    }

    public partial class ConnectionDesignerRunModeClass
    {
        /// <summary>
        /// The event methods of rdoConnectionEvents_Event, which the runtime joins to the provider.
        /// </summary>
        public virtual extern void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler);
        /// <summary>
        /// These declarations have no C# body, so the runtime supplies them. Keep each name and
        /// delegate type identical to its counterpart on rdoConnectionEvents_Event so the two keep
        /// matching.
        /// </summary>
        public virtual extern void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler handler);
        public virtual extern void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler);
        public virtual extern void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler handler);
        public virtual extern void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler);
        public virtual extern void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler handler);
        public virtual extern void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler);
        public virtual extern void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler handler);
        public virtual extern void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler);
        public virtual extern void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler handler);
        public virtual extern void add_Connect(rdoConnectionEvents_ConnectEventHandler handler);
        public virtual extern void remove_Connect(rdoConnectionEvents_ConnectEventHandler handler);
    }
}
