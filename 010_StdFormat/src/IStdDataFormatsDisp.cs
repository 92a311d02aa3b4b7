/*
 * Declares the dual COM interface for a collection of data formats, extending IDataFormatsDisp and
 * IEnumerable. The members marked new hide the inherited ones with the same signatures, so calls
 * through this interface use the DispIds given here.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;
using System.Collections;

namespace StdFormat
{
	[Guid("99FF4676-FFC3-11D0-BD02-00C04FC2FB86")]
	[InterfaceType(ComInterfaceType.InterfaceIsDual)]
	[TypeLibType(		TypeLibTypeFlags.FHidden |	TypeLibTypeFlags.FDual |	TypeLibTypeFlags.FNonExtensible |	TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface	IStdDataFormatsDisp  : IDataFormatsDisp, System.Collections.IEnumerable
	{
		/// <summary>
		/// DispId -4 is the COM enumerator slot; the custom marshaler turns the returned
		/// IEnumVARIANT into a .NET IEnumerator, so foreach works over the collection.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return:  MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		System.Collections.IEnumerator	GetEnumerator();

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		new string _ItemField([In, MarshalAs(UnmanagedType.Struct)]  object Field);
		/// <summary>
		/// Index is marked Optional, so callers may leave it out when adding a format.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void      Add([In, MarshalAs(UnmanagedType.Interface), ComAliasName("StdFormat.DataFormat")] DataFormat pFormat, [In, MarshalAs(UnmanagedType.Struct), Optional]  object Index);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void      Remove([In, MarshalAs(UnmanagedType.Struct)]  object Index);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void      Clear();

	};
	
}
