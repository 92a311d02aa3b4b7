/*
 * Declares the outgoing event interface of the resultset. The COM object calls these methods
 * through IDispatch, choosing each one by its dispatch id from 1 to 8, and a sink implementing
 * this interface receives the calls. The five parameterless methods are plain notifications.
 * WillAssociate, WillDissociate and WillUpdateRows pass a value by ref, so the sink can write an
 * answer back to the source. Type flag 4112 is 4096 plus 16: dispatchable and hidden.
 */
using System;
using System.Runtime.InteropServices;

namespace RDO
{
	[System.Runtime.InteropServices.GuidAttribute("8B39DFBF-3647-11CF-814A-00AA00A40C25")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute((System.Int16)(4112))]
	[System.Runtime.InteropServices.ComImportAttribute()]
	public interface rdoResultsetEvents
	{
		/// <summary>
		/// PreserveSig keeps these signatures exactly as written, so no HRESULT-to-exception
		/// rewriting is applied.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		void Associate();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		void ResultsChanged();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		void Dissociate();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		void RowStatusChanged();

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		void RowCurrencyChange();

		/// <summary>
		/// Connection arrives as an interface pointer. Cancel is passed by ref, so whatever value
		/// the sink leaves in it is what the source reads back.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		void WillAssociate(
			[System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] 
			rdoConnection Connection, 
			ref bool Cancel);

		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		void WillDissociate(
			ref bool Cancel);

		/// <summary>
		/// ReturnCode is a by-ref 16-bit short, so the sink's final value is returned to the
		/// source.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(8)]
		void WillUpdateRows(
			ref short ReturnCode);
	}
}
