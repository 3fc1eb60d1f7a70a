// Stand-in for the Crystal Reports runtime: CrystalReportViewer on plain WinForms controls.
// It shows the report's first data table in a grid under the report's parameter values, and
// has a toolbar to print the report (as a plain table) and to save its rows as CSV.
using System;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;

namespace CrystalDecisions.Windows.Forms
{
    public enum ToolPanelViewType { None }

    /// <summary>The viewer's page area (its first control): a tab control whose first page is the report.</summary>
    public class PageView : Panel { }

    /// <summary>The tab page that shows the report; its Text is the tab's title.</summary>
    public class DocumentControl : TabPage { }

    public class CrystalReportViewer : Panel
    {
        private readonly TextBox parameters = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Vertical, Dock = DockStyle.Top, Height = 64 };
        private readonly DataGridView grid = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, AllowUserToDeleteRows = false };
        private object reportSource;
        private string viewTimeSelectionFormula = "";

        public CrystalReportViewer()
        {
            DocumentControl document = new DocumentControl();
            document.Controls.Add(grid);
            document.Controls.Add(parameters);
            TabControl tabs = new TabControl { Dock = DockStyle.Fill };
            tabs.TabPages.Add(document);
            PageView pageView = new PageView { Dock = DockStyle.Fill };
            pageView.Controls.Add(tabs);

            ToolStrip strip = new ToolStrip { Dock = DockStyle.Top };
            strip.Items.Add(new ToolStripButton("Print", null, (s, e) => PrintReport()) { ToolTipText = "Print Report" });
            strip.Items.Add(new ToolStripButton("Export", null, (s, e) => ExportReport()) { ToolTipText = "Export Report" });

            Controls.Add(pageView);
            Controls.Add(strip);
        }

        /// <summary>The report shown: a ReportDocument.</summary>
        [DefaultValue(null)]
        public object ReportSource
        {
            get => reportSource;
            set { reportSource = value; ShowReport(); }
        }

        /// <summary>The record selection for viewing; when empty, the report's own applies.</summary>
        public string ViewTimeSelectionFormula
        {
            get => viewTimeSelectionFormula;
            set { viewTimeSelectionFormula = value ?? ""; ShowReport(); }
        }

        public string SelectionFormula { get; set; } = "";
        public int ActiveViewIndex { get; set; }
        public bool EnableDrillDown { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowGroupTreeButton { get; set; } = true;
        public bool ShowLogo { get; set; } = true;
        public bool ShowParameterPanelButton { get; set; } = true;
        public bool ShowRefreshButton { get; set; } = true;
        public ToolPanelViewType ToolPanelView { get; set; }
        public int ToolPanelWidth { get; set; }

        private DataView CurrentView()
        {
            ReportDocument report = reportSource as ReportDocument;
            if (report == null) return null;
            return ReportData.View(report, viewTimeSelectionFormula.Length > 0 ? viewTimeSelectionFormula : report.RecordSelectionFormula);
        }

        private void ShowReport()
        {
            ReportDocument report = reportSource as ReportDocument;
            grid.DataSource = CurrentView();
            parameters.Lines = report == null ? new string[0] : ReportData.ParameterLines(report).ToArray();
        }

        /// <summary>Asks for a printer and pages, then prints the report there.</summary>
        public void PrintReport()
        {
            ReportDocument report = reportSource as ReportDocument;
            if (report == null) return;
            using (PrintDialog dialog = new PrintDialog { AllowSomePages = true, UseEXDialog = true })
            {
                if (dialog.ShowDialog(this) != DialogResult.OK) return;
                var settings = dialog.PrinterSettings;
                bool somePages = settings.PrintRange == System.Drawing.Printing.PrintRange.SomePages;
                report.PrintOptions.PrinterName = settings.PrinterName;
                report.PrintToPrinter(settings.Copies, settings.Collate, somePages ? settings.FromPage : 0, somePages ? settings.ToPage : 0);
            }
        }

        /// <summary>Saves the rows shown as a CSV file the user names.</summary>
        private void ExportReport()
        {
            DataView view = CurrentView();
            if (view == null) return;
            using (SaveFileDialog dialog = new SaveFileDialog { Filter = "CSV (*.csv)|*.csv", DefaultExt = "csv" })
            {
                if (dialog.ShowDialog(this) != DialogResult.OK) return;
                StringBuilder text = new StringBuilder();
                text.AppendLine(string.Join(",", view.Table.Columns.Cast<DataColumn>().Select(c => Csv(c.Caption))));
                foreach (DataRowView row in view)
                    text.AppendLine(string.Join(",", row.Row.ItemArray.Select(v => Csv(Convert.ToString(v)))));
                File.WriteAllText(dialog.FileName, text.ToString(), new UTF8Encoding(true));
            }
        }

        private static string Csv(string value)
        {
            return value.IndexOfAny(new[] { ',', '"', '\r', '\n' }) < 0 ? value : "\"" + value.Replace("\"", "\"\"") + "\"";
        }
    }
}
