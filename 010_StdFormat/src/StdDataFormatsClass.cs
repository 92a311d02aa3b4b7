/*
 * Declares the creatable COM class for a collection of data formats. Its extern members forward to
 * the COM object under the DispIds of IStdDataFormatsDisp, and GetEnumerator lets foreach walk the
 * collection.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.CustomMarshalers;
using System.Collections;

namespace StdFormat
{
	[Guid("99FF4677-FFC3-11D0-BD02-00C04FC2FB86")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class StdDataFormatsClass 	:
			IStdDataFormatsDisp,
			StdDataFormats,
			System.Collections.IEnumerable
	{
	    /// <summary>
	    /// Enumeration goes through DispId -4 and the enumerator marshaler, which converts the COM
	    /// enumerator into an IEnumerator.
	    /// </summary>
	    [DispId(-4)]
	    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
	    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
	    [MethodImpl(MethodImplOptions.InternalCall)]	    
	    public virtual extern System.Collections.IEnumerator	GetEnumerator();
		/// <summary>
		/// _ItemField is hidden from the type library; it takes the field as a VARIANT and returns
		/// a BSTR as a managed string.
		/// </summary>
		[DispId(5)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string _ItemField([In, MarshalAs(UnmanagedType.Struct)]  object Field);
		/// <summary>
		/// Index may be omitted because it is marked Optional.
		/// </summary>
		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void      Add([In, MarshalAs(UnmanagedType.Interface), ComAliasName("StdFormat.DataFormat")] DataFormat pFormat, [In, MarshalAs(UnmanagedType.Struct), Optional]  object Index);
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void      Remove([In, MarshalAs(UnmanagedType.Struct)]  object Index);
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void      Clear();

	};
}
