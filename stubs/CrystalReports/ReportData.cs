// Stand-in for the Crystal Reports runtime: how a report's data is laid out without a layout,
// shared by the viewer, its export and PrintToPrinter.
using System;
using System.Collections.Generic;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Text.RegularExpressions;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    internal static class ReportData
    {
        /// <summary>The report's first table, sorted by its sort slots (else as its default view is) and
        /// filtered by the record selection formula where that reads as a row filter.</summary>
        public static DataView View(ReportDocument report, string selectionFormula)
        {
            if (report.DataSources.Count == 0) return null;
            DataTable table = report.DataSources[0];
            DataView view = new DataView(table);
            string sort = string.Join(", ", report.DataDefinition.SortFields.All
                .Where(s => s.Field != null && table.Columns.Contains(s.Field.Name))
                .Select(s => "[" + s.Field.Name + "]" + (s.SortDirection == SortDirection.DescendingOrder ? " DESC" : "")));
            view.Sort = sort.Length > 0 ? sort : table.DefaultView.Sort;
            string filter = RowFilter(selectionFormula);
            try
            {
                view.RowFilter = filter;
            }
            catch (Exception ex) when (ex is EvaluateException || ex is SyntaxErrorException)
            {
                // A formula that is no row filter selects every record.
            }
            return view;
        }

        /// <summary>A record selection formula as a row filter: {Table.Field} becomes [Field].</summary>
        public static string RowFilter(string formula)
        {
            return Regex.Replace(formula ?? "", @"\{(?:[^{}.]*\.)?([^{}.]+)\}", "[$1]");
        }

        /// <summary>The parameter values, one "name: value" line each.</summary>
        public static IEnumerable<string> ParameterLines(ReportDocument report)
        {
            return report.DataDefinition.ParameterFields.All.Select(p => p.Name + ": " + Convert.ToString(p.Value));
        }
    }

    /// <summary>Prints a report as its parameter lines followed by its rows in columns as wide as
    /// their values.</summary>
    internal class ReportPrinter
    {
        private readonly ReportDocument report;
        private readonly DataView view;
        private readonly Font font = new Font("Tahoma", 9f);
        private List<List<string[]>> pages;
        private float[] widths;
        private int page, lastPage;

        private ReportPrinter(ReportDocument report)
        {
            this.report = report;
            view = ReportData.View(report, report.RecordSelectionFormula);
        }

        public static void Print(ReportDocument report, int copies, bool collate, int startPage, int endPage)
        {
            ReportPrinter printer = new ReportPrinter(report);
            using (PrintDocument document = new PrintDocument())
            {
                PrintOptions options = report.PrintOptions;
                if (!string.IsNullOrEmpty(options.PrinterName)) document.PrinterSettings.PrinterName = options.PrinterName;
                document.PrinterSettings.Copies = (short)Math.Max(1, copies);
                document.PrinterSettings.Collate = collate;
                document.DefaultPageSettings.Landscape = options.PaperOrientation == PaperOrientation.Landscape;
                PaperKind kind = options.PaperSize == Shared.PaperSize.PaperA3 ? PaperKind.A3 : options.PaperSize == Shared.PaperSize.PaperLetter ? PaperKind.Letter : PaperKind.A4;
                foreach (System.Drawing.Printing.PaperSize size in document.PrinterSettings.PaperSizes)
                    if (size.Kind == kind) { document.DefaultPageSettings.PaperSize = size; break; }
                PageMargins m = options.PageMargins;
                document.DefaultPageSettings.Margins = new Margins(m.leftMargin, m.rightMargin, m.topMargin, m.bottomMargin);
                document.DocumentName = report.GetType().Name;
                printer.page = Math.Max(1, startPage);
                printer.lastPage = endPage > 0 ? endPage : int.MaxValue;
                document.PrintPage += printer.PrintPage;
                document.Print();
            }
        }

        private void PrintPage(object sender, PrintPageEventArgs e)
        {
            // Laid out in points: libgdiplus puts text in a box in the printer's device units
            // (points) whatever the page unit, and would show none in hundredths of an inch.
            e.Graphics.PageUnit = GraphicsUnit.Point;
            Rectangle area = Rectangle.Round(new RectangleF(e.MarginBounds.X * 0.72f, e.MarginBounds.Y * 0.72f, e.MarginBounds.Width * 0.72f, e.MarginBounds.Height * 0.72f));
            int lineHeight = (int)Math.Ceiling(font.GetHeight(e.Graphics)) + 2;
            if (pages == null) pages = Paginate(Math.Max(3, area.Height / lineHeight));
            if (widths == null) widths = ColumnWidths(e.Graphics, area.Width);
            if (page > pages.Count) { e.HasMorePages = false; return; }
            StringFormat format = new StringFormat(StringFormatFlags.DirectionRightToLeft | StringFormatFlags.NoWrap) { Trimming = StringTrimming.EllipsisCharacter };
            int y = area.Top;
            foreach (string[] line in pages[page - 1])
            {
                float x = area.Right;
                for (int c = 0; c < line.Length; c++)
                {
                    float width = line.Length == 1 ? area.Width : widths[c];
                    x -= width;
                    e.Graphics.DrawString(line[c], font, Brushes.Black, new RectangleF(x, y, width, lineHeight), format);
                }
                y += lineHeight;
            }
            page++;
            e.HasMorePages = page <= pages.Count && page <= lastPage;
        }

        /// <summary>Each column's share of the width: as its widest value (a caption gives way), all
        /// of them filling the print area.</summary>
        private float[] ColumnWidths(Graphics g, float total)
        {
            if (view == null) return new float[0];
            float[] w = view.Table.Columns.Cast<DataColumn>().Select(col => 4 + view.Cast<DataRowView>()
                .Select(r => g.MeasureString(Convert.ToString(r.Row[col]), font).Width).DefaultIfEmpty(0).Max()).ToArray();
            return w.Select(x => x * total / w.Sum()).ToArray();
        }

        /// <summary>Pages of lines: the parameters on the first page, then the rows, the column
        /// captions heading each page's rows.</summary>
        private List<List<string[]>> Paginate(int linesPerPage)
        {
            List<List<string[]>> result = new List<List<string[]>>();
            List<string[]> current = ReportData.ParameterLines(report).Select(l => new[] { l }).ToList();
            if (view != null)
            {
                string[] captions = view.Table.Columns.Cast<DataColumn>().Select(c => c.Caption).ToArray();
                bool needCaptions = true;
                foreach (DataRowView row in view)
                {
                    if (current.Count > 0 && current.Count + (needCaptions ? 2 : 1) > linesPerPage)
                    {
                        result.Add(current);
                        current = new List<string[]>();
                        needCaptions = true;
                    }
                    if (needCaptions) { current.Add(captions); needCaptions = false; }
                    current.Add(row.Row.ItemArray.Select(v => Convert.ToString(v)).ToArray());
                }
            }
            result.Add(current);
            return result;
        }
    }
}
