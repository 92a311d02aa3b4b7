using System.Runtime.CompilerServices;
using System.Security;

// Native functions that Module calls and that its own file does not declare.
internal static partial class Module
{
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static void CreateGaugeWnd(CDwGaugeWnd* p0, tagRECT* p1, CWnd* p2);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public extern static void __crt_dll_initialize();

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public extern static void __crt_dll_terminate();
}
