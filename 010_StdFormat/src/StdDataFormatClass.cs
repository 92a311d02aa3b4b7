/*
 * Declares the creatable COM class for a standard data format, whose extern members have no
 * managed bodies and forward each call to the wrapped COM object. It exposes TrueValue, FalseValue
 * and NullValue under the same DispIds as IStdDataFormatDisp. ComSourceInterfaces names
 * IStdDataFormatEvents as the interface it raises, so Changed, Format and UnFormat can be handled
 * with ordinary += and -=.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;

namespace StdFormat
{
	[Guid("6D835690-900B-11D0-9484-00A0C91110ED")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	[ComSourceInterfaces(typeof(IStdDataFormatEvents))]
	[ClassInterface(ClassInterfaceType.None)]
	public class StdDataFormatClass 	:
			IStdDataFormatDisp,
			StdDataFormat,
			IStdDataFormatEvents_Event
	{
		/// <summary>
		/// Each virtual extern InternalCall member is dispatched to the COM object under the DispId
		/// shown, with VARIANT marshaling as in the interface.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_TrueValue();
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void set_TrueValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_FalseValue();
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void set_FalseValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_NullValue();
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void set_NullValue([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
		/// <summary>
		/// The events of IStdDataFormatEvents_Event; the runtime joins them to the component's
		/// connection point through the event provider.
		/// </summary>
		public virtual extern event IStdDataFormatEvents_ChangedEventHandler Changed;
		public virtual extern event IStdDataFormatEvents_FormatEventHandler Format;
		public virtual extern event IStdDataFormatEvents_UnFormatEventHandler UnFormat;
    };
}
