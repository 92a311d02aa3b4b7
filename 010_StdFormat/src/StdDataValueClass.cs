/*
 * Declares the COM class behind StdDataValue, the type handed to Format and UnFormat handlers.
 * Value, at DispId 0 and named by DefaultMember, is its default member, read and written through
 * extern get and set methods.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace StdFormat
{
	[Guid("2B11E9B0-9F09-11D0-9484-00A0C91110ED")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	[DefaultMember("Value")]
	public class StdDataValueClass 	:
			IStdDataValueDisp,
			StdDataValue
	{
	    [DispId(0)]
	    [MethodImpl(MethodImplOptions.InternalCall)]
	    public virtual extern void set_Value([In, MarshalAs(UnmanagedType.Struct)] ref object pvar);
	    [DispId(0)]
	    [MethodImpl(MethodImplOptions.InternalCall)]
	    [return: MarshalAs(UnmanagedType.Struct)]
	    public virtual extern object get_Value();
    };
}
