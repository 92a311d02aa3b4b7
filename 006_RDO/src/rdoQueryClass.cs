/*
 * Declares a COM-created query object as a managed class whose every member is extern with
 * InternalCall, so the runtime forwards each call to the underlying COM object by its dispatch id
 * instead of running managed code. Close, Execute and Cancel act on the query itself.
 * OpenResultset and DaoOpenResultset return an rdoResultset interface pointer, which is how a
 * query leads into the resultset type declared in rdoResultsetClass.cs. None of the methods
 * preserve their COM signatures, so a failing HRESULT reaches the caller as an exception rather
 * than a status value.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	/// <summary>
	/// Type flag 6 is 2 plus 4, the creatable and licensed bits. Class interface type 0 means no
	/// extra class interface is generated. DefaultMember makes rdoParameters the member that
	/// late-bound callers reach when they name none.
	/// </summary>
	[System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(6))]
	[System.Runtime.InteropServices.GuidAttribute("9A8831F2-A263-11D1-8DCF-00A0C90FFFC2")]
	[System.Runtime.InteropServices.ClassInterfaceAttribute((short)0)]
	[System.Runtime.InteropServices.ComImportAttribute()]
	[System.Reflection.DefaultMemberAttribute("rdoParameters")]
	public class rdoQueryClass : rdoPreparedStatement, rdoQuery
	{
		// 
		// The interface methods.
		// 

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(18)]
		public virtual extern void Close();

		/// <summary>
		/// Options is marshaled as a VARIANT and may be left out. C# callers omit it by passing
		/// Type.Missing, because passing null reaches COM as an empty VARIANT instead.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(19)]
		public virtual extern void Execute(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Options);

		/// <summary>
		/// All three arguments are optional VARIANTs. The result comes back as an interface pointer
		/// wrapped in a runtime callable wrapper.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(20)]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern rdoResultset OpenResultset(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Type, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object LockType, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Options);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(23)]
		public virtual extern void Cancel();

		/// <summary>
		/// Function flag 65 is 64 plus 1, hidden and restricted, so type-library browsing does not
		/// offer it. Its arguments mirror OpenResultset, but it is reached through its own dispatch
		/// id, 52.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(52)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute((System.Int16)(65))]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern rdoResultset DaoOpenResultset(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Type, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object LockType, 
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] 
			[System.Runtime.InteropServices.InAttribute()] 
			[System.Runtime.InteropServices.OptionalAttribute()] 
			object Options);
	}
}
