// Stand-in for System.Windows.Forms.DataVisualization: the chart elements, collections and enums that the
// tree calls. Each element keeps its values in a property bag and asks its chart to redraw when one changes.
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Runtime.CompilerServices;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public enum AxisArrowStyle { None, Triangle, SharpTriangle, Lines }
    public enum ChartColorPalette { None, Bright, Grayscale, Excel, Light, Pastel, EarthTones, SemiTransparent, Berry, Chocolate, Fire, SeaGreen, BrightPastel }
    public enum ChartDashStyle { NotSet, Dash, DashDot, DashDotDot, Dot, Solid }
    public enum DateTimeIntervalType { Auto, Number, Years, Months, Weeks, Days, Hours, Minutes, Seconds, Milliseconds, NotSet }
    public enum Docking { Top, Right, Bottom, Left }
    public enum GradientStyle { None, LeftRight, TopBottom, Center, DiagonalLeft, DiagonalRight, HorizontalCenter, VerticalCenter }
    [Flags]
    public enum LabelAutoFitStyles { None = 0, IncreaseFont = 1, DecreaseFont = 2, StaggeredLabels = 4, LabelsAngleStep30 = 8, LabelsAngleStep45 = 16, LabelsAngleStep90 = 32, WordWrap = 64 }
    public enum LegendSeparatorStyle { None, Line, ThickLine, DoubleLine, DashLine, DotLine, GradientLine, ThickGradientLine }
    public enum LightStyle { None, Simplistic, Realistic }
    public enum SeriesChartType
    {
        Point, FastPoint, Bubble, Line, Spline, StepLine, FastLine, Bar, StackedBar, StackedBar100, Column, StackedColumn, StackedColumn100,
        Area, SplineArea, StackedArea, StackedArea100, Pie, Doughnut, Stock, Candlestick, Range, SplineRange, RangeBar, RangeColumn, Radar, Polar,
        ErrorBar, BoxPlot, Renko, ThreeLineBreak, Kagi, PointAndFigure, Funnel, Pyramid
    }
    public enum TextStyle { Default, Shadow, Emboss, Embed, Frame }

    /// <summary>A part of a chart. Its values live in a bag; setting one redraws the chart it belongs to.</summary>
    public abstract class ChartElement
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        Chart chart;
        internal virtual Chart Chart { get => chart; set => chart = value; }
        protected T Get<T>(T initial = default(T), [CallerMemberName] string name = null) => values.TryGetValue(name, out var v) ? (T)v : initial;
        protected void Set<T>(T value, [CallerMemberName] string name = null) { values[name] = value; Chart?.Invalidate(); }
    }

    public abstract class ChartNamedElement : ChartElement
    {
        public virtual string Name { get => Get(""); set => Set(value); }
    }

    /// <summary>Elements of a chart, also found by name.</summary>
    public class ChartNamedElementCollection<T> : Collection<T> where T : ChartNamedElement
    {
        internal readonly Chart Chart;
        internal ChartNamedElementCollection(Chart chart) { Chart = chart; }
        public T this[string name] => this.FirstOrDefault(e => e.Name == name) ?? throw new ArgumentException("No element named '" + name + "' in the collection.");
        /// <summary>
        /// Names are not checked for duplicates here, unlike the real chart, which throws
        /// ArgumentException when an element with the same name is already in the collection; with
        /// duplicates, the name indexer returns the first one.
        /// </summary>
        protected override void InsertItem(int index, T item) { item.Chart = Chart; base.InsertItem(index, item); Chart?.Invalidate(); }
        /// <summary>
        /// Clear goes through ClearItems, which these named collections do not override, so
        /// clearing series, areas, legends or titles does not redraw the chart in this stub,
        /// whereas the real chart redraws.
        /// </summary>
        protected override void RemoveItem(int index) { base.RemoveItem(index); Chart?.Invalidate(); }
    }

    public class ChartAreaCollection : ChartNamedElementCollection<ChartArea> { internal ChartAreaCollection(Chart c) : base(c) { } }
    public class LegendCollection : ChartNamedElementCollection<Legend> { internal LegendCollection(Chart c) : base(c) { } }
    public class TitleCollection : ChartNamedElementCollection<Title> { internal TitleCollection(Chart c) : base(c) { } }
    public class SeriesCollection : ChartNamedElementCollection<Series>
    {
        internal SeriesCollection(Chart c) : base(c) { }
        public Series Add(string name) { var s = new Series { Name = name }; Add(s); return s; }
    }

    /// <summary>What a point or a series looks like.</summary>
    public class DataPointCustomProperties : ChartNamedElement
    {
        public Color Color { get => Get(Color.Empty); set => Set(value); }
        public Color BackSecondaryColor { get => Get(Color.Empty); set => Set(value); }
        public GradientStyle BackGradientStyle { get => Get(GradientStyle.None); set => Set(value); }
        public string LegendText { get => Get(""); set => Set(value); }
        public string CustomProperties { get => Get(""); set => Set(value); }
        public Color MarkerBorderColor { get => Get(Color.Empty); set => Set(value); }
        public string AxisLabel { get => Get(""); set => Set(value); }
    }

    public class DataPoint : DataPointCustomProperties
    {
        /// <summary>
        /// X and Y are plain properties rather than bag values, so changing them on a point already
        /// in a series does not invalidate the chart in this stub; the real chart redraws.
        /// </summary>
        public double XValue { get; set; }
        public double[] YValues { get; set; } = new double[] { 0 };
    }

    public class DataPointCollection : Collection<DataPoint>
    {
        readonly Series series;
        internal DataPointCollection(Series s) { series = s; }
        /// <summary>A text X becomes the point's axis label; a number its X value.</summary>
        public int AddXY(object xValue, params object[] yValue)
        {
            var p = new DataPoint { YValues = yValue.Select(ToDouble).ToArray() };
            // A DateTime X becomes its text as an axis label here, with XValue left at 0, whereas
            // the real chart keeps a date as a number (its ToOADate value) in XValue.
            if (xValue is string || xValue is DateTime) p.AxisLabel = Convert.ToString(xValue); else p.XValue = ToDouble(xValue);
            Add(p);
            return Count - 1;
        }
        internal static double ToDouble(object v) => v == null || v is DBNull ? 0 : Convert.ToDouble(v);
        protected override void InsertItem(int index, DataPoint item) { item.Chart = series.Chart; base.InsertItem(index, item); series.Chart?.Invalidate(); }
        protected override void ClearItems() { base.ClearItems(); series.Chart?.Invalidate(); }
    }

    public class Series : DataPointCustomProperties
    {
        public Series() { Points = new DataPointCollection(this); }
        public DataPointCollection Points { get; }
        public SeriesChartType ChartType { get => Get(SeriesChartType.Column); set => Set(value); }
        public string ChartArea { get => Get(""); set => Set(value); }
        public string Legend { get => Get(""); set => Set(value); }
        public int ShadowOffset { get => Get(0); set => Set(value); }
        /// <summary>Column of the data source that gives the X values (or labels).</summary>
        public string XValueMember { get => Get(""); set => Set(value); }
        /// <summary>Comma-separated columns of the data source that give the Y values.</summary>
        public string YValueMembers { get => Get(""); set => Set(value); }
    }

    public class LabelStyle : ChartElement
    {
        public int Angle { get => Get(0); set => Set(value); }
        public Font Font { get => Get(new Font("Microsoft Sans Serif", 8F)); set => Set(value); }
        public string Format { get => Get(""); set => Set(value); }
        public double Interval { get => Get(0.0); set => Set(value); }
    }

    public class Grid : ChartElement
    {
        public bool Enabled { get => Get(true); set => Set(value); }
        public ChartDashStyle LineDashStyle { get => Get(ChartDashStyle.Solid); set => Set(value); }
    }

    public class Axis : ChartElement
    {
        public LabelStyle LabelStyle { get; } = new LabelStyle();
        public Grid MajorGrid { get; } = new Grid();
        public Grid MinorGrid { get; } = new Grid { Enabled = false };
        public AxisArrowStyle ArrowStyle { get => Get(AxisArrowStyle.None); set => Set(value); }
        public Color InterlacedColor { get => Get(Color.LightGray); set => Set(value); }
        public double Interval { get => Get(0.0); set => Set(value); }
        public DateTimeIntervalType IntervalType { get => Get(DateTimeIntervalType.Auto); set => Set(value); }
        public bool IsInterlaced { get => Get(false); set => Set(value); }
        public bool IsLabelAutoFit { get => Get(true); set => Set(value); }
        public int LabelAutoFitMinFontSize { get => Get(6); set => Set(value); }
        public LabelAutoFitStyles LabelAutoFitStyle { get => Get(LabelAutoFitStyles.None); set => Set(value); }
        public ChartDashStyle LineDashStyle { get => Get(ChartDashStyle.Solid); set => Set(value); }
    }

    public class ChartArea3DStyle : ChartElement
    {
        public bool Enable3D { get => Get(false); set => Set(value); }
        public int Inclination { get => Get(30); set => Set(value); }
        public bool IsRightAngleAxes { get => Get(true); set => Set(value); }
        public LightStyle LightStyle { get => Get(LightStyle.Simplistic); set => Set(value); }
        public int Perspective { get => Get(0); set => Set(value); }
        public int PointDepth { get => Get(100); set => Set(value); }
        public int PointGapDepth { get => Get(100); set => Set(value); }
        public int Rotation { get => Get(30); set => Set(value); }
        public int WallWidth { get => Get(7); set => Set(value); }
    }

    public class ChartArea : ChartNamedElement
    {
        public ChartArea3DStyle Area3DStyle { get; } = new ChartArea3DStyle();
        public Axis AxisX { get; } = new Axis();
        public Axis AxisY { get; } = new Axis();
        public Axis AxisY2 { get; } = new Axis();
        public Color BackColor { get => Get(Color.Empty); set => Set(value); }
        public int ShadowOffset { get => Get(0); set => Set(value); }
        internal override Chart Chart
        {
            get => base.Chart;
            set
            {
                base.Chart = value;
                // Only these parts are given the chart, so setting a property on AxisX.MinorGrid
                // or on AxisY2's label style and grids does not redraw in this stub, unlike the
                // real chart.
                foreach (var part in new ChartElement[] { Area3DStyle, AxisX, AxisY, AxisY2, AxisX.LabelStyle, AxisY.LabelStyle, AxisX.MajorGrid, AxisY.MajorGrid, AxisY.MinorGrid })
                    part.Chart = value;
            }
        }
    }

    /// <summary>Box, border and shadow that titles and legends share.</summary>
    public abstract class TextBoxElement : ChartNamedElement
    {
        public Color BackColor { get => Get(Color.Empty); set => Set(value); }
        public Color BackSecondaryColor { get => Get(Color.Empty); set => Set(value); }
        public GradientStyle BackGradientStyle { get => Get(GradientStyle.None); set => Set(value); }
        public Color BorderColor { get => Get(Color.Empty); set => Set(value); }
        public ChartDashStyle BorderDashStyle { get => Get(ChartDashStyle.NotSet); set => Set(value); }
        public int BorderWidth { get => Get(1); set => Set(value); }
        public Docking Docking { get => Get(Docking.Top); set => Set(value); }
        public Font Font { get => Get(new Font("Microsoft Sans Serif", 8F)); set => Set(value); }
        public Color ForeColor { get => Get(Color.Black); set => Set(value); }
        public Color ShadowColor { get => Get(Color.FromArgb(128, 0, 0, 0)); set => Set(value); }
        public int ShadowOffset { get => Get(0); set => Set(value); }
    }

    public class Title : TextBoxElement
    {
        public string Text { get => Get(""); set => Set(value); }
        public ContentAlignment Alignment { get => Get(ContentAlignment.MiddleCenter); set => Set(value); }
        public string DockedToChartArea { get => Get(""); set => Set(value); }
        public bool IsDockedInsideChartArea { get => Get(true); set => Set(value); }
        public TextStyle TextStyle { get => Get(TextStyle.Default); set => Set(value); }
        public bool Visible { get => Get(true); set => Set(value); }
    }

    public class Legend : TextBoxElement
    {
        public Legend() { Docking = Docking.Right; }
        public bool Enabled { get => Get(true); set => Set(value); }
        public StringAlignment Alignment { get => Get(StringAlignment.Near); set => Set(value); }
        public int AutoFitMinFontSize { get => Get(7); set => Set(value); }
        public LegendSeparatorStyle HeaderSeparator { get => Get(LegendSeparatorStyle.None); set => Set(value); }
        public string Title { get => Get(""); set => Set(value); }
        public StringAlignment TitleAlignment { get => Get(StringAlignment.Center); set => Set(value); }
        public Color TitleBackColor { get => Get(Color.Empty); set => Set(value); }
        public Font TitleFont { get => Get(new Font("Microsoft Sans Serif", 8F, FontStyle.Bold)); set => Set(value); }
        public Color TitleForeColor { get => Get(Color.Black); set => Set(value); }
        public LegendSeparatorStyle TitleSeparator { get => Get(LegendSeparatorStyle.None); set => Set(value); }
        public Color TitleSeparatorColor { get => Get(Color.Black); set => Set(value); }
    }

    public class HitTestResult
    {
        public Series Series { get; internal set; }
    }

    /// <summary>Prints the chart through a PrintDocument, as drawn on the screen, fitted into the page margins.</summary>
    public class PrintingManager : IDisposable
    {
        readonly Chart chart;
        readonly PrintDocument PrintDocument = new PrintDocument { DocumentName = "Chart" };
        internal PrintingManager(Chart chart)
        {
            this.chart = chart;
            PrintDocument.PrintPage += (s, e) => chart.Render(e.Graphics, e.MarginBounds);
        }
        public void Print(bool showPrintDialog)
        {
            if (showPrintDialog)
                using (var d = new PrintDialog { Document = PrintDocument, UseEXDialog = true })
                    if (d.ShowDialog(chart) != DialogResult.OK) return;
            PrintDocument.Print();
        }
        public void PageSetup() { using (var d = new PageSetupDialog { Document = PrintDocument }) d.ShowDialog(chart); }
        public void PrintPreview() { using (var d = new PrintPreviewDialog { Document = PrintDocument }) d.ShowDialog(chart); }
        public void Dispose() => PrintDocument.Dispose();
    }
}
