// Stand-in for System.Windows.Forms.DataVisualization: the Chart control. It binds its series to a data
// source (DataBind) and draws its titles, legend, axes and series with GDI+, on the screen, into an image
// (SaveImage) or onto a printed page (Printing).
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Linq;

namespace System.Windows.Forms.DataVisualization.Charting
{
    public class Chart : Control, ISupportInitialize
    {
        readonly List<KeyValuePair<RectangleF, HitTestResult>> hits = new List<KeyValuePair<RectangleF, HitTestResult>>();
        ChartColorPalette palette = ChartColorPalette.BrightPastel;

        public Chart()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.UserPaint | ControlStyles.ResizeRedraw, true);
            ChartAreas = new ChartAreaCollection(this);
            Legends = new LegendCollection(this);
            Series = new SeriesCollection(this);
            Titles = new TitleCollection(this);
            Printing = new PrintingManager(this);
            BackColor = Color.White;
        }

        public ChartAreaCollection ChartAreas { get; }
        public LegendCollection Legends { get; }
        public SeriesCollection Series { get; }
        public TitleCollection Titles { get; }
        public PrintingManager Printing { get; }
        public object DataSource { get; set; }
        public ChartColorPalette Palette { get => palette; set { palette = value; Invalidate(); } }
        /// <summary>Kept for the callers; with no second colour the background stays plain.</summary>
        public GradientStyle BackGradientStyle { get; set; }

        public void BeginInit() { }
        public void EndInit() => Invalidate();

        /// <summary>Fills the points of every series that names its Y columns (YValueMembers) from the rows of DataSource.</summary>
        public void DataBind()
        {
            var source = DataSource is IListSource ls ? ls.GetList() : DataSource;
            var rows = source is IEnumerable e ? e.Cast<object>().ToList() : new List<object>();
            foreach (var s in Series.Where(s => s.YValueMembers != ""))
            {
                var ys = s.YValueMembers.Split(',').Select(m => m.Trim()).ToArray();
                s.Points.Clear();
                foreach (var row in rows)
                {
                    var props = TypeDescriptor.GetProperties(row);
                    Func<string, object> value = m => (props[m] ?? throw new ArgumentException("Column '" + m + "' is not in the data source.")).GetValue(row);
                    s.Points.AddXY(s.XValueMember == "" ? (object)(s.Points.Count + 1.0) : value(s.XValueMember), ys.Select(value).ToArray());
                }
            }
        }

        /// <summary>The series drawn at a point of the control, as last drawn; an empty result elsewhere.</summary>
        public HitTestResult HitTest(int x, int y) =>
            hits.LastOrDefault(h => h.Key.Contains(x, y)).Value ?? new HitTestResult();

        public void SaveImage(string imageFileName, ImageFormat format)
        {
            using (var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
            {
                using (var g = Graphics.FromImage(bmp)) Render(g, new Rectangle(0, 0, bmp.Width, bmp.Height));
                bmp.Save(imageFileName, format);
            }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Render(e.Graphics, ClientRectangle);
        }

        internal void Render(Graphics g, Rectangle bounds)
        {
            hits.Clear();
            g.SmoothingMode = SmoothingMode.AntiAlias;
            using (var b = new SolidBrush(BackColor)) g.FillRectangle(b, bounds);
            RectangleF rest = bounds;
            rest.Inflate(-4, -4);
            foreach (var t in Titles.Where(t => t.Visible && t.Text != "")) rest = DrawTitle(g, t, rest);
            // Only the first enabled legend is drawn here, whereas the library's Chart draws each
            // enabled legend.
            var legend = Legends.FirstOrDefault(l => l.Enabled);
            var items = LegendItems();
            if (legend != null && items.Count > 0) rest = DrawLegend(g, legend, items, rest);
            // Only the first chart area is drawn here, and it gets all the space the titles and
            // legend leave; the library's Chart lays out and draws every area in the collection.
            if (ChartAreas.Count > 0 && rest.Width > 10 && rest.Height > 10) DrawArea(g, ChartAreas[0], rest);
        }

        // Colours of the palettes, by the names of the palettes.
        static readonly Dictionary<ChartColorPalette, Color[]> Palettes = new Dictionary<ChartColorPalette, Color[]>
        {
            [ChartColorPalette.BrightPastel] = new[] { Color.CornflowerBlue, Color.SandyBrown, Color.IndianRed, Color.SteelBlue, Color.Silver, Color.MidnightBlue, Color.Khaki, Color.DeepSkyBlue },
            [ChartColorPalette.Bright] = new[] { Color.Green, Color.Blue, Color.Purple, Color.Lime, Color.Fuchsia, Color.Teal, Color.Yellow, Color.Red },
            [ChartColorPalette.Grayscale] = new[] { Color.FromArgb(60, 60, 60), Color.Gray, Color.DarkGray, Color.Silver, Color.LightGray, Color.DimGray },
            [ChartColorPalette.Excel] = new[] { Color.SlateBlue, Color.Brown, Color.LightYellow, Color.LightCyan, Color.Indigo, Color.Salmon, Color.RoyalBlue, Color.Lavender },
            [ChartColorPalette.Light] = new[] { Color.Lavender, Color.LavenderBlush, Color.PeachPuff, Color.LemonChiffon, Color.MistyRose, Color.Honeydew, Color.AliceBlue, Color.WhiteSmoke },
            [ChartColorPalette.Pastel] = new[] { Color.SkyBlue, Color.LimeGreen, Color.MediumOrchid, Color.LightCoral, Color.SteelBlue, Color.YellowGreen, Color.Turquoise, Color.HotPink },
            [ChartColorPalette.EarthTones] = new[] { Color.Sienna, Color.Olive, Color.Peru, Color.DarkKhaki, Color.SaddleBrown, Color.Tan, Color.DarkGoldenrod, Color.Goldenrod },
            [ChartColorPalette.SemiTransparent] = new[] { Color.FromArgb(150, 255, 0, 0), Color.FromArgb(150, 0, 128, 0), Color.FromArgb(150, 0, 0, 255), Color.FromArgb(150, 255, 165, 0), Color.FromArgb(150, 128, 0, 128), Color.FromArgb(150, 0, 128, 128) },
            [ChartColorPalette.Berry] = new[] { Color.BlueViolet, Color.MediumOrchid, Color.RoyalBlue, Color.MediumVioletRed, Color.Blue, Color.Purple, Color.Orchid, Color.DarkMagenta },
            [ChartColorPalette.Chocolate] = new[] { Color.Sienna, Color.Chocolate, Color.DarkRed, Color.Peru, Color.Brown, Color.SandyBrown, Color.SaddleBrown, Color.Maroon },
            [ChartColorPalette.Fire] = new[] { Color.Gold, Color.Red, Color.DeepPink, Color.Crimson, Color.DarkOrange, Color.Magenta, Color.Yellow, Color.OrangeRed },
            [ChartColorPalette.SeaGreen] = new[] { Color.SeaGreen, Color.MediumAquamarine, Color.SteelBlue, Color.DarkCyan, Color.CadetBlue, Color.MediumSeaGreen, Color.MediumTurquoise, Color.LightSteelBlue },
        };

        // No palette: the bright pastel colours, as for a new chart.
        Color PaletteColor(int i) { var p = Palettes.TryGetValue(Palette, out var c) ? c : Palettes[ChartColorPalette.BrightPastel]; return p[i % p.Length]; }
        Color SeriesColor(Series s) => s.Color.IsEmpty ? PaletteColor(Series.IndexOf(s)) : s.Color;
        Color PointColor(Series s, int i) => s.Points[i].Color.IsEmpty ? PaletteColor(i) : s.Points[i].Color;

        static bool Is(SeriesChartType t, params SeriesChartType[] types) => types.Contains(t);
        static bool IsPie(SeriesChartType t) => Is(t, SeriesChartType.Pie, SeriesChartType.Doughnut, SeriesChartType.Funnel, SeriesChartType.Pyramid);
        static bool IsBar(SeriesChartType t) => Is(t, SeriesChartType.Bar, SeriesChartType.StackedBar, SeriesChartType.StackedBar100, SeriesChartType.RangeBar);
        static bool IsStacked(SeriesChartType t) => t.ToString().StartsWith("Stacked");
        /// <summary>
        /// Radar and Polar series are drawn here as lines over the category axis. Kagi, Renko,
        /// ThreeLineBreak and PointAndFigure are drawn as plain lines through their raw Y values.
        /// The library draws the first two on a circular plot and transforms the data of the other
        /// four before drawing.
        /// </summary>
        static bool IsLine(SeriesChartType t) => Is(t, SeriesChartType.Line, SeriesChartType.Spline, SeriesChartType.FastLine, SeriesChartType.StepLine, SeriesChartType.Kagi,
            SeriesChartType.Renko, SeriesChartType.ThreeLineBreak, SeriesChartType.PointAndFigure, SeriesChartType.Radar, SeriesChartType.Polar);
        static bool IsPoint(SeriesChartType t) => Is(t, SeriesChartType.Point, SeriesChartType.FastPoint, SeriesChartType.Bubble);
        /// <summary>
        /// Range and SplineRange are filled here from the zero line up to the first Y value only;
        /// the library fills the band between a point's two Y values.
        /// </summary>
        static bool IsArea(SeriesChartType t) => Is(t, SeriesChartType.Area, SeriesChartType.SplineArea, SeriesChartType.StackedArea, SeriesChartType.StackedArea100,
            SeriesChartType.Range, SeriesChartType.SplineRange);

        // Legend entries: the points of a pie-like first series, else the series.
        List<KeyValuePair<string, Color>> LegendItems()
        {
            var shown = Series.ToList();
            if (shown.Count > 0 && IsPie(shown[0].ChartType))
                return shown[0].Points.Select((p, i) => new KeyValuePair<string, Color>(p.AxisLabel != "" ? p.AxisLabel : p.YValues[0].ToString(), PointColor(shown[0], i))).ToList();
            return shown.Select(s => new KeyValuePair<string, Color>(s.LegendText != "" ? s.LegendText : s.Name, SeriesColor(s))).ToList();
        }

        // Takes the strip a docked box needs off the rest and returns the box and the new rest.
        static RectangleF Dock(Docking d, SizeF size, StringAlignment align, ref RectangleF rest)
        {
            RectangleF box;
            bool across = d == Docking.Top || d == Docking.Bottom;
            float free = across ? rest.Width - size.Width : rest.Height - size.Height;
            float shift = align == StringAlignment.Near ? 0 : align == StringAlignment.Center ? free / 2 : free;
            switch (d)
            {
                case Docking.Top: box = new RectangleF(rest.X + shift, rest.Y, size.Width, size.Height); rest = new RectangleF(rest.X, rest.Y + size.Height + 2, rest.Width, rest.Height - size.Height - 2); break;
                case Docking.Bottom: box = new RectangleF(rest.X + shift, rest.Bottom - size.Height, size.Width, size.Height); rest.Height -= size.Height + 2; break;
                case Docking.Left: box = new RectangleF(rest.X, rest.Y + shift, size.Width, size.Height); rest = new RectangleF(rest.X + size.Width + 2, rest.Y, rest.Width - size.Width - 2, rest.Height); break;
                default: box = new RectangleF(rest.Right - size.Width, rest.Y + shift, size.Width, size.Height); rest.Width -= size.Width + 2; break;
            }
            return box;
        }

        RectangleF DrawTitle(Graphics g, Title t, RectangleF rest)
        {
            var size = g.MeasureString(t.Text, t.Font);
            bool across = t.Docking == Docking.Top || t.Docking == Docking.Bottom;
            var box = Dock(t.Docking, across ? new SizeF(rest.Width, size.Height + 6) : new SizeF(size.Width + 8, rest.Height), StringAlignment.Near, ref rest);
            DrawBox(g, t, box);
            var h = t.Alignment.ToString();
            var format = new StringFormat
            {
                Alignment = h.EndsWith("Left") ? StringAlignment.Near : h.EndsWith("Right") ? StringAlignment.Far : StringAlignment.Center,
                LineAlignment = h.StartsWith("Top") ? StringAlignment.Near : h.StartsWith("Bottom") ? StringAlignment.Far : StringAlignment.Center
            };
            DrawText(g, t, box, format);
            return rest;
        }

        static void DrawText(Graphics g, Title t, RectangleF box, StringFormat format)
        {
            Action<Color, float, float> at = (c, dx, dy) => { using (var b = new SolidBrush(c)) g.DrawString(t.Text, t.Font, b, new RectangleF(box.X + dx, box.Y + dy, box.Width, box.Height), format); };
            switch (t.TextStyle)
            {
                case TextStyle.Shadow: at(t.ShadowColor, Math.Max(1, t.ShadowOffset), Math.Max(1, t.ShadowOffset)); break;
                case TextStyle.Emboss: at(Color.White, -1, -1); at(Color.Gray, 1, 1); break;
                case TextStyle.Embed: at(Color.Gray, -1, -1); at(Color.White, 1, 1); break;
                case TextStyle.Frame:
                    using (var path = new GraphicsPath())
                    using (var pen = new Pen(t.ForeColor))
                    {
                        path.AddString(t.Text, t.Font.FontFamily, (int)t.Font.Style, g.DpiY * t.Font.SizeInPoints / 72, box, format);
                        g.DrawPath(pen, path);
                    }
                    return;
            }
            at(t.ForeColor, 0, 0);
        }

        static void DrawBox(Graphics g, TextBoxElement e, RectangleF box)
        {
            if (!e.BackColor.IsEmpty)
            {
                if (e.ShadowOffset > 0) using (var b = new SolidBrush(e.ShadowColor)) g.FillRectangle(b, box.X + e.ShadowOffset, box.Y + e.ShadowOffset, box.Width, box.Height);
                using (var b = MakeBrush(box, e.BackColor, e.BackSecondaryColor, e.BackGradientStyle)) g.FillRectangle(b, box);
            }
            if (e.BorderDashStyle != ChartDashStyle.NotSet && e.BorderWidth > 0)
                using (var pen = MakePen(e.BorderColor.IsEmpty ? Color.Black : e.BorderColor, e.BorderWidth, e.BorderDashStyle)) g.DrawRectangle(pen, box.X, box.Y, box.Width, box.Height);
        }

        RectangleF DrawLegend(Graphics g, Legend l, List<KeyValuePair<string, Color>> items, RectangleF rest)
        {
            float lineH = l.Font.GetHeight(g) + 4, titleH = l.Title != "" ? l.TitleFont.GetHeight(g) + 6 : 0;
            var widths = items.Select(i => g.MeasureString(i.Key, l.Font).Width + 28).ToList();
            float titleW = l.Title != "" ? g.MeasureString(l.Title, l.TitleFont).Width + 8 : 0;
            bool across = l.Docking == Docking.Top || l.Docking == Docking.Bottom;
            var size = across ? new SizeF(Math.Min(rest.Width, Math.Max(widths.Sum(), titleW)), titleH + lineH + 4)
                              : new SizeF(Math.Min(rest.Width / 2, Math.Max(widths.Max(), titleW)), Math.Min(rest.Height, titleH + lineH * items.Count + 4));
            var box = Dock(l.Docking, size, l.Alignment, ref rest);
            DrawBox(g, l, box);
            if (titleH > 0)
            {
                var head = new RectangleF(box.X, box.Y, box.Width, titleH);
                if (!l.TitleBackColor.IsEmpty) using (var b = new SolidBrush(l.TitleBackColor)) g.FillRectangle(b, head);
                using (var b = new SolidBrush(l.TitleForeColor)) g.DrawString(l.Title, l.TitleFont, b, head, new StringFormat { Alignment = l.TitleAlignment, LineAlignment = StringAlignment.Center });
                if (l.TitleSeparator != LegendSeparatorStyle.None) using (var pen = new Pen(l.TitleSeparatorColor)) g.DrawLine(pen, head.Left, head.Bottom, head.Right, head.Bottom);
            }
            float x = box.X + 2, y = box.Y + titleH + 2;
            using (var text = new SolidBrush(l.ForeColor))
                for (int i = 0; i < items.Count; i++)
                {
                    using (var b = new SolidBrush(items[i].Value)) g.FillRectangle(b, x + 2, y + lineH / 2 - 5, 18, 10);
                    g.DrawString(items[i].Key, l.Font, text, x + 24, y + 2);
                    if (across) x += widths[i]; else y += lineH;
                }
            return rest;
        }

        void DrawArea(Graphics g, ChartArea a, RectangleF r)
        {
            if (!a.BackColor.IsEmpty)
            {
                if (a.ShadowOffset > 0) using (var b = new SolidBrush(Color.FromArgb(80, Color.Black))) g.FillRectangle(b, r.X + a.ShadowOffset, r.Y + a.ShadowOffset, r.Width, r.Height);
                using (var b = new SolidBrush(a.BackColor)) g.FillRectangle(b, r);
            }
            var shown = Series.Where(s => s.Points.Count > 0).ToList();
            if (shown.Count == 0) return;
            if (IsPie(shown[0].ChartType)) { DrawPie(g, a, shown[0], r); return; }

            int n = shown.Max(s => s.Points.Count);
            bool horizontal = IsBar(shown[0].ChartType);
            // Stacked series add up per category; the 100% kinds as shares of the category's total.
            var totals = new double[n];
            foreach (var s in shown.Where(s => IsStacked(s.ChartType)))
                for (int i = 0; i < s.Points.Count; i++) totals[i] += Math.Abs(s.Points[i].YValues[0]);
            Func<Series, int, double> val = (s, i) => s.ChartType.ToString().EndsWith("100") ? (totals[i] == 0 ? 0 : 100 * s.Points[i].YValues[0] / totals[i]) : s.Points[i].YValues[0];
            double min = 0, max = 0;
            var sums = new double[n];
            foreach (var s in shown)
                for (int i = 0; i < s.Points.Count; i++)
                {
                    double v = val(s, i);
                    if (IsStacked(s.ChartType)) v = sums[i] += v;
                    min = Math.Min(min, v); max = Math.Max(max, v);
                }
            if (max <= min) max = min + 1;
            double step = a.AxisY.Interval > 0 ? a.AxisY.Interval : NiceStep((max - min) / 5);
            min = Math.Floor(min / step) * step; max = Math.Ceiling(max / step) * step;

            var valueAxis = a.AxisY; var catAxis = a.AxisX;
            var ticks = new List<double>();
            for (double v = min; v <= max + step / 2; v += step) ticks.Add(v);
            Func<double, string> fmt = v => valueAxis.LabelStyle.Format == "" ? v.ToString("G") : v.ToString(valueAxis.LabelStyle.Format);
            var cats = Enumerable.Range(0, n).Select(i => shown.Where(s => i < s.Points.Count).Select(s => s.Points[i].AxisLabel != "" ? s.Points[i].AxisLabel : s.Points[i].XValue.ToString("G")).First()).ToList();
            float valueLabelW = ticks.Max(v => g.MeasureString(fmt(v), valueAxis.LabelStyle.Font).Width) + 6;
            float catLabelW = cats.Max(c => g.MeasureString(c, catAxis.LabelStyle.Font).Width) + 6;
            float catLabelH = catAxis.LabelStyle.Font.GetHeight(g) + 4;
            double angle = catAxis.LabelStyle.Angle * Math.PI / 180;
            float bottom = horizontal ? valueAxis.LabelStyle.Font.GetHeight(g) + 4 : (float)(Math.Abs(Math.Sin(angle)) * catLabelW + Math.Abs(Math.Cos(angle)) * catLabelH) + 4;
            float left = horizontal ? catLabelW : valueLabelW;
            var plot = new RectangleF(r.X + left, r.Y + 8, r.Width - left - 12, r.Height - bottom - 8);
            if (plot.Width < 4 || plot.Height < 4) return;

            // Position of a category slot (0..n) and a value on the plot.
            Func<double, double, PointF> at = (c, v) => horizontal
                ? new PointF(plot.Left + (float)((v - min) / (max - min)) * plot.Width, plot.Top + (float)(c / n) * plot.Height)
                : new PointF(plot.Left + (float)(c / n) * plot.Width, plot.Bottom - (float)((v - min) / (max - min)) * plot.Height);

            for (int i = 0; i + 1 < ticks.Count; i++)
                if (valueAxis.IsInterlaced && i % 2 == 1)
                    using (var b = new SolidBrush(valueAxis.InterlacedColor)) g.FillRectangle(b, Box(at(0, ticks[i]), at(n, ticks[i + 1])));
            using (var minor = MakePen(Color.LightGray, 1, valueAxis.MinorGrid.LineDashStyle))
                if (valueAxis.MinorGrid.Enabled) foreach (var v in ticks.Take(ticks.Count - 1)) Line(g, minor, at(0, v + step / 2), at(n, v + step / 2));
            using (var major = MakePen(Color.Gray, 1, valueAxis.MajorGrid.LineDashStyle))
                if (valueAxis.MajorGrid.Enabled) foreach (var v in ticks) Line(g, major, at(0, v), at(n, v));
            using (var major = MakePen(Color.Gray, 1, catAxis.MajorGrid.LineDashStyle))
                if (catAxis.MajorGrid.Enabled) for (int i = 0; i <= n; i++) Line(g, major, at(i, min), at(i, max));

            using (var text = new SolidBrush(ForeColor.IsEmpty ? Color.Black : ForeColor))
            {
                foreach (var v in ticks)
                {
                    var p = at(0, v);
                    if (horizontal) g.DrawString(fmt(v), valueAxis.LabelStyle.Font, text, p.X, plot.Bottom + 2, new StringFormat { Alignment = StringAlignment.Center });
                    else g.DrawString(fmt(v), valueAxis.LabelStyle.Font, text, p.X - 3, p.Y, new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center });
                }
                int every = catAxis.LabelStyle.Interval > 0 ? (int)catAxis.LabelStyle.Interval : 1;
                for (int i = 0; i < n; i += every)
                {
                    var p = at(i + 0.5, min);
                    if (horizontal) { g.DrawString(cats[i], catAxis.LabelStyle.Font, text, p.X - 3, p.Y, new StringFormat { Alignment = StringAlignment.Far, LineAlignment = StringAlignment.Center }); continue; }
                    var state = g.Save();
                    g.TranslateTransform(p.X, plot.Bottom + 3);
                    g.RotateTransform(catAxis.LabelStyle.Angle);
                    g.DrawString(cats[i], catAxis.LabelStyle.Font, text, 0, 0, new StringFormat { Alignment = catAxis.LabelStyle.Angle < 0 ? StringAlignment.Far : catAxis.LabelStyle.Angle > 0 ? StringAlignment.Near : StringAlignment.Center });
                    g.Restore(state);
                }
            }
            using (var pen = MakePen(Color.Black, 1, valueAxis.LineDashStyle)) { Line(g, pen, at(0, min), at(0, max)); if (valueAxis.ArrowStyle != AxisArrowStyle.None) Arrow(g, pen, at(0, min), at(0, max)); }
            using (var pen = MakePen(Color.Black, 1, catAxis.LineDashStyle)) { Line(g, pen, at(0, Math.Max(min, 0)), at(n, Math.Max(min, 0))); if (catAxis.ArrowStyle != AxisArrowStyle.None) Arrow(g, pen, at(0, Math.Max(min, 0)), at(n, Math.Max(min, 0))); }

            // Any kind that is not line, point, area or pie-like lands in this group, for example
            // a stock or candlestick series. It is drawn as a column of its first Y value, unlike
            // the library, which draws such kinds in their own shapes.
            var columns = shown.Where(s => !IsLine(s.ChartType) && !IsPoint(s.ChartType) && !IsArea(s.ChartType)).ToList();
            var clustered = columns.Where(s => !IsStacked(s.ChartType)).ToList();
            var baseUp = new double[n];
            // 3D here only adds an extruded top and side to columns, with no rotation or
            // perspective, and lines, areas, points and pies stay flat. The library renders every
            // chart type of the area in 3D.
            int depth = a.Area3DStyle.Enable3D ? Math.Max(2, a.Area3DStyle.PointDepth / 12) : 0;
            var state3D = g.Save();
            g.SetClip(RectangleF.Inflate(plot, depth + 2, depth + 2));
            foreach (var s in shown)
            {
                var color = SeriesColor(s);
                if (columns.Contains(s))
                    for (int i = 0; i < s.Points.Count; i++)
                    {
                        double v = val(s, i), from = 0;
                        double c0 = i + 0.1, width = 0.8;
                        if (IsStacked(s.ChartType)) { from = baseUp[i]; v = baseUp[i] += v; }
                        else { width = 0.8 / clustered.Count; c0 = i + 0.1 + width * clustered.IndexOf(s); }
                        var rect = Box(at(c0, from), at(c0 + width, v));
                        if (s.ShadowOffset > 0) using (var b = new SolidBrush(Color.FromArgb(80, Color.Black))) g.FillRectangle(b, rect.X + s.ShadowOffset, rect.Y + s.ShadowOffset, rect.Width, rect.Height);
                        if (depth > 0) Extrude(g, rect, depth, color);
                        using (var b = MakeBrush(rect, s.Points[i].Color.IsEmpty ? color : s.Points[i].Color, s.BackSecondaryColor, s.BackGradientStyle)) g.FillRectangle(b, rect);
                        Hit(rect, s);
                    }
                else
                {
                    var pts = Enumerable.Range(0, s.Points.Count).Select(i => at(i + 0.5, IsStacked(s.ChartType) ? (baseUp[i] += val(s, i)) : val(s, i))).ToArray();
                    if (IsArea(s.ChartType))
                    {
                        var outline = new List<PointF> { at(0.5, Math.Max(min, 0)) };
                        outline.AddRange(pts);
                        outline.Add(at(pts.Length - 0.5, Math.Max(min, 0)));
                        using (var b = new SolidBrush(Color.FromArgb(color.A == 255 ? 200 : color.A, color))) g.FillPolygon(b, outline.ToArray());
                    }
                    else if (IsLine(s.ChartType) && pts.Length > 1)
                        using (var pen = new Pen(color, 2))
                        {
                            if (s.ChartType == SeriesChartType.Spline) g.DrawCurve(pen, pts);
                            else if (s.ChartType == SeriesChartType.StepLine) g.DrawLines(pen, pts.SelectMany((p, i) => i == 0 ? new[] { p } : new[] { new PointF(p.X, pts[i - 1].Y), p }).ToArray());
                            else g.DrawLines(pen, pts);
                        }
                    for (int i = 0; i < pts.Length; i++)
                    {
                        // A bubble's diameter here is its second Y value taken directly as pixels,
                        // at least 4. The library scales bubble sizes against the largest bubble
                        // size in the chart.
                        float size = s.ChartType == SeriesChartType.Bubble && s.Points[i].YValues.Length > 1 ? (float)Math.Max(4, s.Points[i].YValues[1]) : 7;
                        var dot = new RectangleF(pts[i].X - size / 2, pts[i].Y - size / 2, size, size);
                        if (IsPoint(s.ChartType)) using (var b = new SolidBrush(color)) g.FillEllipse(b, dot);
                        Hit(RectangleF.Inflate(dot, 3, 3), s);
                    }
                }
            }
            g.Restore(state3D);
        }

        void DrawPie(Graphics g, ChartArea a, Series s, RectangleF r)
        {
            double total = s.Points.Sum(p => Math.Abs(p.YValues[0]));
            if (total == 0) return;
            float side = Math.Min(r.Width, r.Height) - 16;
            var box = new RectangleF(r.X + (r.Width - side) / 2, r.Y + (r.Height - side) / 2, side, side);
            if (s.ChartType == SeriesChartType.Funnel || s.ChartType == SeriesChartType.Pyramid)
            {
                // Bands as tall as their share; the funnel narrows downwards, the pyramid upwards.
                float y = box.Top;
                for (int i = 0; i < s.Points.Count; i++)
                {
                    float h = (float)(Math.Abs(s.Points[i].YValues[0]) / total) * box.Height;
                    Func<float, float> half = at => box.Width / 2 * (s.ChartType == SeriesChartType.Funnel ? 1 - (at - box.Top) / box.Height * 0.8f : 0.2f + (at - box.Top) / box.Height * 0.8f);
                    float cx = box.X + box.Width / 2;
                    using (var b = new SolidBrush(PointColor(s, i)))
                        g.FillPolygon(b, new[] { new PointF(cx - half(y), y), new PointF(cx + half(y), y), new PointF(cx + half(y + h), y + h), new PointF(cx - half(y + h), y + h) });
                    Hit(new RectangleF(box.X, y, box.Width, h), s);
                    y += h;
                }
                return;
            }
            float start = -90;
            for (int i = 0; i < s.Points.Count; i++)
            {
                float sweep = (float)(Math.Abs(s.Points[i].YValues[0]) / total * 360);
                using (var b = MakeBrush(box, PointColor(s, i), s.BackSecondaryColor, s.BackGradientStyle)) g.FillPie(b, box.X, box.Y, box.Width, box.Height, start, sweep);
                start += sweep;
            }
            if (s.ChartType == SeriesChartType.Doughnut)
                using (var b = new SolidBrush(a.BackColor.IsEmpty ? BackColor : a.BackColor)) g.FillEllipse(b, RectangleF.Inflate(box, -side / 4, -side / 4));
            Hit(box, s);
        }

        /// <summary>
        /// A hit records only its series; the library's HitTest also reports the element type and,
        /// for a data point, the point index.
        /// </summary>
        void Hit(RectangleF box, Series s) => hits.Add(new KeyValuePair<RectangleF, HitTestResult>(box, new HitTestResult { Series = s }));

        static RectangleF Box(PointF a, PointF b) => RectangleF.FromLTRB(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Max(a.X, b.X), Math.Max(a.Y, b.Y));
        static void Line(Graphics g, Pen pen, PointF a, PointF b) => g.DrawLine(pen, a, b);

        static void Arrow(Graphics g, Pen pen, PointF from, PointF to)
        {
            double angle = Math.Atan2(to.Y - from.Y, to.X - from.X);
            foreach (var side in new[] { 2.6, -2.6 })
                g.DrawLine(pen, to, new PointF(to.X + (float)(8 * Math.Cos(angle + side)), to.Y + (float)(8 * Math.Sin(angle + side))));
        }

        // The top and right faces of a column seen in 3D, in a darker shade of its colour.
        static void Extrude(Graphics g, RectangleF r, int d, Color c)
        {
            using (var top = new SolidBrush(ControlPaint.Light(c)))
            using (var side = new SolidBrush(ControlPaint.Dark(c)))
            {
                g.FillPolygon(top, new[] { new PointF(r.Left, r.Top), new PointF(r.Left + d, r.Top - d), new PointF(r.Right + d, r.Top - d), new PointF(r.Right, r.Top) });
                g.FillPolygon(side, new[] { new PointF(r.Right, r.Top), new PointF(r.Right + d, r.Top - d), new PointF(r.Right + d, r.Bottom - d), new PointF(r.Right, r.Bottom) });
            }
        }

        static double NiceStep(double raw)
        {
            double mag = Math.Pow(10, Math.Floor(Math.Log10(raw)));
            double f = raw / mag;
            return (f <= 1 ? 1 : f <= 2 ? 2 : f <= 5 ? 5 : 10) * mag;
        }

        static Pen MakePen(Color c, float width, ChartDashStyle style)
        {
            var pen = new Pen(c, width);
            switch (style)
            {
                case ChartDashStyle.Dash: pen.DashStyle = DashStyle.Dash; break;
                case ChartDashStyle.DashDot: pen.DashStyle = DashStyle.DashDot; break;
                case ChartDashStyle.DashDotDot: pen.DashStyle = DashStyle.DashDotDot; break;
                case ChartDashStyle.Dot: pen.DashStyle = DashStyle.Dot; break;
            }
            return pen;
        }

        // A fill from the first colour to the second in the direction the gradient style names.
        static Brush MakeBrush(RectangleF r, Color first, Color second, GradientStyle style)
        {
            if (style == GradientStyle.None || second.IsEmpty || r.Width < 1 || r.Height < 1) return new SolidBrush(first);
            switch (style)
            {
                case GradientStyle.Center:
                    var path = new GraphicsPath();
                    path.AddRectangle(r);
                    return new PathGradientBrush(path) { CenterColor = first, SurroundColors = new[] { second } };
                case GradientStyle.HorizontalCenter:
                case GradientStyle.VerticalCenter:
                    var b = new LinearGradientBrush(r, second, first, style == GradientStyle.HorizontalCenter ? 90f : 0f);
                    b.SetBlendTriangularShape(0.5f);
                    return b;
                default:
                    float angle = style == GradientStyle.LeftRight ? 0f : style == GradientStyle.TopBottom ? 90f : style == GradientStyle.DiagonalLeft ? 45f : 135f;
                    return new LinearGradientBrush(r, first, second, angle);
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Printing.Dispose();
            base.Dispose(disposing);
        }
    }
}
