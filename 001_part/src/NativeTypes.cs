using System.Runtime.InteropServices;

// The native types that Module points to. Their code is native and not here, so each is opaque:
// a struct sized to cover the offsets that Module reads (the x86 layout, 4-byte pointers).

[StructLayout(LayoutKind.Sequential, Size = 36)]
internal struct CWnd { }                    // the window handle at offset 32

[StructLayout(LayoutKind.Sequential, Size = 100)]
internal struct CDwGaugeBaseWnd { }         // gauge window 84, type 88, titles 92 and 96

[StructLayout(LayoutKind.Sequential, Size = 96)]
internal struct CDwGaugeWnd { }             // GCHandle 84, type 88, widening flag 92

[StructLayout(LayoutKind.Sequential, Size = 48)]
internal struct AFX_MODULE_STATE { }        // the fields at 28 to 44 that ExtRawDllMain shifts

[StructLayout(LayoutKind.Sequential, Size = 4)]
internal struct GaugeHandleSlot { }         // a slot holding a GCHandle

[StructLayout(LayoutKind.Sequential, Size = 16)]
internal struct tagRECT { }

[StructLayout(LayoutKind.Sequential, Size = 8)]
internal struct tagSIZE { }

internal struct HWND__ { }
internal struct HDC__ { }
internal struct HBRUSH__ { }
internal struct HINSTANCE__ { }
internal struct CObject { }
internal struct CArchive { }
internal struct CDumpContext { }
internal struct CDataExchange { }
internal struct CCreateContext { }
internal struct CRuntimeClass { }
internal struct AFX_MSGMAP { }
internal struct CDC { }
internal struct CPaintDC { }
internal struct CGdiObject { }
internal struct CFont { }
internal struct CBrush { }

internal static class ATL
{
    [StructLayout(LayoutKind.Sequential, Size = 4)]
    internal struct CStringT { }            // a CString

    [StructLayout(LayoutKind.Sequential, Size = 4)]
    internal struct CSimpleStringT { }      // a CString's simple-string base
}
