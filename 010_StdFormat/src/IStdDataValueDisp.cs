/*
 * Declares the dual COM interface for one data value: a single Value property made of get and set
 * methods sharing DispId 0. DispId 0 together with DefaultMember makes Value the default member,
 * so late-bound callers can read or write the object directly.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace StdFormat
{
	[Guid("5DE7A180-91B1-11D0-9484-00A0C91110ED")]
	[InterfaceType(ComInterfaceType.InterfaceIsDual)]
	[TypeLibType(		TypeLibTypeFlags.FHidden |	TypeLibTypeFlags.FDual |	TypeLibTypeFlags.FNonExtensible |	TypeLibTypeFlags.FDispatchable)]
	[DefaultMember("Value")]
	[ComImport]
	public interface	IStdDataValueDisp  
	{
		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_Value([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		[DispId(0)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_Value();
	};
	
}
