/*
 * Declares a COM collection of resultsets as an interface that the runtime calls straight through
 * to the COM object. Items can be reached three ways: by a VARIANT key through the default indexer
 * or get_ItemA, with foreach through GetEnumerator, or by a position walk with the Fox_ methods,
 * which pass an int position in and out. Add accepts any IDispatch object, while Remove and
 * RemoveA take the same kind of VARIANT key as the indexer. Count reports what the COM side holds,
 * since no contents are kept in managed code.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace RDO
{
	/// <summary>
	/// Type flag 4288 is 4096 plus 128 plus 64: dispatchable, non-extensible and dual, so both
	/// vtable and IDispatch calls are allowed.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("2E746496-6ED1-11CE-9223-08002B369A33")]
	[System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4288))]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface rdoResultsets : System.Collections.IEnumerable
	{
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		int Count
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(1)]
			get;
		}

		/// <summary>
		/// Both accessors carry flag 65, hidden and restricted. The setter's value only flows in.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		bool Editable
		{
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(2)]
			[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
			get;
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(2)]
			[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
			[param: System.Runtime.InteropServices.In()]
			set;
		}

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Remove(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object ItemToRemove);

		/// <summary>
		/// prdoResultset is marshaled as IDispatch, so the interop layer accepts any object that
		/// exposes IDispatch, not only an rdoResultset.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Add(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] 
			[System.Runtime.InteropServices.In()] 
			object prdoResultset);

		/// <summary>
		/// Flag 64 alone makes Refresh hidden but, unlike the 65-flag members, not restricted.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
		void Refresh();

		/// <summary>
		/// DispId 0 makes this the default value member, so late-bound callers that index the
		/// collection without naming a member reach it. Index is a VARIANT, so the caller chooses
		/// the key's type.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(0)]
		rdoResultset this[
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object Index] {
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[System.Runtime.InteropServices.DispIdAttribute(0)]
			[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
			get;
		}

		/// <summary>
		/// DispId -4 is the standard new-enum id. The custom marshaler wraps the COM enumerator
		/// returned there as a managed IEnumerator, which is what lets foreach work. The new
		/// keyword redeclares the inherited method so these attributes apply.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(-4)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(64))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, 
			MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(9)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Clear();

		/// <summary>
		/// RemoveA takes the same VARIANT key as Remove but is a separate entry, DispId 25 against
		/// 5, and is hidden and restricted.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(25)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void RemoveA(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object ItemToRemove);

		/// <summary>
		/// get_ItemA matches the indexer's key and result types under its own DispId 20. It is
		/// called by method name from C#.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispIdAttribute(20)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		rdoResultset get_ItemA(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object Index);

		/// <summary>
		/// pPos is out-only, so whatever the caller holds is not sent in and the position is
		/// written back.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(30)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Fox_GetHeadPos(
			out int pPos);

		/// <summary>
		/// pPos is both read and written. Pass in the value from Fox_GetHeadPos or from the
		/// previous call, and the method overwrites it while lplpItem receives the item.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(31)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Fox_GetNext(
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.Out()] 
			ref int pPos, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
			out rdoResultset lplpItem);

		/// <summary>
		/// Fox_GetPrev has the same in-out position contract as Fox_GetNext and reuses the same
		/// pPos variable.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(32)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Fox_GetPrev(
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.Out()] 
			ref int pPos, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
			out rdoResultset lplpItem);

		/// <summary>
		/// Unlike the indexer, Fox_GetItem takes a plain int Index, so only numeric positions can
		/// be passed. The item comes back through lplpItem.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(33)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		void Fox_GetItem(
			[System.Runtime.InteropServices.In()] 
			int Index, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
			out rdoResultset lplpItem);
	}
}
