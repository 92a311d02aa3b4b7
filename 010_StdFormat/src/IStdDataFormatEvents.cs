/*
 * Declares the dispatch-only event interface a data format raises. Format and UnFormat each pass a
 * StdDataValue, and Changed passes nothing. The three delegates below match those methods one to
 * one, so managed handlers can be attached through IStdDataFormatEvents_Event and carried to COM
 * by the sink helper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;

namespace StdFormat
{
	[Guid("C2F13ED0-91B0-11D0-9484-00A0C91110ED")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(		TypeLibTypeFlags.FHidden |	TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface	IStdDataFormatEvents  
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void      Format([In, MarshalAs(UnmanagedType.Interface)] StdDataValue DataValue);
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void      UnFormat([In, MarshalAs(UnmanagedType.Interface)] StdDataValue DataValue);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void      Changed();
	};
	
	/// <summary>
	/// ComVisible(false) keeps these delegates out of what COM sees; only the interface above is
	/// exposed.
	/// </summary>
	[ComVisible(false)]
	public delegate void IStdDataFormatEvents_ChangedEventHandler();

	[ComVisible(false)]
	public delegate void IStdDataFormatEvents_FormatEventHandler([In, MarshalAs(UnmanagedType.Interface)] StdDataValue DataValue);

	[ComVisible(false)]
	public delegate void IStdDataFormatEvents_UnFormatEventHandler([In, MarshalAs(UnmanagedType.Interface)] StdDataValue DataValue);
}
