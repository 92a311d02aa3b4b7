/*
 * Tests the part's gauge-window functions against a gauge container built in memory. Each test
 * lays out a zeroed block the size of CDwGaugeWnd and stores a GCHandle to the container in it. It
 * then calls a Module function on that block and reads back the scale, pointer, indicator or label
 * that changed. xUnit creates the class once per test, so every test starts from a 0 to 10 scale
 * with no pointers.
 */
using System;
using System.Runtime.InteropServices;
using Dundas.Gauges.WinControl;
using Xunit;

public unsafe class GaugeWndTests : IDisposable
{
    private readonly IntPtr memory = Marshal.AllocHGlobal(sizeof(CDwGaugeWnd));
    private readonly GaugeContainer container = new GaugeContainer();
    private readonly CircularGauge gauge = new CircularGauge();
    private readonly CircularScale scale = new CircularScale { Name = "Scale", Minimum = 0, Maximum = 10 };

    public GaugeWndTests()
    {
        container.CircularGauges.Add(gauge);
        gauge.Scales.Add(scale);
        // AllocHGlobal does not clear memory, so every byte is zeroed before the two fields at
        // offsets 84 and 92 are written.
        for (int i = 0; i < sizeof(CDwGaugeWnd); i++) Window[i] = 0;
        *(int*)(Window + 84) = GCHandle.ToIntPtr(GCHandle.Alloc(container)).ToInt32();
        *(int*)(Window + 92) = 1;
    }

    /// <summary>
    /// Window and P are two views of one block: bytes for writing fields at an offset, and the
    /// typed pointer that the Module functions take.
    /// </summary>
    private byte* Window => (byte*)memory;
    private CDwGaugeWnd* P => (CDwGaugeWnd*)memory;

    public void Dispose()
    {
        // FreeHandle gets the slot at offset 84, where the constructor stored the handle. It has
        // to run before FreeHGlobal, because it reads that memory.
        Module.FreeHandle((GaugeHandleSlot*)(Window + 84));
        Marshal.FreeHGlobal(memory);
    }

    [Theory]
    [InlineData(43, 0, 60)]      // 51.6 -> 51 -> 61 -> 60
    [InlineData(50, 0, 60)]      // 60 is already a multiple of ten
    [InlineData(10, 0, 10)]      // not above the maximum: unchanged
    [InlineData(-43, -60, 10)]   // -51.6 -> -51 -> -61 -> -60
    [InlineData(-5, -10, 10)]    // -6 -> -16 -> -10
    [InlineData(-0.5, -10, 10)]  // (int)-0.6 is 0, forced to -10
    [InlineData(0, 0, 10)]
    public void AdjustScaleWidensOnlyTheSideOfTheValue(double value, double min, double max)
    {
        Module.GaugeWndAdjustScale(P, value);
        Assert.Equal(min, scale.Minimum);
        Assert.Equal(max, scale.Maximum);
    }

    [Fact]
    public void SetRangeFixesTheRangeAgainstLaterValues()
    {
        gauge.Pointers.Add(new CircularPointer { Name = "Pointer1" });
        Module.GaugeWndSetRange(P, -20, 200);
        Module.GaugeWndSetValue(P, 500);
        Module.GaugeWndSetValue(P, -500);
        Assert.Equal(-20, scale.Minimum);
        Assert.Equal(200, scale.Maximum);
        // The scale stays fixed, but the pointer still takes a value outside the range.
        Assert.Equal(-500, ((CircularPointer)gauge.Pointers.GetByName("Pointer1")).Value);
    }

    [Theory]
    [InlineData(0, 0.373134328358209)]
    [InlineData(1, 100.0)]
    [InlineData(2, 100.0)]
    public void ScaleFactorFollowsTheType(int type, double factor)
    {
        Module.GaugeWndSetType(P, type);
        Assert.Equal(factor, Module.GaugeWndGetScaleFactor(P));
    }

    [Fact]
    public void ValueAndIndicatorWithoutPointer1StillWidenTheScale()
    {
        container.NumericIndicators.Add(new NumericIndicator { Name = "NumericIndicator1" });
        Module.GaugeWndSetValue(P, 72);
        // The maximum widens by the same steps as in the AdjustScale cases: 72 -> 86.4 -> 86 -> 96
        // -> 90.
        Assert.Equal(90, scale.Maximum);
        Assert.Equal(72, ((NumericIndicator)container.NumericIndicators.GetByName("NumericIndicator1")).Value);
    }

    [Fact]
    public void PeakHoldWithoutItsPointerLeavesTheScale()
    {
        gauge.Pointers.Add(new CircularPointer { Name = "Pointer1" });
        Module.GaugeWndSetPeakHold(P, 95);
        Assert.Equal(10, scale.Maximum);
        // Only Pointer1 exists here, and a peak hold of 95 must change neither that pointer nor
        // the scale's maximum.
        Assert.Equal(0, ((CircularPointer)gauge.Pointers.GetByName("Pointer1")).Value);
    }

    [Fact]
    public void UnitGoesOnlyToTheLabelNamedUnit()
    {
        GaugeLabel other = new GaugeLabel { Name = "Title" };
        container.Labels.Add(other);
        // The trailing zero byte ends the string, because the sbyte* parameter carries no length.
        byte[] text = System.Text.Encoding.ASCII.GetBytes("rpm\0");
        fixed (byte* t = text) Module.GaugeWndSetUnit(P, (sbyte*)t);
        // Null shows that the call left the label of another name untouched, since that label
        // never had text.
        Assert.Null(other.Text);
        GaugeLabel unit = new GaugeLabel { Name = "Unit" };
        container.Labels.Add(unit);
        fixed (byte* t = text) Module.GaugeWndSetUnit(P, (sbyte*)t);
        Assert.Equal("rpm", unit.Text);
    }
}
