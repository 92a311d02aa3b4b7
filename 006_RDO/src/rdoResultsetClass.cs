/*
 * Wraps a COM-created resultset as a managed class whose methods are all extern with InternalCall,
 * so the runtime forwards each one to the COM object by dispatch id and turns a failing HRESULT
 * into an exception. There are navigation calls, row-changing calls (single-row and batch) and
 * extraction calls that return row data as a VARIANT or a delimited string. The class also
 * implements rdoResultsetEvents_Event, and ComSourceInterfaces names rdoResultsetEvents as its
 * outgoing interface; the string is a null-separated list ending in a double null. Handlers
 * attached to those events therefore run when the COM object fires the matching dispatch ids.
 * Members carrying function flag 65 (64 hidden plus 1 restricted) stay callable from C# but are
 * kept out of type-library browsing.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4))]
	[System.Runtime.InteropServices.GuidAttribute("5EBB68F4-3BF1-11CF-814C-00AA00A40C25")]
	[System.Runtime.InteropServices.ClassInterfaceAttribute((short)0)]
	[System.Runtime.InteropServices.ComSourceInterfacesAttribute("RDO.rdoResultsetEvents\0\0")]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public partial class rdoResultsetClass : _rdoResultset, rdoResultset, rdoResultsetEvents_Event
	{
		// 
		// The interface methods.
		// 

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(17)]
		public virtual extern void AddNew();


		/// <summary>
		/// Close returns nothing, so failure shows up only as a thrown COMException or a mapped
		/// exception type.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(18)]
		public virtual extern void Close();


		/// <summary>
		/// Delete, like AddNew, Edit and Update, takes no arguments, so which row it affects is
		/// decided entirely by state held on the COM side.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(19)]
		public virtual extern void Delete();


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(20)]
		public virtual extern void Edit();


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(21)]
		public virtual extern void MoveFirst();


		/// <summary>
		/// Options is an optional VARIANT. To leave it out from C#, pass Type.Missing, because null
		/// arrives as an empty VARIANT rather than as an omitted argument.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(22)]
		public virtual extern void MoveLast(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Options);


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(23)]
		public virtual extern void MoveNext();


		/// <summary>
		/// MovePrevious uses DispId 28 while MoreResults uses 24, so the dispatch ids do not follow
		/// declaration order. Late-bound calls match only these numbers, so they must not be
		/// renumbered.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(28)]
		public virtual extern void MovePrevious();


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(25)]
		public virtual extern void Update();


		/// <summary>
		/// Requery takes the same single optional Options VARIANT as MoveLast, with the same rule
		/// for leaving it out.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(26)]
		public virtual extern void Requery(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Options);


		/// <summary>
		/// Rows is a by-value 32-bit int, so the offset is limited to the int range. Start is an
		/// optional VARIANT and is left out with Type.Missing.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(27)]
		public virtual extern void Move(
			[System.Runtime.InteropServices.In()] 
			int Rows, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Start);


		/// <summary>
		/// The result crosses from COM as a VARIANT_BOOL and is converted to a managed bool.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(24)]
		public virtual extern bool MoreResults();


		/// <summary>
		/// This Cancel is DispId 29 while rdoQueryClass.Cancel is 23. Each object keeps its own
		/// dispatch table, so an id only has meaning for its own type.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(29)]
		public virtual extern void Cancel();


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(30)]
		public virtual extern void CancelUpdate();


		/// <summary>
		/// NumRows has no Optional attribute, unlike most VARIANT parameters here, so every caller
		/// must supply it. The VARIANT result surfaces as a plain object whose runtime type depends
		/// on what the COM side fills in, so callers must inspect or cast it.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(35)]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
		public virtual extern object GetRows(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object NumRows);


		/// <summary>
		/// Both SingleRow and Force are optional VARIANTs. A caller may supply either, both or
		/// neither, passing Type.Missing for any that are left out.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(44)]
		public virtual extern void BatchUpdate(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object SingleRow, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Force);


		/// <summary>
		/// SingleRow matches the first BatchUpdate argument and is likewise optional.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(45)]
		public virtual extern void CancelBatch(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object SingleRow);

		/// <summary>
		/// NumRows is a required int, while the two delimiters and the null text are optional
		/// VARIANTs. The BSTR result is copied into a managed string, and the marshaler frees the
		/// native string.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(46)]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string GetClipString(
			[System.Runtime.InteropServices.In()] 
			int NumRows, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object ColumnDelimiter, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object RowDelimiter, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object NullExpr);


		/// <summary>
		/// Flag 65 hides and restricts this method. Its result parameter is a ref bool rather than
		/// a return value.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(100)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void IsKnownLastRow(
			[System.Runtime.InteropServices.In()] 
			ref bool pRetval);


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(101)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void IsKnownFirstRow(
			[System.Runtime.InteropServices.In()] 
			ref bool pRetval);


		/// <summary>
		/// pSink crosses as a bare IUnknown pointer, so a managed sink is exposed through a
		/// COM-callable wrapper. pnCookie is out-only, and it is the value that Unadvise later
		/// takes back.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(102)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void Advise(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object pSink, 
			out int pnCookie);


		/// <summary>
		/// nCookie is the int written by Advise. The pair follows the usual COM advise and unadvise
		/// pattern.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(103)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void Unadvise(
			[System.Runtime.InteropServices.In()] 
			int nCookie);


		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(104)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void FreezeNotifications(
			[System.Runtime.InteropServices.In()] 
			bool Frozen);


		/// <summary>
		/// bmk, lFF and lV are by-value ints. The other five arguments are each passed as a bare
		/// IUnknown pointer, so a managed object gets a COM-callable wrapper and null becomes a
		/// null pointer.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(105)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void FindByValues(
			[System.Runtime.InteropServices.In()] 
			int bmk, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object pBmk, 
			[System.Runtime.InteropServices.In()] 
			int lFF, 
			[System.Runtime.InteropServices.In()] 
			int lV, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object rgColumns, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object rgValues, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object plSeekFlags, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)] 
			[System.Runtime.InteropServices.In()] 
			object pvFetchParams);


		/// <summary>
		/// RDCClose is a separate entry from Close (DispId 18), with its own id 107, and is hidden
		/// and restricted.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(107)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void RDCClose();

		/// <summary>
		/// GetRowsA has the same shape as GetRows, including the required NumRows VARIANT, but is
		/// reached through DispId 85 and is hidden.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(85)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
		public virtual extern object GetRowsA(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object NumRows);

		/// <summary>
		/// SpecialName, together with the DispId 90 shared with set_CollectA, makes late-bound
		/// callers see the pair as one indexed property with get and put. From C# both must be
		/// called by method name.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispIdAttribute(90)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
		public virtual extern object get_CollectA(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object Index);

		/// <summary>
		/// Arguments go in the order Index, then the new value. The value parameter is named
		/// pRetval even though it only flows in.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		[System.Runtime.InteropServices.DispIdAttribute(90)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void set_CollectA(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object Index, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			object pRetval);


		/// <summary>
		/// Resync takes no arguments, unlike Requery, which accepts an Options VARIANT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(47)]
		public virtual extern void Resync();


		/// <summary>
		/// All three codes are by-value 32-bit ints, so nothing is written back to the caller.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(1610743899)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void FoxCreateErrorInfo(
			[System.Runtime.InteropServices.In()] 
			int scode, 
			[System.Runtime.InteropServices.In()] 
			int IdDecription, 
			[System.Runtime.InteropServices.In()] 
			int IdHelp);


		/// <summary>
		/// retcode, hDbc and hResults are by-value 32-bit ints. bCreateInfo crosses as a
		/// VARIANT_BOOL.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(1610743900)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		public virtual extern void FoxCreateSQLErro(
			[System.Runtime.InteropServices.In()] 
			int retcode, 
			[System.Runtime.InteropServices.In()] 
			bool bCreateInfo, 
			[System.Runtime.InteropServices.In()] 
			int hDbc, 
			[System.Runtime.InteropServices.In()] 
			int hResults);

		/// <summary>
		/// GetClipStrCurrentRow takes the same three optional VARIANTs as GetClipString but no row
		/// count. It returns a BSTR that is copied into a managed string.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(1610743902)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
		public virtual extern string GetClipStrCurrentRow(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object ColumnDelimiter, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object RowDelimiter, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.In()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object NullExpr);
	}
}
