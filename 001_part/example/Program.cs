/*
 * Builds a gauge container with the named parts that the Module gauge functions are handed: two
 * pointers, a scale, a label and a numeric indicator. It then lays out zeroed CDwGaugeWnd memory
 * with a GCHandle to the container at offset 84. Finally it calls the Module functions in a fixed
 * order and prints the gauge's state after each step through Show.
 */
using System;
using System.Runtime.InteropServices;
using Dundas.Gauges.WinControl;

// Does the native host's part for the gauge functions: it builds a gauge, lays out a gauge
// window's memory with the gauge's GCHandle at offset 84 and drives it through Module.
internal static class Program
{
    private static unsafe void Main()
    {
        GaugeContainer container = new GaugeContainer();
        CircularGauge gauge = new CircularGauge { Name = "Default" };
        gauge.Pointers.Add(new CircularPointer { Name = "Pointer1" });
        gauge.Pointers.Add(new CircularPointer { Name = "PeekHold" });
        gauge.Scales.Add(new CircularScale { Name = "Scale", Minimum = 0, Maximum = 50 });
        container.CircularGauges.Add(gauge);
        container.Labels.Add(new GaugeLabel { Name = "Unit" });
        container.NumericIndicators.Add(new NumericIndicator { Name = "NumericIndicator1" });

        // AllocHGlobal gives sizeof(CDwGaugeWnd) bytes, 96 by its StructLayout, which covers the
        // 4-byte fields at 84, 88 and 92; the memory is not initialised.
        IntPtr memory = Marshal.AllocHGlobal(sizeof(CDwGaugeWnd));
        byte* window = (byte*)memory;
        // Zeroing first means the type field at 88, and every byte not written below, starts at 0.
        for (int i = 0; i < sizeof(CDwGaugeWnd); i++) window[i] = 0;
        *(int*)(window + 84) = GCHandle.ToIntPtr(GCHandle.Alloc(container)).ToInt32();
        *(int*)(window + 92) = 1;   // the scale widens until a range is set
        CDwGaugeWnd* p = (CDwGaugeWnd*)window;

        Show("start", container);
        Module.GaugeWndSetValue(p, 43);
        Show("value 43", container);
        Module.GaugeWndSetValue(p, 72);
        Show("value 72", container);
        Module.GaugeWndSetValue(p, -5);
        Show("value -5", container);
        Module.GaugeWndSetPeakHold(p, 95);
        Show("peak hold 95", container);
        // The trailing \0 makes the bytes a C string for the sbyte* parameter.
        byte[] unit = System.Text.Encoding.ASCII.GetBytes("rpm\0");
        // fixed pins the array, so the pointer stays valid for the whole call.
        fixed (byte* u = unit) Module.GaugeWndSetUnit(p, (sbyte*)u);
        Show("unit rpm", container);
        Module.GaugeWndSetType(p, 0);
        Console.WriteLine("type 0: scale factor " + Module.GaugeWndGetScaleFactor(p));
        Module.GaugeWndSetType(p, 1);
        Console.WriteLine("type 1: scale factor " + Module.GaugeWndGetScaleFactor(p));
        Module.GaugeWndSetRange(p, 0, 200);
        Show("range 0 to 200", container);
        Module.GaugeWndSetValue(p, 250);
        Show("value 250 (the range stays)", container);
        Module.GaugeWndRedraw(p);
        Console.WriteLine("redrawn");
        // The handle slot is freed before the memory that holds it, so the next line can still
        // read the slot back.
        Module.FreeHandle((GaugeHandleSlot*)(window + 84));
        Console.WriteLine("handle freed: slot " + *(int*)(window + 84));
        Marshal.FreeHGlobal(memory);
    }

    private static void Show(string step, GaugeContainer container)
    {
        // Show finds each part by the same names Main gave it, so renaming one in Main makes its
        // lookup here fail.
        CircularGauge gauge = (CircularGauge)container.CircularGauges.GetByIndex(0);
        CircularScale scale = (CircularScale)gauge.Scales.GetByName("Scale");
        Console.WriteLine("{0}: pointer {1}, peak hold {2}, scale {3} to {4}, indicator {5}, unit '{6}'",
            step,
            ((CircularPointer)gauge.Pointers.GetByName("Pointer1")).Value,
            ((CircularPointer)gauge.Pointers.GetByName("PeekHold")).Value,
            scale.Minimum, scale.Maximum,
            ((NumericIndicator)container.NumericIndicators.GetByName("NumericIndicator1")).Value,
            ((GaugeLabel)container.Labels.GetByName("Unit")).Text);
    }
}
