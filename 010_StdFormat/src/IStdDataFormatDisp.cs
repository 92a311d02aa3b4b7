/*
 * Declares a dual COM interface that extends IDataFormatDisp with three values a data format uses:
 * TrueValue, FalseValue and NullValue. Each value is one property split into a get_ method and a
 * set_ method that share a DispId, so COM sees 3, 4 and 5 as single properties. Values travel as
 * VARIANTs (UnmanagedType.Struct), and each setter takes its value by reference.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;

namespace StdFormat
{
	[Guid("6C51B910-900B-11D0-9484-00A0C91110ED")]
	[InterfaceType(ComInterfaceType.InterfaceIsDual)]
	[TypeLibType(		TypeLibTypeFlags.FHidden |	TypeLibTypeFlags.FDual |	TypeLibTypeFlags.FNonExtensible |	TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface	IStdDataFormatDisp  : IDataFormatDisp 
	{
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_TrueValue();
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_TrueValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_FalseValue();
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_FalseValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_NullValue();
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_NullValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
	};
}
