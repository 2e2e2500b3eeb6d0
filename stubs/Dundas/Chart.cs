// Stand-in for Dundas Chart for Windows Forms (Dundas.Charting.WinControl): a chart control that draws its series' points (pie or bars).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Dundas.Charting.WinControl
{
    public enum SeriesChartType { Column, Bar, Line, Pie }
    public enum LabelStyle { Inside, Outside, Disabled }

    public class DataPoint
    {
        public string AxisLabel { get; set; }
        public double[] YValues { get; set; } = new double[1];
        public Color Color { get; set; } = Color.Empty;
    }

    public class DataPointCollection : List<DataPoint>
    {
        public int AddXY(object xValue, object yValue)
        {
            Add(new DataPoint { AxisLabel = Convert.ToString(xValue), YValues = new[] { Convert.ToDouble(yValue) } });
            return Count - 1;
        }
    }

    public class LabelStyleSettings { public Font Font { get; set; } = SystemFonts.DefaultFont; }

    public class Series
    {
        public string Name { get; set; }
        public DataPointCollection Points { get; } = new DataPointCollection();
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Column;
        /// <summary>
        /// Chart2DPieLabelStyle, ShowLabelAsValue and ShowCategoryAsLegend are only stored in this
        /// stub; Dundas places pie labels and legend items by them.
        /// </summary>
        public WinControl.LabelStyle Chart2DPieLabelStyle { get; set; } = WinControl.LabelStyle.Inside;
        public bool ShowLabelAsValue { get; set; }
        public bool ShowCategoryAsLegend { get; set; }
        public LabelStyleSettings LabelStyle { get; } = new LabelStyleSettings();
    }

    /// <summary>The chart's series; adding or clearing repaints the chart.</summary>
    public class SeriesCollection : List<Series>
    {
        internal Control Owner;
        public new void Add(Series s) { base.Add(s); Owner.Invalidate(); }
        public new void Clear() { base.Clear(); Owner.Invalidate(); }
    }

    public class Chart : Control, ISupportInitialize
    {
        static readonly Color[] Palette = { Color.SteelBlue, Color.Orange, Color.SeaGreen, Color.IndianRed, Color.MediumPurple };
        public SeriesCollection Series { get; }
        public bool SuppressExceptions { get; set; }

        public Chart() { Series = new SeriesCollection { Owner = this }; SetStyle(ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true); }
        public void BeginInit() { }
        public void EndInit() { Invalidate(); }

        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); Paint(e.Graphics, ClientRectangle); }

        /// <summary>Draws the chart onto the given surface at the control's size.</summary>
        public new void Paint(Graphics g) { Paint(g, new Rectangle(0, 0, Math.Max(Width, 1), Math.Max(Height, 1))); }

        void Paint(Graphics g, Rectangle r)
        {
            if (Series.Count == 0) return;
            using (var text = new SolidBrush(ForeColor))
                foreach (var s in Series)
                {
                    var pts = s.Points; double total = 0, max = 0;
                    foreach (var p in pts) { total += Math.Max(0, p.YValues[0]); max = Math.Max(max, p.YValues[0]); }
                    var font = s.LabelStyle.Font ?? Font;
                    // Only Pie gets its own drawing; Column, Bar and Line all draw as vertical
                    // columns here, whereas Dundas draws bars horizontally and lines as connected
                    // points.
                    if (s.ChartType == SeriesChartType.Pie)
                    {
                        int d = Math.Max(1, Math.Min(r.Width, r.Height - 2 * font.Height) - 8);
                        var box = new Rectangle(r.X + (r.Width - d) / 2, r.Y + font.Height, d, d);
                        float start = -90;
                        for (int i = 0; i < pts.Count; i++)
                        {
                            float sweep = total > 0 ? (float)(360 * Math.Max(0, pts[i].YValues[0]) / total) : 0;
                            using (var b = new SolidBrush(ColorOf(pts[i], i))) if (sweep > 0) g.FillPie(b, box, start, sweep);
                            start += sweep;
                        }
                        if (total == 0) g.DrawEllipse(Pens.Gray, box);
                        string legend = "";
                        foreach (var p in pts) legend += (legend.Length > 0 ? "  " : "") + p.AxisLabel + ": " + p.YValues[0];
                        g.DrawString(legend, font, text, r.X + 2, box.Bottom + 2);
                    }
                    else
                    {
                        int n = Math.Max(pts.Count, 1), w = Math.Max(1, r.Width / n);
                        for (int i = 0; i < pts.Count; i++)
                        {
                            int h = max > 0 ? (int)((r.Height - font.Height) * pts[i].YValues[0] / max) : 0;
                            using (var b = new SolidBrush(ColorOf(pts[i], i))) g.FillRectangle(b, r.X + i * w + 1, r.Bottom - font.Height - h, w - 2, h);
                            g.DrawString(pts[i].AxisLabel, font, text, r.X + i * w, r.Bottom - font.Height);
                        }
                    }
                }
        }

        static Color ColorOf(DataPoint p, int i) { return p.Color.IsEmpty ? Palette[i % Palette.Length] : p.Color; }
    }
}
