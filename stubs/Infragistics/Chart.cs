// Stand-in for the Infragistics chart (Infragistics.Win.UltraWinChart, Infragistics.UltraChart.*): the members the
// Tracker client uses. The chart draws its bound table simply: the first text column labels the items, the first
// numeric column gives their values, as columns, bars, an area, a line or pie slices in the custom skin's colours.
// Axis settings only keep their values.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Shared.Styles
{
    public enum AxisItemLabelFormat { None, ItemLabel, DataValue }
    public enum TextOrientation { Horizontal, VerticalLeftFacing }
    public enum GradientStyle { None, Horizontal }
    public enum ColorModels { Default, CustomSkin }
    public enum ChartType { ColumnChart, BarChart, PieChart, AreaChart, LineChart }
}

namespace Infragistics.UltraChart.Resources.Appearance
{
    public class PaintElement
    {
        internal readonly Color fill;
        /// <summary>
        /// The stop colour and gradient style are ignored, so every item is painted in its solid
        /// fill colour, where the library's paint element can blend from the fill to the stop
        /// colour.
        /// </summary>
        public PaintElement(Color fill, Color fillStop, GradientStyle style) { this.fill = fill; }
    }

    public class SkinAppearance
    {
        /// <summary>
        /// ApplyRowWise is only kept: colours here always go by item, cycling through the skin's
        /// colours from the first one.
        /// </summary>
        public bool ApplyRowWise { get; set; }
        public PaintElement[] PaintElement { get; set; }
    }

    public class ColorAppearance
    {
        private readonly SkinAppearance skin = new SkinAppearance();
        public SkinAppearance Skin { get { return skin; } }
        public ColorModels ModelStyle { get; set; }
    }

    public class AxisLabelAppearance
    {
        public bool Flip { get; set; }
        public StringAlignment HorizontalAlign { get; set; }
        public AxisItemLabelFormat ItemFormat { get; set; }
        public string ItemFormatString { get; set; }
        public TextOrientation Orientation { get; set; }
        public int OrientationAngle { get; set; }
        public string SeriesFormatString { get; set; }
        public StringAlignment VerticalAlign { get; set; }
    }

    public class ScrollScaleAppearance
    {
        public int Height { get; set; }
        public bool Visible { get; set; }
        public int Width { get; set; }
    }

    public class AxisAppearance
    {
        private readonly AxisLabelAppearance labels = new AxisLabelAppearance();
        private readonly ScrollScaleAppearance scrollScale = new ScrollScaleAppearance();
        public AxisLabelAppearance Labels { get { return labels; } }
        public ScrollScaleAppearance ScrollScale { get { return scrollScale; } }
        public double TickmarkInterval { get; set; }
    }

    public class AxisCollection
    {
        private readonly AxisAppearance x = new AxisAppearance(), x2 = new AxisAppearance(), y = new AxisAppearance(),
            y2 = new AxisAppearance(), z = new AxisAppearance(), z2 = new AxisAppearance();
        public AxisAppearance X { get { return x; } }
        public AxisAppearance X2 { get { return x2; } }
        public AxisAppearance Y { get { return y; } }
        public AxisAppearance Y2 { get { return y2; } }
        public AxisAppearance Z { get { return z; } }
        public AxisAppearance Z2 { get { return z2; } }
    }

    public class DataAppearance
    {
        private readonly Control owner;
        internal object dataSource;
        internal string dataMember;
        internal DataAppearance(Control owner) { this.owner = owner; }
        public object DataSource { set { dataSource = value; } }
        public string DataMember { set { dataMember = value; } }
        /// <summary>
        /// DataBind here only asks for a repaint. The table is read afresh at each paint, so rows
        /// added or changed later show at the next repaint even without another DataBind.
        /// </summary>
        public void DataBind() { owner.Invalidate(); }
    }
}

namespace Infragistics.Win.UltraWinChart
{
    public class UltraChart : Control
    {
        private readonly AxisCollection axis = new AxisCollection();
        private readonly ColorAppearance colorModel = new ColorAppearance();
        private readonly DataAppearance data;
        private ChartType chartType;

        public UltraChart()
        {
            data = new DataAppearance(this);
            BackColor = Color.White;
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
        }

        public AxisCollection Axis { get { return axis; } }
        public ColorAppearance ColorModel { get { return colorModel; } }
        public DataAppearance Data { get { return data; } }
        public ChartType ChartType { get { return chartType; } set { chartType = value; Invalidate(); } }
        public Size AutoScrollMargin { get; set; }
        public Size AutoScrollMinSize { get; set; }
        public object ScrollBarImage { get; set; }
        public object UserLayerIndex { get; set; }

