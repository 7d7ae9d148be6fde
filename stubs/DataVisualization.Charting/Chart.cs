// Stand-in for the chart renderer System.Windows.Forms.DataVisualization.Charting: Mono 6.8 ships it as an
// empty skeleton (BeginInit, ChartAreas.Add and Series.Add throw, Legends and Titles are Nothing). Only
// what the project calls (F_R_Performances' reaction-time chart). The Chart paints plainly: the first
// chart area's background, its axes with the set line width, the Y axis marked every Interval with its
// title, each series' points scaled to the area in a colour of its own, and each legend as a box that
// lists its series in the legend's fore and back colours. Adding an element whose name is taken throws.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    /// <summary>
    /// Paints a simple point chart on a WinForms control. Legends are stacked at the right and
    /// narrow the plot, and the first chart area gets its axes, grid lines, labels and the series'
    /// points. Adding or clearing elements or points repaints the control. SeriesChartType offers
    /// only Point here, where the library's enum lists many chart types, and every series is drawn
    /// as points whatever its type.
    /// </summary>
    public enum SeriesChartType { Point }

    public class Chart : Control, ISupportInitialize
    {
        private static readonly Color[] Palette = { Color.SteelBlue, Color.OrangeRed, Color.SeaGreen, Color.DarkViolet, Color.Goldenrod };

        public Chart()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint
                | ControlStyles.OptimizedDoubleBuffer, true);
            ChartAreas = new ChartAreaCollection(this);
            Legends = new LegendCollection(this);
            Series = new SeriesCollection(this);
            Titles = new TitleCollection(this);
        }

        public ChartAreaCollection ChartAreas { get; }
        public LegendCollection Legends { get; }
        public SeriesCollection Series { get; }
        public TitleCollection Titles { get; }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            var g = e.Graphics;
            g.Clear(BackColor);
            var plot = new Rectangle(0, 0, Width - 1, Height - 1);
            plot = PaintLegends(g, plot);
            if (ChartAreas.Count > 0) PaintArea(g, ChartAreas[0], plot);
        }

        private Color ColorOf(Series s) => Palette[Series.IndexOf(s) % Palette.Length];

        // Legends stand one under another at the right. A series without a legend name goes to the legend
        // named as the series, else to the first.
        private Rectangle PaintLegends(Graphics g, Rectangle plot)
        {
            if (Legends.Count == 0) return plot;
            Func<Series, Legend> legendOf = s => Legends.FirstOrDefault(l => l.Name == (string.IsNullOrEmpty(s.Legend) ? s.Name : s.Legend))
                ?? (string.IsNullOrEmpty(s.Legend) ? Legends[0] : null);
            var lists = Legends.Select(l => Series.Where(s => legendOf(s) == l).ToList()).ToList();
            float width = 0;
            foreach (var s in Series) width = Math.Max(width, g.MeasureString(s.Name, Font).Width);
            int w = (int)width + 24, lineH = Font.Height + 2, y = 4;
            for (int i = 0; i < Legends.Count; i++)
            {
                if (lists[i].Count == 0) continue;
                var box = new Rectangle(plot.Right - w - 2, y, w, lists[i].Count * lineH + 4);
                using (var back = new SolidBrush(Legends[i].BackColor)) g.FillRectangle(back, box);
                using (var fore = new SolidBrush(Legends[i].ForeColor))
                    for (int k = 0; k < lists[i].Count; k++)
                    {
                        int ty = box.Y + 2 + k * lineH;
                        using (var mark = new SolidBrush(ColorOf(lists[i][k]))) g.FillEllipse(mark, box.X + 4, ty + lineH / 2 - 4, 8, 8);
                        g.DrawString(lists[i][k].Name, Font, fore, box.X + 16, ty);
                    }
                y = box.Bottom + 4;
            }
            return new Rectangle(plot.X, plot.Y, plot.Width - w - 6, plot.Height);
        }

        private void PaintArea(Graphics g, ChartArea area, Rectangle bounds)
        {
            var series = Series.Where(s => string.IsNullOrEmpty(s.ChartArea) || s.ChartArea == area.Name).ToList();
            var points = series.SelectMany(s => s.Points).ToList();
            double xMin = points.Count > 0 ? points.Min(p => p.XValue) : 0, xMax = points.Count > 0 ? points.Max(p => p.XValue) : 1;
            double yMin = Math.Min(0, points.Count > 0 ? points.Min(p => p.YValues[0]) : 0);
            double yMax = Math.Max(points.Count > 0 ? points.Max(p => p.YValues[0]) : 1, yMin + 1e-9);
            double step = area.AxisY.Interval > 0 ? area.AxisY.Interval : (yMax - yMin) / 5;
            yMax = Math.Ceiling(yMax / step) * step;
            if (yMax <= yMin) yMax = yMin + step;
            xMin -= 1; xMax += 1;

            int left = bounds.X + 44 + (string.IsNullOrEmpty(area.AxisY.Title) ? 0 : Font.Height);
            var plot = Rectangle.FromLTRB(left, bounds.Y + 8, bounds.Right - 4, bounds.Bottom - Font.Height - 8);
            if (plot.Width <= 0 || plot.Height <= 0) return;
            using (var back = new SolidBrush(area.BackColor)) g.FillRectangle(back, plot);
            Func<double, float> px = x => (float)(plot.X + (x - xMin) / (xMax - xMin) * plot.Width);
            Func<double, float> py = y => (float)(plot.Bottom - (y - yMin) / (yMax - yMin) * plot.Height);

            using (var grid = new Pen(Color.LightGray))
            using (var text = new SolidBrush(ForeColor))
            {
                int marks = (int)((yMax - yMin) / step);
                int every = Math.Max(1, marks / Math.Max(1, plot.Height / (Font.Height + 2)));
                for (int i = 0; i <= marks; i += every)
                {
                    double v = yMin + i * step;
                    g.DrawLine(grid, plot.X, py(v), plot.Right, py(v));
                    var label = v.ToString("0.##");
                    g.DrawString(label, Font, text, plot.X - g.MeasureString(label, Font).Width - 2, py(v) - Font.Height / 2);
                }
                for (int x = (int)Math.Ceiling(xMin + 1); x <= xMax - 1; x++)
                    g.DrawString(x.ToString(), Font, text, px(x) - g.MeasureString(x.ToString(), Font).Width / 2, plot.Bottom + 2);
                if (!string.IsNullOrEmpty(area.AxisY.Title))
                {
                    var state = g.Save();
                    g.TranslateTransform(bounds.X + 2, plot.Y + plot.Height / 2f);
                    g.RotateTransform(-90);
                    var size = g.MeasureString(area.AxisY.Title, Font);
                    g.DrawString(area.AxisY.Title, Font, text, -size.Width / 2, 0);
                    g.Restore(state);
                }
            }
            using (var axisX = new Pen(ForeColor, Math.Max(1, area.AxisX.LineWidth)))
                g.DrawLine(axisX, plot.X, plot.Bottom, plot.Right, plot.Bottom);
            using (var axisY = new Pen(ForeColor, Math.Max(1, area.AxisY.LineWidth)))
                g.DrawLine(axisY, plot.X, plot.Y, plot.X, plot.Bottom);

            foreach (var s in series)
                using (var mark = new SolidBrush(ColorOf(s)))
                    foreach (var p in s.Points)
                        g.FillEllipse(mark, px(p.XValue) - 3, py(p.YValues[0]) - 3, 7, 7);
        }
    }

    public abstract class ChartNamedElement
    {
        public string Name { get; set; }
    }

    public class ChartArea : ChartNamedElement
    {
        public Color BackColor { get; set; } = Color.Empty;
        public Axis AxisX { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
    }

    public class Axis
    {
        public int LineWidth { get; set; } = 1;
        public double Interval { get; set; }
        public string Title { get; set; } = "";
    }

    public class Legend : ChartNamedElement
    {
        public Color ForeColor { get; set; } = Color.Black;
        public Color BackColor { get; set; } = Color.Empty;
    }

    /// <summary>
    /// A title here holds only a name and is never painted; the library's Title also carries text,
    /// font and docking and is drawn on the chart.
    /// </summary>
    public class Title : ChartNamedElement { }

    public class Series : ChartNamedElement
    {
        public Series() { Points = new DataPointCollection(this); }

        internal Chart Chart;
        public string ChartArea { get; set; } = "";
        public string Legend { get; set; } = "";
        /// <summary>
        /// Defaults to Point here, where the library's Series defaults to Column; the painter
        /// ignores this value.
        /// </summary>
        public SeriesChartType ChartType { get; set; } = SeriesChartType.Point;
        public DataPointCollection Points { get; }
    }

    public class DataPoint
    {
        public double XValue { get; set; }
        public double[] YValues { get; set; }
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        private readonly Series series;
        internal DataPointCollection(Series series) { this.series = series; }

        public int AddXY(double xValue, double yValue)
        {
            Add(new DataPoint { XValue = xValue, YValues = new[] { yValue } });
            return Count - 1;
        }

        protected override void InsertItem(int index, DataPoint item) { base.InsertItem(index, item); series.Chart?.Invalidate(); }
        protected override void ClearItems() { base.ClearItems(); series.Chart?.Invalidate(); }
    }

    // A chart's elements, found by index or by name; a name may stand only once.
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        protected readonly Chart Chart;
        internal ChartNamedElementCollection(Chart chart) { Chart = chart; }

        public T this[string name] => this.FirstOrDefault(e => e.Name == name)
            ?? throw new ArgumentException("No chart element is named '" + name + "'.");

        protected override void InsertItem(int index, T item)
        {
            if (this.Any(e => e.Name == item.Name)) throw new ArgumentException("A chart element named '" + item.Name + "' already exists.");
            base.InsertItem(index, item);
            Chart.Invalidate();
        }

        protected override void ClearItems() { base.ClearItems(); Chart.Invalidate(); }
    }

    public class ChartAreaCollection : ChartNamedElementCollection<ChartArea>
    {
        internal ChartAreaCollection(Chart chart) : base(chart) { }
    }

    public class LegendCollection : ChartNamedElementCollection<Legend>
    {
        internal LegendCollection(Chart chart) : base(chart) { }

        public Legend Add(string name)
        {
            var legend = new Legend { Name = name };
            Add(legend);
            return legend;
        }
    }

    public class TitleCollection : ChartNamedElementCollection<Title>
    {
        internal TitleCollection(Chart chart) : base(chart) { }
    }

    public class SeriesCollection : ChartNamedElementCollection<Series>
    {
        internal SeriesCollection(Chart chart) : base(chart) { }

        public Series Add(string name)
        {
            var series = new Series { Name = name };
            Add(series);
            return series;
        }

        protected override void InsertItem(int index, Series item) { base.InsertItem(index, item); item.Chart = Chart; }
    }
}
