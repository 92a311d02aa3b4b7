/*
 * Wraps a COM collection of file names as a managed class whose extern methods the runtime
 * forwards to the COM object. Callers can add a name at an optional index, remove one by index,
 * clear the list, or enumerate it. Implementing IEnumerable lets managed code walk the names with
 * foreach.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region DataObjectFilesClass
	[Guid("2334D2B4-713E-11CF-8AE5-00AA00C00905"), ClassInterface(ClassInterfaceType.None)]
	[ComImport()]
    public class DataObjectFilesClass : IVBDataObjectFiles, DataObjectFiles
        , IEnumerable
    {
        #region DataObjectFilesClass Members
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.BStr)] string bstrFilename, [Optional, In, MarshalAs(UnmanagedType.Struct)] object vIndex);

        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Clear();

        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object vIndex);

        /// <summary>
        /// DispId -4 is the standard COM new-enumerator member, and TypeLibFunc(64) marks it hidden
        /// in the type library. The custom marshaler turns the COM enumerator into a .NET
        /// IEnumerator, so the objects that foreach yields come straight from the COM side.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime), TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion
    }
	#endregion
}