        private DataTable Table()
        {
            DataTable t = data.dataSource as DataTable;
            DataSet ds = data.dataSource as DataSet;
            if (ds != null) t = data.dataMember != null && ds.Tables.Contains(data.dataMember) ? ds.Tables[data.dataMember] : ds.Tables.Count > 0 ? ds.Tables[0] : null;
            return t;
        }

        /// <summary>
        /// No axis lines, tick marks, gridlines or legend are painted here, which the library's
        /// chart draws. Only the item labels and values are written as text next to each item.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            DataTable t = Table();
            if (t == null) return;
            DataColumn label = null, value = null;
            foreach (DataColumn c in t.Columns)
            {
                bool numeric = c.DataType != typeof(string) && c.DataType != typeof(DateTime) && c.DataType != typeof(bool) && c.DataType.IsPrimitive || c.DataType == typeof(decimal);
                if (numeric && value == null) value = c;
                else if (!numeric && label == null) label = c;
            }
            // All columns numeric (a month and its hours): the first labels the items, the next gives their values.
            if (label == null && t.Columns.Count > 1) { label = t.Columns[0]; value = t.Columns[1]; }
            if (value == null) return;
            List<string> names = new List<string>();
            List<double> values = new List<double>();
            foreach (DataRow r in t.Rows)
            {
                names.Add(label == null ? Convert.ToString(names.Count + 1) : Convert.ToString(r[label]));
                values.Add(r[value] is DBNull ? 0 : Convert.ToDouble(r[value]));
            }
            if (values.Count == 0) return;
            Color[] colors = { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Teal };
            if (colorModel.ModelStyle == ColorModels.CustomSkin && colorModel.Skin.PaintElement != null && colorModel.Skin.PaintElement.Length > 0)
                colors = Array.ConvertAll(colorModel.Skin.PaintElement, delegate(PaintElement p) { return p.fill; });
            Rectangle area = new Rectangle(10, 10, Math.Max(Width - 20, 1), Math.Max(Height - 40, 1));
            double max = 0, total = 0;
            foreach (double v in values) { max = Math.Max(max, v); total += Math.Max(v, 0); }
            if (chartType == ChartType.PieChart)
            {
                int d = Math.Min(area.Width, area.Height);
                float start = 0;
                for (int i = 0; i < values.Count && total > 0; i++)
                {
                    float sweep = (float)(360 * Math.Max(values[i], 0) / total);
                    using (Brush b = new SolidBrush(colors[i % colors.Length])) e.Graphics.FillPie(b, area.X, area.Y, d, d, start, sweep);
                    e.Graphics.DrawString(names[i] + ": " + values[i], Font, Brushes.Black, area.X + d + 10, area.Y + i * (Font.Height + 2));
                    start += sweep;
                }
                return;
            }
            if (chartType == ChartType.BarChart)
            {
                int band = area.Height / values.Count, left = area.X + area.Width / 4;
                for (int i = 0; i < values.Count; i++)
                {
                    int w = max > 0 ? (int)((area.Right - left) * Math.Max(values[i], 0) / max) : 0;
                    using (Brush b = new SolidBrush(colors[i % colors.Length])) e.Graphics.FillRectangle(b, left, area.Y + i * band + 2, w, Math.Max(band - 4, 1));
                    e.Graphics.DrawString(names[i] + ": " + values[i], Font, Brushes.Black, area.X, area.Y + i * band + 2);
                }
                return;
            }
            int slot = area.Width / values.Count;
            List<Point> line = new List<Point>();
            for (int i = 0; i < values.Count; i++)
            {
                int h = max > 0 ? (int)(area.Height * Math.Max(values[i], 0) / max) : 0;
                Rectangle bar = new Rectangle(area.X + i * slot + 2, area.Bottom - h, Math.Max(slot - 4, 1), h);
                if (chartType == ChartType.ColumnChart)
                    using (Brush b = new SolidBrush(colors[i % colors.Length])) e.Graphics.FillRectangle(b, bar);
                line.Add(new Point(bar.X + bar.Width / 2, bar.Y));
                e.Graphics.DrawString(names[i], Font, Brushes.Black, new RectangleF(bar.X, area.Bottom + 2, slot, Font.Height * 2));
                e.Graphics.DrawString(Convert.ToString(values[i]), Font, Brushes.Black, bar.X, Math.Max(bar.Y - Font.Height, 0));
            }
            // Line and area charts join the values; the area is filled down to the axis.
            if (chartType == ChartType.AreaChart)
            {
                line.Insert(0, new Point(line[0].X, area.Bottom));
                line.Add(new Point(line[line.Count - 1].X, area.Bottom));
                using (Brush b = new SolidBrush(colors[0])) e.Graphics.FillPolygon(b, line.ToArray());
            }
            else if (chartType == ChartType.LineChart && line.Count > 1)
                using (Pen p = new Pen(colors[0], 2)) e.Graphics.DrawLines(p, line.ToArray());
        }
    }
}
