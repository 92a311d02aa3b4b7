// Stand-in for Dundas Gauges for Windows Forms (namespace Dundas.Gauges.WinControl), which no
// package registry serves. It holds only what the gauge part (001_part) reads and writes: a gauge
// container with its circular gauges, labels and numeric indicators, each found by index or name.
// It draws nothing of its own.
using System.Collections.ObjectModel;
using System.Windows.Forms;

namespace Dundas.Gauges.WinControl
{
    /// <summary>An element that a NamedCollection finds by its Name.</summary>
    public abstract class NamedElement
    {
        public string Name { get; set; }
    }

    /// <summary>Elements in the order added, found by position or by name.</summary>
    public class NamedCollection : Collection<NamedElement>
    {
        public object GetByIndex(int index)
        {
            return this[index];
        }

        /// <summary>The first element of that name, or null when there is none.</summary>
        public object GetByName(string name)
        {
            foreach (NamedElement element in this)
            {
                if (element.Name == name)
                {
                    return element;
                }
            }
            return null;
        }
    }

    public class CircularGaugeCollection : NamedCollection { }
    public class CircularPointerCollection : NamedCollection { }
    public class CircularScaleCollection : NamedCollection { }
    public class GaugeLabelCollection : NamedCollection { }
    public class NumericIndicatorCollection : NamedCollection { }

    /// <summary>The control that holds the gauges; the part keeps it through a GCHandle.</summary>
    public class GaugeContainer : Control
    {
        public CircularGaugeCollection CircularGauges { get; } = new CircularGaugeCollection();
        public GaugeLabelCollection Labels { get; } = new GaugeLabelCollection();
        public NumericIndicatorCollection NumericIndicators { get; } = new NumericIndicatorCollection();
    }

    public class CircularGauge : NamedElement
    {
        public CircularPointerCollection Pointers { get; } = new CircularPointerCollection();
        public CircularScaleCollection Scales { get; } = new CircularScaleCollection();
    }

    public class CircularPointer : NamedElement
    {
        public double Value { get; set; }
    }

    public class ScaleBase : NamedElement
    {
        public double Minimum { get; set; }
        public double Maximum { get; set; }
    }

    public class CircularScale : ScaleBase { }

    public class GaugeLabel : NamedElement
    {
        public string Text { get; set; }
    }

    public class NumericIndicator : NamedElement
    {
        public double Value { get; set; }
    }
}
