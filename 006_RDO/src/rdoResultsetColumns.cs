/*
 * Declares the managed view of COM types for a result set, its columns collection and single
 * columns, so that .NET code can drive them through runtime-generated wrappers. Each member has no
 * body and is marked InternalCall with the Runtime code type, so a call goes through the interop
 * layer to the COM object rather than to managed code. The dual interfaces are called through
 * their vtables, while the dispatch-only event interface is matched by DispId. The column class
 * names that event interface as its source, and the two delegates mirror its methods for managed
 * handlers.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace RDO
{
    /// <summary>
    /// Result-set operations exposed as a dual interface. For a ComImport interface the runtime
    /// builds the vtable in declaration order, so members must not be reordered, inserted or
    /// removed. Otherwise early-bound calls would land on the wrong COM slot, even though the
    /// DispId values would still match for late-bound callers.
    /// </summary>
    [ComImport]
    [Guid("5E71F04F-551F-11CF-8152-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface _rdoResultset
    {
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddNew();
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Close();
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Delete();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(20)]
        void Edit();
        [DispId(21)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MoveFirst();
        /// <summary>
        /// Options is Optional and marshaled as a VARIANT, so callers may leave it out; the other
        /// Optional object parameters in these interfaces follow the same pattern.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MoveLast([In, Optional, MarshalAs(UnmanagedType.Struct)] object Options);
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MoveNext();
        /// <summary>
        /// MovePrevious carries DispId 28 although it sits before Update's 25. The DispId only
        /// drives late binding, while the member's place in the list sets its vtable slot.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MovePrevious();
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Update();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(26)]
        void Requery([In, Optional, MarshalAs(UnmanagedType.Struct)] object Options);
        [DispId(27)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Move([In] int Rows, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Start);
        [DispId(24)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool MoreResults();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(29)]
        void Cancel();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(30)]
        void CancelUpdate();
        /// <summary>
        /// GetRows takes NumRows as a VARIANT rather than an int and hands all its rows back inside
        /// a single VARIANT. The caller must therefore cast the returned object to whatever the COM
        /// side places in it.
        /// </summary>
        [DispId(35)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object GetRows([In, MarshalAs(UnmanagedType.Struct)] object NumRows);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(44)]
        void BatchUpdate([In, Optional, MarshalAs(UnmanagedType.Struct)] object SingleRow, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Force);
        [DispId(45)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void CancelBatch([In, Optional, MarshalAs(UnmanagedType.Struct)] object SingleRow);
        /// <summary>
        /// The result comes back as a BSTR marshaled to a managed string. The delimiter and
        /// null-text arguments are optional VARIANTs, while NumRows is a plain int.
        /// </summary>
        [DispId(46)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClipString([In] int NumRows, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ColumnDelimiter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RowDelimiter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NullExpr);
        /// <summary>
        /// TypeLibFunc 65 combines the restricted (1) and hidden (64) flags, keeping this member
        /// and the others marked the same way out of type-library browsers and macro languages. The
        /// answer comes back through the pRetval reference instead of a return value.
        /// </summary>
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(100)]
        void IsKnownLastRow([In] ref bool pRetval);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        [DispId(101)]
        void IsKnownFirstRow([In] ref bool pRetval);
        /// <summary>
        /// Advise hands the sink object over as IUnknown and yields a cookie in pnCookie. Unadvise
        /// takes that cookie to end the same subscription, so it has to be kept until then.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(102)]
        [TypeLibFunc(65)]
        void Advise([In, MarshalAs(UnmanagedType.IUnknown)] object pSink, out int pnCookie);
        [TypeLibFunc(65)]
        [DispId(103)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Unadvise([In] int nCookie);
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(104)]
        void FreezeNotifications([In] bool Frozen);
        /// <summary>
        /// Each of the five object arguments is marshaled as IUnknown, so whatever object is passed
        /// reaches the COM side as an interface pointer, not as a VARIANT or an array.
        /// </summary>
        [DispId(105)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void FindByValues([In] int bmk, [In, MarshalAs(UnmanagedType.IUnknown)] object pBmk, [In] int lFF, [In] int lV, [In, MarshalAs(UnmanagedType.IUnknown)] object rgColumns, [In, MarshalAs(UnmanagedType.IUnknown)] object rgValues, [In, MarshalAs(UnmanagedType.IUnknown)] object plSeekFlags, [In, MarshalAs(UnmanagedType.IUnknown)] object pvFetchParams);
        [DispId(107)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void RDCClose();
        [DispId(85)]
        [TypeLibFunc(65)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        object GetRowsA([In, MarshalAs(UnmanagedType.Struct)] object NumRows);
        /// <summary>
        /// A property that takes a parameter cannot be declared under its own name in C#, so its
        /// accessors appear as SpecialName get_ and set_ methods sharing DispId 90. Both Index and
        /// the value travel as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [TypeLibFunc(65)]
        [DispId(90)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_CollectA([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// This is the put half of the get_CollectA pair. pRetval is the value being assigned and
        /// comes after Index, as in the COM property-put layout.
        /// </summary>
        [DispId(90)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        void set_CollectA([In, MarshalAs(UnmanagedType.Struct)] object Index, [In, MarshalAs(UnmanagedType.Struct)] object pRetval);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(47)]
        void Resync();
        [TypeLibFunc(65)]
        [DispId(1610743899)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FoxCreateErrorInfo([In] int scode, [In] int IdDecription, [In] int IdHelp);
        [TypeLibFunc(65)]
        [DispId(1610743900)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FoxCreateSQLErro([In] int retcode, [In] bool bCreateInfo, [In] int hDbc, [In] int hResults);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        [DispId(1610743902)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClipStrCurrentRow([In, Optional, MarshalAs(UnmanagedType.Struct)] object ColumnDelimiter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RowDelimiter, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NullExpr);
    }
    /// <summary>
    /// Delegate shaped like rdoColumnEvents.DataChanged, for managed handlers of that event.
    /// ComVisible(false) keeps it out of anything exported to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void rdoColumnEvents_DataChangedEventHandler();
    /// <summary>
    /// Outgoing interface through which a column reports changes. It is IDispatch-only, so the
    /// event source calls its members by DispId and their order here does not affect calls.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [Guid("8B39DFC0-3647-11CF-814A-00AA00A40C25")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface rdoColumnEvents
    {
        /// <summary>
        /// PreserveSig keeps the signature exactly as declared, with no HRESULT-to-exception
        /// rewriting.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        void DataChanged();

        /// <summary>
        /// newvalue and Cancel are both passed by reference, so anything a handler writes to them
        /// goes back to the code that raised the event.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(2)]
        void WillChangeData([MarshalAs(UnmanagedType.Struct)] ref object newvalue, ref bool Cancel);
    }
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FLicensed)]
    [Guid("5EBB68F3-3BF1-11CF-814C-00AA00A40C25")]
    [DefaultMember("Value")]
    [ComSourceInterfaces("RDO.rdoColumnEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    public partial class rdoColumnClass : _rdoColumn, rdoColumn, rdoColumnEvents_Event
    {
        /// <summary>
        /// The column coclass, whose Guid serves as its class id and which the type library flags
        /// as licensed. With ClassInterfaceType.None no class interface is generated, so its
        /// members are reached through the interfaces it implements. DefaultMember names Value as
        /// the member used when the object itself is read or assigned late-bound. Each extern
        /// virtual method forwards to the COM object through the runtime wrapper.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(12)]
        public virtual extern void AppendChunk([In, MarshalAs(UnmanagedType.Struct)] object Chunk);
        /// <summary>
        /// GetChunk takes a size in Size and returns its data as a VARIANT object, and AppendChunk
        /// receives its data as a VARIANT in the same way.
        /// </summary>
        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern object GetChunk([In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(14)]
        public virtual extern int ColumnSize();
        [DispId(42)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AppendChunkA([In, MarshalAs(UnmanagedType.Struct)] object Chunk);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        [DispId(43)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetChunkA([In] int Size);
    }
    /// <summary>
    /// Managed handler type for WillChangeData, matching that interface method parameter for
    /// parameter, MarshalAs included.
    /// </summary>
    [ComVisible(false)]
    public delegate void rdoColumnEvents_WillChangeDataEventHandler([MarshalAs(UnmanagedType.Struct)] ref object newvalue, ref bool Cancel);
    /// <summary>
    /// Columns collection as a dual interface, so, as with the result-set interface, declaration
    /// order sets the vtable slots. Extending IEnumerable lets foreach walk it.
    /// </summary>
    [Guid("2E746492-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    [ComImport]
    public interface rdoColumns : IEnumerable
    {
        [DispId(1)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(1)]
            get;
        }

        /// <summary>
        /// Both accessors of Editable are hidden and restricted, and the setter's [param: In] marks
        /// the incoming value as input only.
        /// </summary>
        [DispId(2)]
        bool Editable
        {
            [DispId(2)]
            [TypeLibFunc(65)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
            [TypeLibFunc(65)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [DispId(2)]
            [param: In]
            set;
        }

        [DispId(5)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(6)]
        void Add([In, MarshalAs(UnmanagedType.IDispatch)] object prdoColumn);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(7)]
        void Refresh();
        /// <summary>
        /// DispId 0 makes this indexer the default member, so late-bound callers reach it without
        /// naming it. Index is a VARIANT, so which key forms are accepted depends on the COM side.
        /// Each result is returned as an rdoColumn interface pointer.
        /// </summary>
        [DispId(0)]
        rdoColumn this[[In, MarshalAs(UnmanagedType.Struct)] object Index]
        {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(0)]
            get;
        }
        /// <summary>
        /// DispId -4 is the standard enumerator id. The custom marshaler wraps the COM enumerator
        /// that the object returns in a managed IEnumerator, so foreach can walk the columns. The
        /// new modifier hides IEnumerable.GetEnumerator behind this COM-backed version, and
        /// TypeLibFunc 64 marks it hidden only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-4)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        [DispId(9)]
        void Clear();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(25)]
        [TypeLibFunc(65)]
        void RemoveA([In, MarshalAs(UnmanagedType.Struct)] object ItemToRemove);
        /// <summary>
        /// Uses the same SpecialName accessor pattern as get_CollectA: a read that takes a
        /// parameter, with DispId 20, separate from the default indexer's DispId 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(20)]
        [TypeLibFunc(65)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoColumn get_ItemA([In, MarshalAs(UnmanagedType.Struct)] object Index);
        /// <summary>
        /// Fox_GetHeadPos yields an int position in pPos. Fox_GetNext and Fox_GetPrev take that
        /// position by reference, hand back a column in lplpItem and write an updated position into
        /// pPos. A walk therefore starts from the head position and feeds each returned pPos into
        /// the next call.
        /// </summary>
        [DispId(30)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(31)]
        void Fox_GetNext([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoColumn lplpItem);
        [DispId(32)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void Fox_GetPrev([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoColumn lplpItem);
        /// <summary>
        /// Unlike the indexer, Fox_GetItem takes a plain int Index rather than a VARIANT and
        /// returns its column through an out parameter instead of a return value.
        /// </summary>
        [TypeLibFunc(65)]
        [DispId(33)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoColumn lplpItem);
    }
}
