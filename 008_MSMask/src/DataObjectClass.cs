/*
 * Exposes a COM data object to managed code as a class with no bodies of its own. ComImport and
 * the extern InternalCall methods make the runtime forward each call to the underlying COM object.
 * Callers can clear the object, test whether a format is present, read data in a format, or store
 * a value with an optional format.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSMask
{
	#region DataObjectClass
	[Guid("2334D2B2-713E-11CF-8AE5-00AA00C00905"), ClassInterface(ClassInterfaceType.None)]
	[ComImport()]
    public class DataObjectClass : IVBDataObject, DataObject
    {
        #region DataObject Members
        /// <summary>
        /// Each DispId gives the member's dispatch number, so late-bound callers reach the same
        /// method by number rather than by name.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Clear();

        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetData([In] short sFormat);

        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool GetFormat([In] short sFormat);

        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void SetData([Optional, In, MarshalAs(UnmanagedType.Struct)] object vValue, [Optional, In ,MarshalAs(UnmanagedType.Struct)] object vFormat);
        #endregion
    }
	#endregion
}
