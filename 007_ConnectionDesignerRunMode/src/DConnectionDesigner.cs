/*
 * Declares a managed, late-bound view of a COM connection designer and the delegate shapes for its
 * connection events. Calls through the interface go through IDispatch, so each method is found by
 * its DispId rather than by its position. Arguments are marshaled as BSTR strings, VARIANTs or
 * interface pointers, as their attributes mark. The delegates are the signatures a handler must
 * match to receive connect, disconnect and query notifications, and they carry query and resultset
 * types from the RDO namespace.
 */
namespace ConnectionDesignerRunMode
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Both parameters are passed by reference, so changes a handler makes to the connection string
    /// or the prompt value go back to the caller. ComVisible(false) keeps this delegate type and
    /// the ones below out of what COM sees.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_BeforeConnectEventHandler([MarshalAs(UnmanagedType.BStr)] ref string ConnectString, [MarshalAs(UnmanagedType.Struct)] ref object Prompt);
    
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_ConnectEventHandler(bool ErrorOccurred);
    
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_DisconnectEventHandler();
    
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_QueryCompleteEventHandler([MarshalAs(UnmanagedType.Interface)] RDO.rdoQuery Query, bool ErrorOccurred);
    
    /// <summary>
    /// Cancel is passed by reference here and in the next delegate, so a value a handler sets is
    /// handed back to the event source.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_QueryTimeoutEventHandler([MarshalAs(UnmanagedType.Interface)] RDO.rdoQuery Query, ref bool Cancel);
    
    [ComVisible(false)]
    public delegate void rdoConnectionEvents_WillExecuteEventHandler([MarshalAs(UnmanagedType.Interface)] RDO.rdoQuery Query, ref bool Cancel);
    
    /// <summary>
    /// ComImport with a Guid means no managed implementation exists. Instances come from COM, and a
    /// cast to this interface succeeds only if the object answers to this interface ID.
    /// </summary>
    [ComImport]
    [DefaultMemberAttribute("rdoResultsets")]
    [Guid("FB079AE2-551B-11CF-A0BE-00AA0062BE57")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    public interface DConnectionDesigner
    {
        /// <summary>
        /// DispIds below are written in both decimal and hex, but each is just a number. Each must
        /// equal the number the COM object assigns, or the call reaches another member or fails.
        /// </summary>
        [DispId(11)]
        void Close();

        /// <summary>
        /// Options is an optional VARIANT. When a C# caller omits it, Type.Missing is passed, which
        /// COM receives as an omitted argument.
        /// </summary>
        [DispId(12)]
        void Execute([MarshalAs(UnmanagedType.BStr)] string Source, [MarshalAs(UnmanagedType.Struct), Optional] object Options);

        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoResultset OpenResultSet([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct), Optional] object Type, [MarshalAs(UnmanagedType.Struct), Optional] object LockType, [MarshalAs(UnmanagedType.Struct), Optional] object Option);

        /// <summary>
        /// FHidden only hides this member from object browsers; it can still be called.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoQuery CreatePreparedStatement([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        [DispId(15)]
        void BeginTrans();

        [DispId(0x10)]
        void CommitTrans();

        [DispId(0x11)]
        void RollbackTrans();

        [DispId(0x15)]
        void Cancel();

        [DispId(0x19)]
        void EstablishConnection([MarshalAs(UnmanagedType.Struct), Optional] object Prompt, [MarshalAs(UnmanagedType.Struct), Optional] object ReadOnly, [MarshalAs(UnmanagedType.Struct), Optional] object Options);

        [DispId(30)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoQuery CreateQuery([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        /// <summary>
        /// FRestricted with FHidden marks these members as not accessible to macro languages. Their
        /// signatures parallel Execute, OpenResultSet and CreateQuery under separate DispIds.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0x34)]
        void ExecuteA([MarshalAs(UnmanagedType.BStr)] string Source, [MarshalAs(UnmanagedType.Struct), Optional] object Options);

        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0x35)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoResultset OpenResultsetA([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct), Optional] object Type, [MarshalAs(UnmanagedType.Struct), Optional] object LockType, [MarshalAs(UnmanagedType.Struct), Optional] object Options);

        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0x36)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoQuery CreateQueryA([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct)] object SqlString);

        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(0x37)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RDO.rdoResultset DaoOpenResultsetA([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.Struct), Optional] object Type, [MarshalAs(UnmanagedType.Struct), Optional] object LockType, [MarshalAs(UnmanagedType.Struct), Optional] object Options);
    }
}
