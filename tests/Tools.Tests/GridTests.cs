using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using Tools.UC;
using DorraTiaExport.Tests;
using Xunit;

namespace Tools.Tests
{
    /// <summary>Tools.UC.azDataGridView: the grid's list written to a file and read back in.</summary>
    public class GridTests : IDisposable
    {
        private readonly string folder = Path.Combine(Path.GetTempPath(), "ToolsGrid" + Guid.NewGuid().ToString("N"));
        private readonly DataTable list = new DataTable("List");
        private readonly Form form = new Form();
        private readonly azDataGridView grid = new azDataGridView { Dock = DockStyle.Fill };

        /// <summary>A grid on a shown form with three rows, two of them ticked; the tick column hidden.</summary>
        public GridTests()
        {
            Directory.CreateDirectory(folder);
            list.Columns.Add("Selected", typeof(bool));
            list.Columns.Add("Name", typeof(string));
            list.Columns.Add("Amount", typeof(decimal));
            list.Rows.Add(true, "علی", 10.5m);
            list.Rows.Add(false, "رضا", 7m);
            list.Rows.Add(true, "حسن", 3m);
            form.Controls.Add(grid);
            form.Show();
            grid.DataSource = list.DefaultView;
            Application.DoEvents();
            grid.Columns["Selected"].Visible = false;
            grid.Columns["Name"].HeaderText = "نام";
            grid.Columns["Amount"].HeaderText = "مبلغ";
        }

        public void Dispose()
        {
            form.Dispose();
            Directory.Delete(folder, true);
        }

        /// <summary>
        /// ExportExcel's job: after the user keeps the shown columns in the column picker, the ticked
        /// rows go to an .xls sheet (its name numbered) under the columns' header texts.
        /// </summary>
        [Fact]
        public void ExportExcelWritesTheTickedRowsOfTheShownColumns()
        {
            using (Dialogs dialogs = new Dialogs())
            {
                Assert.True(grid.ExportExcel(Path.Combine(folder, "list.xls"), "List", true));
                Assert.Single(dialogs.Titles);
            }
            using (FileStream stream = File.OpenRead(Path.Combine(folder, "list1.xls")))
            {
                ISheet sheet = new HSSFWorkbook(stream).GetSheetAt(0);
                Assert.Equal(new[] { "نام:مبلغ", "علی:10.5", "حسن:3" },
                             Enumerable.Range(0, sheet.LastRowNum + 1).Select(r => string.Join(":", sheet.GetRow(r).Cells.Select(c => c.CellType == CellType.Numeric ? c.NumericCellValue.ToString(System.Globalization.CultureInfo.InvariantCulture) : c.StringCellValue))));
            }
        }

        /// <summary>
        /// ExportXML and ImportXML's job: the ticked rows written to an XML file come back from it as
        /// new rows of the grid's list, each value in the column it came from.
        /// </summary>
        [Fact]
        public void ExportedXmlIsImportedBack()
        {
            string file = Path.Combine(folder, "list.xml");
            using (Dialogs dialogs = new Dialogs())
            {
                Assert.True(grid.ExportXML(file, "List", true));
                Assert.True(grid.ImportXML(file));
                Assert.Single(dialogs.Titles);
            }
            Assert.Equal(new[] { "علی:10.5", "رضا:7", "حسن:3", "علی:10.5", "حسن:3" },
                         list.Rows.Cast<DataRow>().Select(r => r["Name"] + ":" + r["Amount"]));
        }

        /// <summary>
        /// Select all and unselect all over a grid that shows the row for a new entry: every row of the
        /// list is ticked, then unticked, and no error comes up.
        /// </summary>
        [Fact]
        public void SelectAllAndUnselectAllPassOverTheNewRow()
        {
            using (Dialogs dialogs = new Dialogs())
            {
                grid.SelectAllRows();
                Assert.Equal(new object[] { true, true, true }, list.Rows.Cast<DataRow>().Select(r => r["Selected"]));
                grid.UnSelectAllRows();
                Assert.Equal(new object[] { false, false, false }, list.Rows.Cast<DataRow>().Select(r => r["Selected"]));
                Assert.Empty(dialogs.Titles);
            }
        }
    }
}
