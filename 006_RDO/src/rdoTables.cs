/*
 * Declares two COM-imported interfaces through which managed code reaches a table object and a
 * collection of table objects. Neither has a managed body, so the runtime forwards every call to
 * the underlying COM object. A table exposes its columns, name, type, row count and updatability,
 * and can open a result set. The collection counts, indexes, enumerates, adds, removes and
 * refreshes entries, and its indexer and lookup methods hand back rdoTable instances. Member order
 * and DispIds must keep matching the COM type library, because calls are bound by vtable slot and
 * dispatch identifier.
 */
namespace RDO
{
    using System;
    using System.Runtime.InteropServices;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Collections;

    /// <summary>
    /// Casting a COM object to this interface queries it for this Guid, so a wrong value makes the
    /// cast throw InvalidCastException.
    /// </summary>
    [System.Runtime.InteropServices.Guid("B541C03D-63BC-11CE-920C-08002B369A33")]
    [System.Runtime.InteropServices.TypeLibType(((System.Int16)(4288)))]
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMember("rdoColumns")]
    public interface rdoTable
    {
        /// <summary>
        /// DispId 0 together with DefaultMember makes rdoColumns the default member, so late-bound
        /// callers that use a table as a value reach its columns collection.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000000)]
        RDO.rdoColumns rdoColumns { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(0x00000000)]
        get; }

        /// <summary>
        /// The BStr return is converted by the marshaler into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000002)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(0x00000002)]
        get; }

        [System.Runtime.InteropServices.DispId(0x00000003)]
        bool Updatable { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [System.Runtime.InteropServices.DispId(0x00000003)]
        get; }

        [System.Runtime.InteropServices.DispId(0x00000004)]
        int RowCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [System.Runtime.InteropServices.DispId(0x00000004)]
        get; }

        [System.Runtime.InteropServices.DispId(0x00000005)]
        string Type { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(0x00000005)]
        get; }

        /// <summary>
        /// All three arguments are optional and travel as VARIANTs, because UnmanagedType.Struct on
        /// object means VARIANT; to leave one unset, a caller can pass Type.Missing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000006)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
        RDO.rdoResultset OpenResultset([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object Type, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object LockType, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object Options);

        /// <summary>
        /// TypeLibFunc 65 here and 0x41 on the collection's members are the same flag value; NameA
        /// keeps its own DispId and its slot after OpenResultset.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000016)]
        string NameA { [TypeLibFunc(((System.Int16)(65)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(0x00000016)]
        get; }

        [System.Runtime.InteropServices.DispId(0x00000019)]
        string TypeA { [TypeLibFunc(((System.Int16)(65)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispId(0x00000019)]
        get; }
    }

    /// <summary>
    /// This interface inherits IEnumerable so foreach works over it, while GetEnumerator is
    /// declared again below with COM marshalling.
    /// </summary>
    [System.Runtime.InteropServices.Guid("2E746493-6ED1-11CE-9223-08002B369A33")]
    [System.Runtime.InteropServices.TypeLibType(((System.Int16)(4288)))]
    [System.Runtime.InteropServices.ComImport]
    public interface rdoTables : System.Collections.IEnumerable
    {
        /// <summary>
        /// Count is read-only and is fetched from the COM object on each access.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000001)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [System.Runtime.InteropServices.DispId(0x00000001)]
        get; }

        /// <summary>
        /// Getter and setter share DispId 2, as a dispatch property get/put pair does; the setter
        /// passes the value in only.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000002)]
        bool Editable { [TypeLibFunc(((System.Int16)(65)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [System.Runtime.InteropServices.DispId(0x00000002)]
        get; [TypeLibFunc(((System.Int16)(65)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [System.Runtime.InteropServices.DispId(0x00000002)]
        [param: System.Runtime.InteropServices.In]
        set; }

        /// <summary>
        /// ItemToRemove is sent as a VARIANT, so which kinds of value are accepted is decided by
        /// the COM server, not by this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000005)]
        [TypeLibFunc(((short)(0x00000041)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// prdoTable is marshalled as an IDispatch pointer rather than as rdoTable, so the callee
        /// receives the object's dispatch interface.
        /// </summary>
        [TypeLibFunc(((short)(0x00000041)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [System.Runtime.InteropServices.DispId(0x00000006)]
        void Add([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(UnmanagedType.IDispatch)] object prdoTable);

        [System.Runtime.InteropServices.DispId(0x00000007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();

        /// <summary>
        /// The indexer's DispId 0 makes it the collection's default member; Index goes over as a
        /// VARIANT, and the returned rdoTable leads into a single table's members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000000)]
        RDO.rdoTable this[[System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object Index] { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(0x00000000)]
        get; }

        /// <summary>
        /// DispId -4 marks the standard new-enum member. The custom marshaler wraps the
        /// IEnumVARIANT returned by the COM object as an IEnumerator. Because this declaration uses
        /// new to hide the inherited IEnumerable.GetEnumerator, foreach over this interface goes
        /// through this marshalled call.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(((System.Int16)(64)))]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a", MarshalCookie="")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Clear takes no arguments and has its own dispatch slot, separate from Remove.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(((System.Int16)(65)))]
        void Clear();

        /// <summary>
        /// RemoveA has the same signature as Remove but a different DispId, so the two reach
        /// different dispatch members.
        /// </summary>
        [TypeLibFunc(((System.Int16)(65)))]
        [System.Runtime.InteropServices.DispId(0x00000019)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveA([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object ItemToRemove);

        /// <summary>
        /// SpecialName gives this method the mark of a property accessor, yet it is declared as a
        /// plain method, so C# callers invoke get_ItemA(index) directly.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispId(0x00000014)]
        [TypeLibFunc(((short)(0x00000041)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [System.Runtime.CompilerServices.SpecialName]
        RDO.rdoTable get_ItemA([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// pPos is out only, so its incoming value is ignored and the COM object writes it.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x0000001e)]
        [TypeLibFunc(((short)(0x00000041)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetHeadPos(out int pPos);

        /// <summary>
        /// pPos is marked both In and Out and is passed by ref, so its value is sent and may be
        /// replaced, which lets one variable be passed to repeated calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x0000001f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(((System.Int16)(65)))]
        void Fox_GetNext([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out] ref int pPos, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)] out RDO.rdoTable lplpItem);

        /// <summary>
        /// This method has the same shape as Fox_GetNext, with its own DispId; the table comes back
        /// through lplpItem, not a return value.
        /// </summary>
        [TypeLibFunc(((System.Int16)(65)))]
        [System.Runtime.InteropServices.DispId(0x00000020)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetPrev([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out] ref int pPos, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)] out RDO.rdoTable lplpItem);

        /// <summary>
        /// Unlike the two methods above, Index is In only and is not updated.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x00000021)]
        [TypeLibFunc(((System.Int16)(65)))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Fox_GetItem([System.Runtime.InteropServices.In] int Index, [System.Runtime.InteropServices.MarshalAs(UnmanagedType.Interface)] out RDO.rdoTable lplpItem);
    }
}
