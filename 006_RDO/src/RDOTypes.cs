/*
 * Declares the RDO interop types in four kinds that work together. Each _Event interface lists
 * add_ and remove_ methods and, through ComEventInterface, names the event provider type that
 * implements them for a COM object. rdoConnectionEvents and rdoEngineEvents are IDispatch
 * interfaces with fixed GUIDs, and their methods match the delegates of the same name parameter
 * for parameter. The default interfaces _rdoColumn and _rdoEnvironment give dispatch ids to
 * runtime-implemented calls. The coclass interfaces join a default interface to its events, and
 * the partial classes declare the matching extern add and remove methods.
 */
namespace RDO
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The events of rdoColumnEvents as the add and remove methods that its event provider implements.
    /// </summary>
    [ComEventInterface(typeof(rdoColumnEvents), typeof(rdoColumnEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoColumnEvents_Event
    {
        /// <summary>
        /// These are plain add_ and remove_ methods rather than C# events, so callers attach with
        /// add_WillChangeData(h) and detach with remove_WillChangeData(h); += and -= cannot be used
        /// on this interface.
        /// </summary>
        void add_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h);
        void remove_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h);
        /// <summary>
        /// DataChanged has its own pair, so attaching a WillChangeData handler does not subscribe
        /// to it.
        /// </summary>
        void add_DataChanged(rdoColumnEvents_DataChangedEventHandler h);
        void remove_DataChanged(rdoColumnEvents_DataChangedEventHandler h);
    }

    /// <summary>
    /// The events of rdoConnectionEvents as the add and remove methods that its event provider implements.
    /// </summary>
    [ComEventInterface(typeof(rdoConnectionEvents), typeof(rdoConnectionEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoConnectionEvents_Event
    {
        /// <summary>
        /// Six events, each an add and remove pair whose parameter is the delegate declared below
        /// for the rdoConnectionEvents method of the same name.
        /// </summary>
        void add_WillExecute(rdoConnectionEvents_WillExecuteEventHandler h);
        void remove_WillExecute(rdoConnectionEvents_WillExecuteEventHandler h);
        /// <summary>
        /// A QueryTimeout handler gets the query and a ref bool, as
        /// rdoConnectionEvents_QueryTimeoutEventHandler declares.
        /// </summary>
        void add_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler h);
        void remove_QueryTimeout(rdoConnectionEvents_QueryTimeoutEventHandler h);
        void add_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler h);
        void remove_QueryComplete(rdoConnectionEvents_QueryCompleteEventHandler h);
        /// <summary>
        /// Disconnect handlers take no arguments.
        /// </summary>
        void add_Disconnect(rdoConnectionEvents_DisconnectEventHandler h);
        void remove_Disconnect(rdoConnectionEvents_DisconnectEventHandler h);
        /// <summary>
        /// BeforeConnect handlers receive the connect string and the cancel value by reference.
        /// </summary>
        void add_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler h);
        void remove_BeforeConnect(rdoConnectionEvents_BeforeConnectEventHandler h);
        void add_Connect(rdoConnectionEvents_ConnectEventHandler h);
        void remove_Connect(rdoConnectionEvents_ConnectEventHandler h);
    }

    /// <summary>
    /// The events of rdoEngineEvents as the add and remove methods that its event provider implements.
    /// </summary>
    [ComEventInterface(typeof(rdoEngineEvents), typeof(rdoEngineEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoEngineEvents_Event
    {
        /// <summary>
        /// The engine's only event; its handler takes no arguments, as InfoMessage in
        /// rdoEngineEvents does.
        /// </summary>
        void add_InfoMessage(rdoEngineEvents_InfoMessageEventHandler h);
        void remove_InfoMessage(rdoEngineEvents_InfoMessageEventHandler h);
    }

    /// <summary>
    /// The events of rdoEnvironmentEvents as the add and remove methods that its event provider implements.
    /// </summary>
    [ComEventInterface(typeof(rdoEnvironmentEvents), typeof(rdoEnvironmentEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoEnvironmentEvents_Event
    {
        /// <summary>
        /// Three transaction events, named like the BeginTrans, CommitTrans and RollbackTrans calls
        /// of _rdoEnvironment.
        /// </summary>
        void add_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h);
        void remove_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h);
        void add_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h);
        void remove_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h);
        void add_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h);
        void remove_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h);
    }

    /// <summary>
    /// The events of rdoResultsetEvents as the add and remove methods that its event provider implements.
    /// </summary>
    [ComEventInterface(typeof(rdoResultsetEvents), typeof(rdoResultsetEvents_EventProvider))]
    [ComVisible(false)]
    public interface rdoResultsetEvents_Event
    {
        /// <summary>
        /// Eight event pairs, each add_ matched by a remove_ that takes the same delegate type.
        /// </summary>
        void add_WillUpdateRows(rdoResultsetEvents_WillUpdateRowsEventHandler h);
        void remove_WillUpdateRows(rdoResultsetEvents_WillUpdateRowsEventHandler h);
        void add_WillDissociate(rdoResultsetEvents_WillDissociateEventHandler h);
        void remove_WillDissociate(rdoResultsetEvents_WillDissociateEventHandler h);
        void add_WillAssociate(rdoResultsetEvents_WillAssociateEventHandler h);
        void remove_WillAssociate(rdoResultsetEvents_WillAssociateEventHandler h);
        void add_RowCurrencyChange(rdoResultsetEvents_RowCurrencyChangeEventHandler h);
        void remove_RowCurrencyChange(rdoResultsetEvents_RowCurrencyChangeEventHandler h);
        void add_RowStatusChanged(rdoResultsetEvents_RowStatusChangedEventHandler h);
        void remove_RowStatusChanged(rdoResultsetEvents_RowStatusChangedEventHandler h);
        void add_Dissociate(rdoResultsetEvents_DissociateEventHandler h);
        void remove_Dissociate(rdoResultsetEvents_DissociateEventHandler h);
        void add_ResultsChanged(rdoResultsetEvents_ResultsChangedEventHandler h);
        void remove_ResultsChanged(rdoResultsetEvents_ResultsChangedEventHandler h);
        void add_Associate(rdoResultsetEvents_AssociateEventHandler h);
        void remove_Associate(rdoResultsetEvents_AssociateEventHandler h);
    }

    /// <summary>
    /// The outgoing interface that rdoConnectionEvents_SinkHelper implements, found by the connection point id
    /// that its event provider looks up.
    /// </summary>
    [ComImport]
    [Guid("8B39DFBD-3647-11CF-814A-00AA00A40C25")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface rdoConnectionEvents
    {
        /// <summary>
        /// pbCancel is passed by ref, so a value a handler stores in it reaches the code that
        /// raised the event.
        /// </summary>
        void WillExecute(rdoQuery Query, ref bool pbCancel);
        void QueryTimeout(rdoQuery Query, ref bool pbCancel);
        /// <summary>
        /// Here pbCancel is passed by value despite its name, so a handler that assigns it changes
        /// only its own copy.
        /// </summary>
        void QueryComplete(rdoQuery Query, bool pbCancel);
        void Disconnect();
        /// <summary>
        /// Both parameters are by ref. pbCancel is an object here, not a bool as in WillExecute, so
        /// a handler reads and writes it as a boxed value.
        /// </summary>
        void BeforeConnect(ref string ConnectString, ref object pbCancel);
        /// <summary>
        /// bCancel is passed by value, like QueryComplete's pbCancel.
        /// </summary>
        void Connect(bool bCancel);
    }

    /// <summary>
    /// Each delegate repeats its rdoConnectionEvents method's signature, ref parameters included,
    /// so a call can pass its arguments straight through. ComVisible(false) keeps these
    /// managed-only types out of COM's view.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_WillExecuteEventHandler(rdoQuery Query, ref bool pbCancel);
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_QueryTimeoutEventHandler(rdoQuery Query, ref bool pbCancel);
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_QueryCompleteEventHandler(rdoQuery Query, bool pbCancel);
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_DisconnectEventHandler();
    /// <summary>
    /// ConnectString is by ref, so a handler may replace the string the caller passed.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_BeforeConnectEventHandler(ref string ConnectString, ref object pbCancel);
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_ConnectEventHandler(bool bCancel);

    /// <summary>
    /// The outgoing interface that rdoEngineEvents_SinkHelper implements, found by the connection point id
    /// that its event provider looks up.
    /// </summary>
    [ComImport]
    [Guid("EE008643-64A8-11CE-920F-08002B369A33")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface rdoEngineEvents
    {
        /// <summary>
        /// InfoMessage has no parameters, so its handler receives nothing beyond the call itself.
        /// </summary>
        void InfoMessage();
    }

    [ComVisible(false)]
    public delegate void rdoEngineEvents_InfoMessageEventHandler();

    /// <summary>
    /// The default interface of rdoColumnClass: the members that the class forwards to the component.
    /// </summary>
    public interface _rdoColumn
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime leaves the body to the runtime's COM call.
        /// DispId(12) is the id by which the member is found through IDispatch, and MarshalAs
        /// Struct sends Chunk as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(12)]
        void AppendChunk([In, MarshalAs(UnmanagedType.Struct)] object Chunk);
        /// <summary>
        /// The result comes back as a VARIANT and arrives as object; Size is a plain int.
        /// </summary>
        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object GetChunk([In] int Size);
        /// <summary>
        /// ColumnSize takes no arguments and returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]
        int ColumnSize();
        /// <summary>
        /// AppendChunkA and GetChunkA have the same shapes as AppendChunk and GetChunk but use
        /// dispatch ids 42 and 43, so they are separate members from 12 and 13.
        /// </summary>
        [DispId(42)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AppendChunkA([In, MarshalAs(UnmanagedType.Struct)] object Chunk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        [DispId(43)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetChunkA([In] int Size);
    }

    /// <summary>
    /// The default interface of rdoEnvironmentClass: the members that the class forwards to the component.
    /// </summary>
    public interface _rdoEnvironment
    {
        /// <summary>
        /// The transaction calls use consecutive dispatch ids 5 to 8, with Close at 6 between
        /// BeginTrans and CommitTrans.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        void BeginTrans();
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Close();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(7)]
        void CommitTrans();
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RollbackTrans();
        /// <summary>
        /// dsName crosses as a BSTR and the four Optional object parameters as VARIANTs; the result
        /// is marshalled as an interface pointer to rdoConnection.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoConnection OpenConnection([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [In] [MarshalAs(UnmanagedType.Struct)] [Optional] object Prompt, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// Hidden and restricted by its TypeLibFunc flags, so type-library browsers hide it and
        /// macro languages may not call it. It takes the first four parameters of OpenConnection
        /// but no Options.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(100)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        rdoConnection RDCOpenConnection([MarshalAs(UnmanagedType.BStr)] [In] string dsName, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Prompt, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect);
        /// <summary>
        /// GetOwner returns the rdoEngine, whose only declared members are its InfoMessage add and
        /// remove pair.
        /// </summary>
        [DispId(101)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        rdoEngine GetOwner();
        /// <summary>
        /// Same parameter list as OpenConnection under dispatch id 39, and hidden and restricted
        /// like RDCOpenConnection.
        /// </summary>
        [DispId(39)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        rdoConnection OpenConnectionA([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [Optional] [MarshalAs(UnmanagedType.Struct)] [In] object Prompt, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Readonly, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Connect, [MarshalAs(UnmanagedType.Struct)] [Optional] [In] object Options);
        /// <summary>
        /// The A form of RDCOpenConnection, at id 130, with the same four parameters.
        /// </summary>
        [DispId(130)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        rdoConnection RDCOpenConnectionA([In] [MarshalAs(UnmanagedType.BStr)] string dsName, [MarshalAs(UnmanagedType.Struct)] [In] [Optional] object Prompt, [Optional] [In] [MarshalAs(UnmanagedType.Struct)] object Readonly, [In] [Optional] [MarshalAs(UnmanagedType.Struct)] object Connect);
    }

    /// <summary>
    /// The coclass interfaces: each is its class's default interface with its events.
    /// </summary>
    public interface rdoColumn : _rdoColumn, rdoColumnEvents_Event
    {
    }

    /// <summary>
    /// Joining the default and event interfaces lets one reference both call BeginTrans and attach
    /// to the BeginTrans event.
    /// </summary>
    public interface rdoEnvironment : _rdoEnvironment, rdoEnvironmentEvents_Event
    {
    }

    /// <summary>
    /// rdoResultset joins its default interface to the eight resultset events in the same way.
    /// </summary>
    public interface rdoResultset : _rdoResultset, rdoResultsetEvents_Event
    {
    }

    /// <summary>
    /// Adds no members of its own: an rdoQuery, the type the connection events pass as Query,
    /// offers exactly rdoPreparedStatement's members.
    /// </summary>
    public interface rdoQuery : rdoPreparedStatement
    {
    }

    /// <summary>
    /// The connection and the engine, which the events and GetOwner hand out. The code calls
    /// none of their own members, so only their events are declared.
    /// </summary>
    public interface rdoConnection : rdoConnectionEvents_Event
    {
    }

    /// <summary>
    /// Declares only the engine's event, which a caller reaches from an environment through
    /// GetOwner.
    /// </summary>
    public interface rdoEngine : rdoEngineEvents_Event
    {
    }

    public partial class rdoColumnClass
    {
        /// <summary>
        /// The event methods of rdoColumnEvents_Event, which the runtime joins to the event provider.
        /// </summary>
        public virtual extern void add_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h);
        /// <summary>
        /// extern means no body is written in C#, and virtual lets a derived class override it.
        /// Each remove_ mirrors the add_ above it, matching rdoColumnEvents_Event member for member
        /// by name and delegate type.
        /// </summary>
        public virtual extern void remove_WillChangeData(rdoColumnEvents_WillChangeDataEventHandler h);
        public virtual extern void add_DataChanged(rdoColumnEvents_DataChangedEventHandler h);
        public virtual extern void remove_DataChanged(rdoColumnEvents_DataChangedEventHandler h);
    }

    public partial class rdoEnvironmentClass
    {
        /// <summary>
        /// The event methods of rdoEnvironmentEvents_Event, which the runtime joins to the event provider.
        /// </summary>
        public virtual extern void add_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h);
        /// <summary>
        /// The three pairs follow the order of rdoEnvironmentEvents_Event: RollbackTrans,
        /// CommitTrans, BeginTrans.
        /// </summary>
        public virtual extern void remove_RollbackTrans(rdoEnvironmentEvents_RollbackTransEventHandler h);
        public virtual extern void add_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h);
        public virtual extern void remove_CommitTrans(rdoEnvironmentEvents_CommitTransEventHandler h);
        public virtual extern void add_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h);
        public virtual extern void remove_BeginTrans(rdoEnvironmentEvents_BeginTransEventHandler h);
    }

    public partial class rdoResultsetClass
    {
        /// <summary>
        /// The event methods of rdoResultsetEvents_Event, which the runtime joins to the event provider.
        /// </summary>
        public virtual extern void add_WillUpdateRows(rdoResultsetEvents_WillUpdateRowsEventHandler h);
        /// <summary>
        /// Eight pairs in the order of rdoResultsetEvents_Event, each remove_ taking the same
        /// delegate type as its add_.
        /// </summary>
        public virtual extern void remove_WillUpdateRows(rdoResultsetEvents_WillUpdateRowsEventHandler h);
        public virtual extern void add_WillDissociate(rdoResultsetEvents_WillDissociateEventHandler h);
        public virtual extern void remove_WillDissociate(rdoResultsetEvents_WillDissociateEventHandler h);
        public virtual extern void add_WillAssociate(rdoResultsetEvents_WillAssociateEventHandler h);
        public virtual extern void remove_WillAssociate(rdoResultsetEvents_WillAssociateEventHandler h);
        public virtual extern void add_RowCurrencyChange(rdoResultsetEvents_RowCurrencyChangeEventHandler h);
        public virtual extern void remove_RowCurrencyChange(rdoResultsetEvents_RowCurrencyChangeEventHandler h);
        public virtual extern void add_RowStatusChanged(rdoResultsetEvents_RowStatusChangedEventHandler h);
        public virtual extern void remove_RowStatusChanged(rdoResultsetEvents_RowStatusChangedEventHandler h);
        public virtual extern void add_Dissociate(rdoResultsetEvents_DissociateEventHandler h);
        public virtual extern void remove_Dissociate(rdoResultsetEvents_DissociateEventHandler h);
        public virtual extern void add_ResultsChanged(rdoResultsetEvents_ResultsChangedEventHandler h);
        public virtual extern void remove_ResultsChanged(rdoResultsetEvents_ResultsChangedEventHandler h);
        public virtual extern void add_Associate(rdoResultsetEvents_AssociateEventHandler h);
        public virtual extern void remove_Associate(rdoResultsetEvents_AssociateEventHandler h);
    }
}
