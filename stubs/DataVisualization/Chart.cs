// Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono's throws NotImplementedException): a chart control that holds the areas, legends, series and points it is given and draws the points plainly as columns.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum ChartColorPalette { None, Bright }

    /// <summary>Draws each series' points as columns side by side at each X (the series' default
    /// chart type), the X labels under them, a Y scale and, with a legend, the series names.</summary>
    public class Chart : Control, ISupportInitialize
    {
        static readonly Color[] Colors = { Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal, Color.Yellow, Color.Gray, Color.Aqua, Color.Navy };

        public Chart()
        {
            Series = new SeriesCollection(this);
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
        }

        public Named<ChartArea> ChartAreas { get; } = new Named<ChartArea>();
        public Named<Legend> Legends { get; } = new Named<Legend>();
        public SeriesCollection Series { get; }
        public ChartColorPalette Palette { get; set; }
        /// <summary>Kept; no series here names members to bind, so points are those added.</summary>
        public object DataSource { get; set; }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            var shown = Series.Where(s => ChartAreas.Contains(s.ChartArea ?? "")).ToList();
            int count = shown.Count == 0 ? 0 : shown.Max(s => s.Points.Count);
            double max = Math.Max(1, shown.SelectMany(s => s.Points).Select(p => p.YValues[0]).DefaultIfEmpty().Max());
            var plot = new Rectangle(40, 10, Width - (Legends.Count > 0 ? 150 : 50), Height - 40);
            if (plot.Width <= 0 || plot.Height <= 0) return;
            g.FillRectangle(Brushes.White, plot);
            double step = Math.Pow(10, Math.Floor(Math.Log10(max)));   // Y scale lines at a round step
            for (double y = 0; y <= max; y += step)
            {
                int py = plot.Bottom - (int)(y / max * plot.Height);
                g.DrawLine(Pens.LightGray, plot.Left, py, plot.Right, py);
                g.DrawString(y.ToString(), Font, Brushes.Black, 2, py - Font.Height / 2);
            }
            g.DrawRectangle(Pens.Black, plot);
            if (count == 0) return;
            float slot = (float)plot.Width / count, bar = slot * 0.8f / shown.Count;
            int interval = Math.Max(1, (int)(ChartAreas.Count > 0 ? ChartAreas[0].AxisX.Interval : 1));
            for (int i = 0; i < count; i++)
            {
                for (int s = 0; s < shown.Count; s++)
                {
                    if (i >= shown[s].Points.Count) continue;
                    float h = (float)(shown[s].Points[i].YValues[0] / max * plot.Height);
                    using (var brush = new SolidBrush(Colors[s % Colors.Length]))
                        g.FillRectangle(brush, plot.Left + i * slot + slot * 0.1f + s * bar, plot.Bottom - h, bar, h);
                }
                var label = shown.Select(x => i < x.Points.Count ? x.Points[i].AxisLabel : null).FirstOrDefault(l => l != null);
                if (i % interval == 0 && label != null)
                    g.DrawString(label, Font, Brushes.Black, plot.Left + i * slot, plot.Bottom + 4 + (i / interval % 2) * Font.Height);
            }
            if (Legends.Count == 0) return;
            for (int s = 0; s < shown.Count; s++)
            {
                using (var brush = new SolidBrush(Colors[s % Colors.Length]))
                    g.FillRectangle(brush, plot.Right + 10, plot.Top + s * 20, 12, 12);
                g.DrawString(shown[s].Name, Font, Brushes.Black, plot.Right + 26, plot.Top + s * 20);
            }
        }
    }

    /// <summary>Items by position or by name.</summary>
    public class Named<T> : KeyedCollection<string, T> where T : INamed
    {
        protected override string GetKeyForItem(T item) => item.Name;
    }

    public interface INamed
    {
        string Name { get; }
    }

    /// <summary>The chart's series; a change redraws the chart.</summary>
    public class SeriesCollection : Named<Series>
    {
        readonly Chart chart;

        internal SeriesCollection(Chart chart) { this.chart = chart; }

        /// <summary>Adds a series of that name in the first chart area and legend.</summary>
        public Series Add(string name)
        {
            var series = new Series { Name = name, ChartArea = chart.ChartAreas.FirstOrDefault()?.Name, Legend = chart.Legends.FirstOrDefault()?.Name };
            Add(series);
            return series;
        }

        protected override void InsertItem(int index, Series item)
        {
            item.Chart = chart;
            base.InsertItem(index, item);
            chart.Invalidate();
        }

        protected override void ClearItems()
        {
            base.ClearItems();
            chart.Invalidate();
        }
    }

    public class ChartArea : INamed
    {
        public string Name { get; set; }
        public Axis AxisX { get; } = new Axis();
    }

    public class Axis
    {
        /// <summary>Every how many points a label is drawn (0: every one).</summary>
        public double Interval { get; set; }
    }

    public class Legend : INamed
    {
        public string Name { get; set; }
        public Collection<LegendItem> CustomItems { get; } = new Collection<LegendItem>();
    }

    public class LegendItem
    {
        public Collection<LegendCell> Cells { get; } = new Collection<LegendCell>();
    }

    public class LegendCell
    {
        public string Name { get; set; }
    }

    public class Series : INamed
    {
        public Series() { Points = new DataPointCollection(this); }

        public string Name { get; set; }
        public string ChartArea { get; set; }
        public string Legend { get; set; }
        public string XValueMember { get; set; }
        public string YValueMembers { get; set; }
        public DataPointCollection Points { get; }
        internal Chart Chart;
    }

    public class DataPoint
    {
        public string AxisLabel { get; set; }
        public double[] YValues { get; set; }
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        readonly Series series;

        internal DataPointCollection(Series series) { this.series = series; }

        /// <summary>A point at the next position, its X shown as its label.</summary>
        public int AddXY(object xValue, params object[] yValue)
        {
            Add(new DataPoint { AxisLabel = Convert.ToString(xValue), YValues = yValue.Select(y => Convert.ToDouble(y)).ToArray() });
            series.Chart?.Invalidate();
            return Count - 1;
        }
    }
}
