/*
 * Links native MFC gauge windows to a managed Dundas GaugeContainer: the extern declarations bind
 * unmanaged MFC, ATL and Win32 routines, and the helper methods read raw fields of native objects
 * by byte offset. A base window keeps at offset 84 a pointer to its gauge window, and each BaseWnd
 * helper forwards through it to a GaugeWnd helper. A gauge window keeps at its own offset 84 a
 * GCHandle to the managed container, through which value, peak hold, unit, range, size and redraw
 * calls reach the gauge. Fields are read as 32-bit ints and cast to pointers, so these layouts
 * assume 32-bit pointers.
 */
using Dundas.Gauges.WinControl;
using Microsoft.VisualC;
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using System.Windows.Forms;

internal static partial class Module
{
	/// <summary>
	/// Each extern below is bound to unmanaged code with PreserveSig, so failures come back as raw
	/// return values rather than exceptions. SuppressUnmanagedCodeSecurity skips the per-call
	/// security stack walk.
	/// </summary>
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static AFX_MSGMAP* GetBaseMessageMap();

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	public unsafe extern static void free(void* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int InterlockedExchange(int* p0, int p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int CopyRect(tagRECT* p0, tagRECT* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int OffsetRect(tagRECT* p0, int p1, int p2);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static void delete(void* p0);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static void* @new(uint p0);

	[SuppressUnmanagedCodeSecurity]
	[SpecialName]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static ATL.CStringT* ConstructString(ATL.CStringT* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int DeleteGdiObject(CGdiObject* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static CGdiObject* GdiObjectFromHandle(void* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int FillRect(HDC__* p0, tagRECT* p1, HBRUSH__* p2);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int GetStringLength(ATL.CSimpleStringT* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static sbyte* GetStringBuffer(ATL.CSimpleStringT* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int GetTextExtentPoint32A(HDC__* p0, sbyte* p1, int p2, tagSIZE* p3);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int SendMessageA(HWND__* p0, uint p1, uint p2, int p3);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int GetClientRect(HWND__* p0, tagRECT* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static HDC__* GetDC(HWND__* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static CDC* DcFromHandle(HDC__* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int ReleaseDC(HWND__* p0, HDC__* p1);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static HWND__* GetParent(HWND__* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static CWnd* WndFromHandle(HWND__* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int CallBaseHandler(CWnd* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static CRuntimeClass* GetWndRuntimeClass();

	[SpecialName]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static CWnd* ConstructWnd(CWnd* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int EnableWindow(HWND__* p0, int p1);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static void DestroyWnd(CWnd* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static void DestroyString(ATL.CStringT* p0);

	/// <summary>
	/// Overload of ConstructString that also takes an ANSI character pointer. The one-argument form
	/// takes only the string object.
	/// </summary>
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SpecialName]
	public unsafe extern static ATL.CStringT* ConstructString(ATL.CStringT* p0, sbyte* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int CreateWnd(CWnd* p0, sbyte* p1, sbyte* p2, uint p3, tagRECT* p4, CWnd* p5, uint p6, CCreateContext* p7);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static void WndOnDestroy(CWnd* p0);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static void DestroyPaintDC(CPaintDC* p0);

	[SpecialName]
	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static CBrush* ConstructBrush(CBrush* p0, uint p1);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static CFont* SelectFont(CDC* p0, CFont* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int SetDcMode(CDC* p0, int p1);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static ATL.CStringT* AssignString(ATL.CStringT* p0, ATL.CStringT* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static uint GetSysColor(int p0);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	[SpecialName]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static CPaintDC* ConstructPaintDC(CPaintDC* p0, CWnd* p1);

	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int CallBaseQuery(CWnd* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static void EmptyString(ATL.CSimpleStringT* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static ATL.CStringT* AssignString(ATL.CStringT* p0, sbyte* p1);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static void ReleaseMemory(void* p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static int _DllMainCRTStartup(void* p0, uint p1, void* p2);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public extern static void Sleep(uint p0);

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.Unmanaged | MethodImplOptions.PreserveSig)]
	public extern static uint GetCurrentThreadId();

	[SuppressUnmanagedCodeSecurity]
	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	public unsafe extern static AFX_MODULE_STATE* AfxGetModuleState();

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static int MoveWindow(HWND__* p0, int p1, int p2, int p3, int p4, int p5);

	[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.Unmanaged)]
	[SuppressUnmanagedCodeSecurity]
	public unsafe extern static HWND__* SetParent(HWND__* p0, HWND__* p1);

	/// <summary>
	/// Leaves the archive untouched; nothing is written or read.
	/// </summary>
	public unsafe static void Serialize(CObject* p, CArchive* ar)
	{
	}

	/// <summary>
	/// Hands the pointer straight to the native delete, so it must come from the matching native
	/// allocation.
	/// </summary>
	public unsafe static void DeleteInstance(void* p)
	{
		delete(p);
	}

	public unsafe static void AssertValid(CObject* p)
	{
	}

	public unsafe static void Dump(CObject* p, CDumpContext* dc)
	{
	}

	public unsafe static void DoDataExchange(CWnd* p, CDataExchange* pDX)
	{
	}

	/// <summary>
	/// Reads the window handle stored at offset 32 of the CWnd and passes 0 to EnableWindow, which
	/// blocks mouse and keyboard input to that window.
	/// </summary>
	public unsafe static void Disable(CWnd* p)
	{
		EnableWindow((HWND__*)(*(int*)((byte*)p + 32)), 0);
	}

	public unsafe static void Enable(CWnd* p)
	{
		// Uses the same handle at offset 32 as Disable, but passes 1 to turn input back on.
		EnableWindow((HWND__*)(*(int*)((byte*)p + 32)), 1);
	}

	public unsafe static CRuntimeClass* GetBaseWndRuntimeClass()
	{
		// Returns the plain window runtime class from GetWndRuntimeClass. GetGaugeWndRuntimeClass
		// returns the same value.
		return GetWndRuntimeClass();
	}

	public unsafe static void BaseWndOnDestroy(CDwGaugeBaseWnd* p)
	{
		// Only the standard window destroy handling runs here. The gauge window and its managed
		// handle are not touched.
		WndOnDestroy((CWnd*)p);
	}

	public unsafe static void BaseWndSetValue(CDwGaugeBaseWnd* p, double dblValue)
	{
		// Offset 84 of the base window holds the gauge window pointer. It is not checked for zero
		// here, unlike in BaseWndOnMove.
		GaugeWndSetValue((CDwGaugeWnd*)(*(int*)((byte*)p + 84)), dblValue);
	}

	public unsafe static void BaseWndSetPeakHold(CDwGaugeBaseWnd* p, double dblValue)
	{
		GaugeWndSetPeakHold((CDwGaugeWnd*)(*(int*)((byte*)p + 84)), dblValue);
	}

	/// <summary>
	/// Stores the type on the base window itself. BaseWndGetScaleFactor does not read this field.
	/// </summary>
	public unsafe static void BaseWndSetType(CDwGaugeBaseWnd* p, int nType)
	{
		*(int*)((byte*)p + 88) = nType;
	}

	public unsafe static void BaseWndSetUnit(CDwGaugeBaseWnd* p, sbyte* lpstrUnit)
	{
		// Forwards the ANSI unit text to the gauge window, which turns it into a managed string
		// for the "Unit" label.
		GaugeWndSetUnit((CDwGaugeWnd*)(*(int*)((byte*)p + 84)), lpstrUnit);
	}

	public unsafe static void BaseWndSetRange(CDwGaugeBaseWnd* p, double dblMin, double dblMax)
	{
		// Forwards both bounds unchanged. The gauge window side also switches off automatic scale
		// widening.
		GaugeWndSetRange((CDwGaugeWnd*)(*(int*)((byte*)p + 84)), dblMin, dblMax);
	}

	public unsafe static void BaseWndSetTitle(CDwGaugeBaseWnd* p, sbyte* lpstr, sbyte* lpstrShort)
	{
		// The long title is always replaced. The CString at offset 92 takes a copy of the text,
		// not the pointer.
		AssignString((ATL.CStringT*)((byte*)p + 92), lpstr);
		// A null short title clears the CString at offset 96 to empty, because it cannot be
		// assigned from null.
		if (lpstrShort == null)
		{
			EmptyString((ATL.CSimpleStringT*)((byte*)p + 96));
		}
		else
		{
			AssignString((ATL.CStringT*)((byte*)p + 96), lpstrShort);
		}
	}

	public unsafe static void BaseWndOnMove(CDwGaugeBaseWnd* p, int x, int y)
	{
		// The base move handling runs before the redraw, so the gauge repaints after the window
		// has moved.
		CallBaseHandler((CWnd*)p);
		CDwGaugeWnd* ptr = (CDwGaugeWnd*)(*(int*)((byte*)p + 84));
		// A zero gauge pointer means no gauge window is attached yet, so the redraw is skipped.
		if (ptr != (CDwGaugeWnd*)0)
		{
			GaugeWndRedraw(ptr);
		}
	}

	public unsafe static double BaseWndGetScaleFactor(CDwGaugeBaseWnd* p)
	{
		// The result depends on the type field at offset 88 of the gauge window, which
		// GaugeWndSetType sets, not on the base window's own type field.
		return GaugeWndGetScaleFactor((CDwGaugeWnd*)(*(int*)((byte*)p + 84)));
	}

	public unsafe static int ExtRawDllMain(HINSTANCE__* hInstance, uint dwReason, void* reserved)
	{
		// Runs only for DLL_PROCESS_ATTACH (reason 1). For example, on attach the value at offset
		// 32 of the module state moves to 28 and the value at 44 moves to 40, and both sources are
		// then zeroed.
		if (dwReason == 1U)
		{
			AFX_MODULE_STATE* ptr = AfxGetModuleState();
			*(int*)((byte*)ptr + 28) = *(int*)((byte*)ptr + 32);
			*(int*)((byte*)ptr + 40) = *(int*)((byte*)ptr + 44);
			*(int*)((byte*)ptr + 32) = 0;
			*(int*)((byte*)ptr + 44) = 0;
		}
		// Returns 1 for every reason, so loading the DLL never fails from here.
		return 1;
	}

	/// <summary>
	/// DllEnsureInit and DllForceTerm only call the C runtime DLL initialize and terminate
	/// routines.
	/// </summary>
	public static void DllEnsureInit()
	{
		__crt_dll_initialize();
	}

	public static void DllForceTerm()
	{
		__crt_dll_terminate();
	}

	public unsafe static CRuntimeClass* GetGaugeWndRuntimeClass()
	{
		return GetWndRuntimeClass();
	}

	public unsafe static void GaugeWndCreate(CDwGaugeWnd* p, tagRECT* lpRect, CWnd* pParent)
	{
		// All window creation work is done by CreateGaugeWnd. This method only passes the
		// rectangle and parent through.
		CreateGaugeWnd(p, lpRect, pParent);
	}

	public unsafe static void GaugeWndOnDestroy(CDwGaugeWnd* p)
	{
		// Base destroy handling runs first. Afterwards the GCHandle's target is set to null, which
		// drops the reference to the container, but the handle stays allocated until FreeHandle
		// releases its slot.
		WndOnDestroy((CWnd*)p);
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		handle.Target = null;
	}

	public unsafe static void GaugeWndSetValue(CDwGaugeWnd* p, double dblValue)
	{
		// Offset 84 holds the GCHandle as a 32-bit int. Turning a zero value back into a GCHandle
		// throws InvalidOperationException.
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		GaugeContainer gaugeContainer = (GaugeContainer)handle.Target;
		// Only the first circular gauge in the container is used.
		CircularGauge circularGauge = gaugeContainer.CircularGauges.GetByIndex(0) as CircularGauge;
		CircularPointer circularPointer = circularGauge.Pointers.GetByName("Pointer1") as CircularPointer;
		if (circularPointer != null)
		{
			circularPointer.Value = dblValue;
		}
		// The scale is adjusted even when "Pointer1" is missing, so the range still follows the
		// value.
		GaugeWndAdjustScale(p, dblValue);
		NumericIndicatorCollection numericIndicators = gaugeContainer.NumericIndicators;
		// The indicator is looked up only when the collection has items. A missing
		// "NumericIndicator1" is skipped quietly.
		if (numericIndicators.Count != 0)
		{
			NumericIndicator numericIndicator = numericIndicators.GetByName("NumericIndicator1") as NumericIndicator;
			if (numericIndicator != null)
			{
				numericIndicator.Value = dblValue;
			}
		}
	}

	public unsafe static void GaugeWndSetPeakHold(CDwGaugeWnd* p, double dblValue)
	{
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		CircularGauge circularGauge = ((GaugeContainer)handle.Target).CircularGauges.GetByIndex(0) as CircularGauge;
		// The peak pointer is looked up under the name "PeekHold" exactly as spelled. If it is
		// missing, neither the value nor the scale changes.
		CircularPointer circularPointer = circularGauge.Pointers.GetByName("PeekHold") as CircularPointer;
		if (circularPointer != null)
		{
			circularPointer.Value = dblValue;
			GaugeWndAdjustScale(p, dblValue);
		}
	}

	public unsafe static void GaugeWndSetUnit(CDwGaugeWnd* p, sbyte* lpstrUnit)
	{
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		GaugeLabelCollection labels = ((GaugeContainer)handle.Target).Labels;
		GaugeLabel gaugeLabel = labels.GetByName("Unit") as GaugeLabel;
		if (gaugeLabel != null)
		{
			// new string(sbyte*) reads a null-terminated byte string and decodes it with the
			// system's default ANSI code page.
			gaugeLabel.Text = new string(lpstrUnit);
		}
	}

	public unsafe static void GaugeWndSetRange(CDwGaugeWnd* p, double dblMin, double dblMax)
	{
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		CircularGauge circularGauge = ((GaugeContainer)handle.Target).CircularGauges.GetByIndex(0) as CircularGauge;
		CircularScale circularScale = circularGauge.Scales.GetByName("Scale") as CircularScale;
		if (circularScale != null)
		{
			// Minimum is set before Maximum. Both are skipped if no scale named "Scale" exists.
			circularScale.Minimum = dblMin;
			circularScale.Maximum = dblMax;
		}
		*(int*)((byte*)p + 92) = 0;
	}

	/// <summary>
	/// Reading Control.Handle creates the managed control's window if it does not exist yet.
	/// MoveWindow then places it at 0,0 with size cx by cy and repaints it, because the last
	/// argument is 1.
	/// </summary>
	public unsafe static void GaugeWndResize(CDwGaugeWnd* p, int cx, int cy)
	{
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		GCHandle handle = (GCHandle)intPtr;
		HWND__* ptr = (HWND__*)((Control)handle.Target).Handle.ToPointer();
		MoveWindow(ptr, 0, 0, cx, cy, 1);
	}

	public unsafe static void GaugeWndAdjustScale(CDwGaugeWnd* p, double dblValue)
	{
		// The int at offset 92 works as an auto-widen flag. GaugeWndSetRange sets it to 0, so a
		// range set explicitly stays fixed until something sets the flag back to nonzero.
		if (*(int*)((byte*)p + 92) != 0)
		{
			IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
			GCHandle handle = (GCHandle)intPtr;
			CircularGauge circularGauge = ((GaugeContainer)handle.Target).CircularGauges.GetByIndex(0) as CircularGauge;
			CircularScale circularScale = circularGauge.Scales.GetByName("Scale") as CircularScale;
			if (circularScale != null)
			{
				// The maximum can only grow and the minimum can only shrink. Values already inside
				// the range leave the scale unchanged.
				if (dblValue >= 0.0)
				{
					if (circularScale.Maximum < dblValue)
					{
						// Worked example: value 87 with Maximum 50 gives (int)104.4 = 104. Since
						// 104 % 10 is 4, it becomes 114, and 114 / 10 * 10 = 110. A value of 50
						// gives exactly 60, which stays 60.
						int num = (int)(dblValue * 1.2);
						if (num % 10 != 0)
						{
							num = num + 10;
						}
						circularScale.Maximum = num / 10 * 10;
					}
				}
				else if (circularScale.Minimum > dblValue)
				{
					// The int cast truncates toward zero, so for negative values it rounds up.
					// Worked example: value -7 with Minimum 0 gives (int)-8.4 = -8, then -18, and
					// -18 / 10 = -1, times 10 is -10.
					int num = (int)(dblValue * 1.2);
					if (num % 10 != 0)
					{
						num = num - 10;
					}
					num /= 10;
					num = num * 10;
					// Worked example: value -0.5 gives (int)-0.6 = 0, which stays 0. The minimum
					// is then set to -10 so it still ends up below the value.
					if (num == 0)
					{
						num = -10;
					}
					circularScale.Minimum = num;
				}
			}
		}
	}

	public unsafe static void GaugeWndSetType(CDwGaugeWnd* p, int nType)
	{
		*(int*)((byte*)p + 88) = nType;
	}

	public unsafe static double GaugeWndGetScaleFactor(CDwGaugeWnd* p)
	{
		// Type 0 returns 0.373134328358209 and every other type returns 100.0. Both nonzero
		// branches give the same result.
		int num = *(int*)((byte*)p + 88);
		double result;
		if (num != 0)
		{
			if (num != 1)
			{
				result = 100.0;
			}
			else
			{
				result = 100.0;
			}
		}
		else
		{
			result = 0.373134328358209;
		}
		return result;
	}

	public unsafe static void GaugeWndRedraw(CDwGaugeWnd* p)
	{
		IntPtr intPtr = new IntPtr(*(int*)((byte*)p + 84));
		// Invalidate(true) also invalidates the child controls, so the whole gauge repaints on the
		// next paint cycle.
		GCHandle handle = (GCHandle)intPtr;
		((Control)handle.Target).Invalidate(true);
	}

	public unsafe static void FreeHandle(GaugeHandleSlot* p)
	{
		// The slot's first int holds the GCHandle value. It is freed, and the slot is then zeroed
		// so the same handle is not freed twice. Calling this on a slot that is already zero
		// throws InvalidOperationException when the handle is converted.
		IntPtr intPtr = new IntPtr(*(int*)p);
		GCHandle handle = (GCHandle)intPtr;
		handle.Free();
		*(int*)p = 0;
	}
}
