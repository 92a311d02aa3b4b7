/*
 * Declares managed views of COM interfaces so .NET code can drive an existing COM component: a
 * parameter object, collections of parameters and queries, and a prepared statement that runs
 * statements or opens resultsets. No member has a managed body. Each is an InternalCall stub that
 * the runtime routes to the COM object through its vtable, and DispIds serve late-bound callers.
 * Values cross the boundary as VARIANTs and BSTRs. The collections expose a DispId -4 enumerator
 * so foreach works over them. Because these are dual interfaces, the order of members in each
 * declaration must match the COM vtable order.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace RDO
{
    /// <summary>
    /// Binds by GUID to an existing COM interface rather than defining a new one. FDual lets it be
    /// called both through the vtable and through IDispatch, and FNonExtensible says the object
    /// adds no members at run time. Members must keep their declared order, since early-bound calls
    /// use each member's position in the vtable and moving or inserting one would call the wrong
    /// slot.
    /// </summary>
    [ComImport]
    [GuidAttribute("5E71F052-551F-11CF-8152-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [DefaultMember("Value")]
    public interface rdoParameter
    {
        /// <summary>
        /// Get and set are separate vtable entries sharing DispId 1, and the string is marshaled as
        /// a BSTR in both directions.
        /// </summary>
        [DispId(1)]
        string Name { [MethodImpl(MethodImplOptions.InternalCall)][DispId(1)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)][DispId(1)][param: MarshalAs(UnmanagedType.BStr), In] set; }
        [DispId(2)]
        DataTypeConstants Type { [MethodImpl(MethodImplOptions.InternalCall)][DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [DispId(2)] set; }
        /// <summary>
        /// DispId 0 makes Value the dispatch default member, matching DefaultMember above, so
        /// late-bound code that uses the parameter object itself as a value reaches this property.
        /// UnmanagedType.Struct carries the object as a VARIANT, so the runtime type of the
        /// assigned value decides the VARIANT type sent.
        /// </summary>
        [DispId(0)]
        object Value { [MethodImpl(MethodImplOptions.InternalCall)][DispId(0)][return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: MarshalAs(UnmanagedType.Struct), In] [DispId(0)] set; }
        [DispId(3)]
        DirectionConstants Direction { [MethodImpl(MethodImplOptions.InternalCall)][DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [DispId(3)] set; }
        /// <summary>
        /// Passes one VARIANT per call to the COM object. The managed side keeps no buffer, so any
        /// accumulation across calls happens inside the COM object.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AppendChunk([MarshalAs(UnmanagedType.Struct), In] object Chunk);
        /// <summary>
        /// Hidden and Restricted flags keep NameA and ValueA out of type browsers and macro
        /// languages. They use their own DispIds (21 and 20), separate from Name and Value, and
        /// still occupy vtable slots, so removing them would shift the slot of Size.
        /// </summary>
        [DispId(21)]
        string NameA { [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(21)][return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(21)][param: MarshalAs(UnmanagedType.BStr), In] set; }
        [DispId(20)]
        object ValueA { [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(20)][return: MarshalAs(UnmanagedType.Struct)] get; [MethodImpl(MethodImplOptions.InternalCall)][DispId(20)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][param: MarshalAs(UnmanagedType.Struct), In] set; }
        [DispId(5)]
        int Size { [MethodImpl(MethodImplOptions.InternalCall)][DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [DispId(5)] set; }
    }

    /// <summary>
    /// Collection of rdoParameter objects. Inheriting IEnumerable lets foreach be used, with the
    /// enumerator supplied by the DispId -4 member below.
    /// </summary>
    [ComImport]
    [GuidAttribute("2E746495-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface rdoParameters : System.Collections.IEnumerable
    {
        /// <summary>
        /// Only a getter is declared, matching a read-only COM property. Adding a setter would
        /// insert a slot and shift every later member.
        /// </summary>
        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)][DispId(1)] get; }
        [DispId(2)]
        bool Editable { [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(2)] set; }
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        /// <summary>
        /// The parameter is marshaled as an IDispatch pointer, so the object passed has to be one
        /// that can be exposed through IDispatch.
        /// </summary>
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([MarshalAs(UnmanagedType.IDispatch), In] object prdoParameter);
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// The indexer with DispId 0 is the collection's default member. Index goes over as a
        /// VARIANT, so the caller's value type, for example an int versus a string, reaches the COM
        /// side as given, and the COM object decides how to resolve it. The result comes back as an
        /// interface pointer wrapped for managed use.
        /// </summary>
        [DispId(0)]
        rdoParameter this[[MarshalAs(UnmanagedType.Struct), In] object Index] { [MethodImpl(MethodImplOptions.InternalCall)][DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// DispId -4 is the standard dispatch ID for a collection's enumerator. The COM method
        /// returns an IEnumVARIANT, which the named custom marshaler wraps as an IEnumerator. The
        /// new modifier hides IEnumerable.GetEnumerator so that foreach on this interface uses this
        /// slot.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveA([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        /// <summary>
        /// SpecialName marks this as a property-style accessor even though it is declared as a
        /// method taking an argument. C# allows only one indexer per signature, so this second
        /// indexed getter is written as a method while keeping its vtable position and DispId 20.
        /// </summary>
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoParameter get_ItemA([MarshalAs(UnmanagedType.Struct), In] object Index);
        /// <summary>
        /// Together with Fox_GetNext and Fox_GetPrev, this forms a position-based walk: the out
        /// value is a starting position that the caller then passes back by ref.
        /// </summary>
        [DispId(30)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetHeadPos(out int pPos);
        /// <summary>
        /// pPos is both In and Out, so the same int variable carries the position from one call to
        /// the next, while the item comes back through lplpItem. The position values are defined
        /// only by the COM object, and the managed code does no arithmetic on them.
        /// </summary>
        [DispId(31)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetNext([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
        [DispId(32)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetPrev([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
        /// <summary>
        /// Index here is a plain int passed by value, unlike the VARIANT index of the default
        /// indexer, so only numeric positions can be passed.
        /// </summary>
        [DispId(33)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoParameter lplpItem);
    }

    /// <summary>
    /// Prepared statement with methods to close, run or cancel the statement and to open a
    /// resultset from it. The declared order from Close to DaoOpenResultset fixes their vtable
    /// slots, even though their DispIds are not contiguous.
    /// </summary>
    [ComImport]
    [GuidAttribute("5E71F050-551F-11CF-8152-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [DefaultMember("rdoParameters")]
    public interface rdoPreparedStatement
    {
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Close();
        /// <summary>
        /// Options is marked Optional. When a C# caller omits it, the compiler passes Type.Missing,
        /// which the runtime marshals as a VARIANT meaning parameter-not-found, so the COM side
        /// applies its own default.
        /// </summary>
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Execute([In][Optional][MarshalAs(UnmanagedType.Struct)] object Options);
        /// <summary>
        /// Each of the three arguments is an optional VARIANT that can be omitted in the same way
        /// as the Options argument of Execute. The returned interface is wrapped as rdoResultset.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoResultset OpenResultset([In][Optional][MarshalAs(UnmanagedType.Struct)] object Type, [In][Optional][MarshalAs(UnmanagedType.Struct)] object LockType, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Options);
        [DispId(23)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cancel();
        /// <summary>
        /// Has the same signature as OpenResultset but its own DispId and vtable slot. Hidden and
        /// Restricted keep it out of type browsers and macro languages.
        /// </summary>
        [DispId(52)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoResultset DaoOpenResultset([In][Optional][MarshalAs(UnmanagedType.Struct)] object Type, [In][Optional][MarshalAs(UnmanagedType.Struct)] object LockType, [In][Optional][MarshalAs(UnmanagedType.Struct)] object Options);
    }

    /// <summary>
    /// FHidden at the type level hides the whole interface from type browsers. Its indexer and
    /// get_ItemA return rdoQuery and Add takes an IDispatch, so items travel as query objects.
    /// </summary>
    [ComImport]
    [GuidAttribute("5D545B93-97CA-11CF-8171-00AA00A40C25")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    public interface rdoPreparedStatements : System.Collections.IEnumerable
    {
        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden)][DispId(1)] get; }
        [DispId(2)]
        bool Editable { [MethodImpl(MethodImplOptions.InternalCall)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(2)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)][DispId(2)] set; }
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([MarshalAs(UnmanagedType.IDispatch), In] object prdoQuery);
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// A hidden getter on the default member: callers index with a VARIANT, as in
        /// rdoParameters, and receive an rdoQuery wrapper.
        /// </summary>
        [DispId(0)]
        rdoQuery this[[MarshalAs(UnmanagedType.Struct), In] object Index] { [MethodImpl(MethodImplOptions.InternalCall)][DispId(0)][TypeLibFunc(TypeLibFuncFlags.FHidden)][return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Uses the same enumeration pattern as rdoParameters, where DispId -4 and the custom
        /// marshaler turn the COM enumerator into an IEnumerator for foreach.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveA([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoQuery get_ItemA([MarshalAs(UnmanagedType.Struct), In] object Index);
    }

    /// <summary>
    /// Collection of rdoQuery objects with the same member layout and DispIds as rdoParameters,
    /// including the position-based Fox_ walk. Only the element type differs.
    /// </summary>
    [ComImport]
    [GuidAttribute("2E746498-6ED1-11CE-9223-08002B369A33")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface rdoQueries : System.Collections.IEnumerable
    {
        [DispId(1)]
        int Count { [MethodImpl(MethodImplOptions.InternalCall)][DispId(1)] get; }
        [DispId(2)]
        bool Editable { [MethodImpl(MethodImplOptions.InternalCall)][DispId(2)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)] get; [MethodImpl(MethodImplOptions.InternalCall)][param: In] [DispId(2)][TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)] set; }
        [DispId(5)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Add([MarshalAs(UnmanagedType.IDispatch), In] object prdoQuery);
        [DispId(7)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// A visible default member, unlike the hidden one in rdoPreparedStatements: a VARIANT
        /// index returns an rdoQuery.
        /// </summary>
        [DispId(0)]
        rdoQuery this[[MarshalAs(UnmanagedType.Struct), In] object Index] { [MethodImpl(MethodImplOptions.InternalCall)][DispId(0)][return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        [DispId(9)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clear();
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [DispId(25)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveA([MarshalAs(UnmanagedType.Struct), In] object ItemToRemove);
        [DispId(20)]
        [SpecialName]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        rdoQuery get_ItemA([MarshalAs(UnmanagedType.Struct), In] object Index);
        /// <summary>
        /// Yields the starting position for Fox_GetNext and Fox_GetPrev. The same variable is then
        /// passed by ref to those calls to move through the collection.
        /// </summary>
        [DispId(30)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetHeadPos(out int pPos);
        [DispId(31)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetNext([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
        /// <summary>
        /// Counterpart of Fox_GetNext with the same in/out position contract, returning the item
        /// through lplpItem.
        /// </summary>
        [DispId(32)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetPrev([In, Out] ref int pPos, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
        [DispId(33)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Fox_GetItem([In] int Index, [MarshalAs(UnmanagedType.Interface)] out rdoQuery lplpItem);
    }
}
