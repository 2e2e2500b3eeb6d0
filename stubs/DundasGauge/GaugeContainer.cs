// Stand-in for Dundas Gauge for Windows Forms (Dundas.Gauges.WinControl): a container of gauges whose named
// indicators hold values; it draws each indicator as a labelled bar scaled to the largest value shown.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Dundas.Gauges.WinControl
{
    public class StateIndicator
    {
        private readonly Control owner;
        private double value;
        internal StateIndicator(Control owner, string name) { this.owner = owner; Name = name; }
        public string Name { get; }
        public double Value { get { return value; } set { this.value = value; owner?.Invalidate(); } }
    }

    // Indicators are found by name; a name not yet present is added, as the designer would have.
    public class StateIndicatorCollection : List<StateIndicator>
    {
        private readonly Control owner;
        internal StateIndicatorCollection(Control owner) { this.owner = owner; }
        public StateIndicator Item(string name)
        {
            StateIndicator s = Find(i => i.Name == name);
            if (s == null) Add(s = new StateIndicator(owner, name));
            return s;
        }
    }

    public class Gauge
    {
        internal Gauge(Control owner) { StateIndicators = new StateIndicatorCollection(owner); }
        public StateIndicatorCollection StateIndicators { get; }
    }

    public class GaugeCollection : List<Gauge>
    {
        public Gauge Item(int index) { return this[index]; }
    }

    public class GaugeContainer : Control
    {
        public GaugeContainer()
        {
            Gauges = new GaugeCollection { new Gauge(this) };
            DoubleBuffered = true;
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
        }

        public bool AutoLayout { get; set; }
        public bool DrawGUITest { get; set; }
        public GaugeCollection GaugeColorScheme { get; set; }
        public GaugeCollection Gauges { get; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            List<StateIndicator> all = Gauges.SelectMany(g => g.StateIndicators).ToList();
            double max = Math.Max(1, all.Select(i => i.Value).DefaultIfEmpty(0).Max());
            int y = 4, h = Math.Max(12, (Height - 8) / Math.Max(1, all.Count) - 4);
            foreach (StateIndicator i in all)
            {
                e.Graphics.FillRectangle(Brushes.SteelBlue, 4, y, (float)((Width - 8) * i.Value / max), h);
                e.Graphics.DrawString(i.Name + ": " + i.Value, Font, Brushes.Black, 6, y);
                y += h + 4;
            }
        }
    }
}
