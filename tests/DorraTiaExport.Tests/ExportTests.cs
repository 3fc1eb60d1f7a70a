using System;
using System.Data;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using System.Linq;
using System.Xml;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using Xunit;

namespace DorraTiaExport.Tests
{
    /// <summary>DorraTia.Export: a DataTable written to an Excel sheet, read back from the file.</summary>
    public class ExportTests : IDisposable
    {
        private readonly string folder = Path.Combine(Path.GetTempPath(), "DorraTiaExport" + Guid.NewGuid().ToString("N"));

        public ExportTests()
        {
            Directory.CreateDirectory(folder);
        }

        public void Dispose()
        {
            Directory.Delete(folder, true);
        }

        private static DataTable Sales()
        {
            DataTable t = new DataTable("Sales");
            t.Columns.Add("Name", typeof(string)).Caption = "نام";
            t.Columns.Add("Count", typeof(int));
            t.Columns.Add("Amount", typeof(decimal));
            t.Columns.Add("Date", typeof(DateTime));
            t.Columns.Add("Paid", typeof(bool));
            t.Rows.Add("علی", 3, 1234.5m, new DateTime(2021, 3, 21, 10, 30, 0), true);
            t.Rows.Add("رضا", 7, DBNull.Value, new DateTime(2021, 4, 1), false);
            return t;
        }

        /// <summary>
        /// ExcelExport's job: the table becomes an .xls sheet named after the sheet name, a title row
        /// of the column captions, then one row per data row with its numbers, dates and texts; the
        /// thread's decimal separators are as before once it is done.
        /// </summary>
        [Fact]
        public void ExcelExportWritesTheTableAsAnXlsSheet()
        {
            string file = Path.Combine(folder, "sales.xls");
            string separator = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator;

            Assert.True(DorraTia.Export.ExcelExport(Sales(), file, "فروش", false));

            Assert.Equal(separator, Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator);
            using (FileStream stream = File.OpenRead(file))
            {
                ISheet sheet = new HSSFWorkbook(stream).GetSheet("فروش");
                Assert.Equal(new[] { "نام", "Count", "Amount", "Date", "Paid" }, new[] { 0, 1, 2, 3, 4 }.Select(c => sheet.GetRow(0).GetCell(c).StringCellValue));
                IRow first = sheet.GetRow(1);
                Assert.Equal("علی", first.GetCell(0).StringCellValue);
                Assert.Equal(3, first.GetCell(1).NumericCellValue);
                Assert.Equal(1234.5, first.GetCell(2).NumericCellValue);
                Assert.Equal(new DateTime(2021, 3, 21, 10, 30, 0), first.GetCell(3).DateCellValue);
                Assert.True(first.GetCell(4).BooleanCellValue);
                Assert.Equal("رضا", sheet.GetRow(2).GetCell(0).StringCellValue);
                Assert.Equal(2, sheet.LastRowNum);
            }
        }

        /// <summary>
        /// ExcelExport's error path: a file that can't be written is told to the user in a box titled
        /// "خطا" and gives false instead of an exception.
        /// </summary>
        [Fact]
        public void ExcelExportTellsOfAFileItCannotWriteAndReturnsFalse()
        {
            using (Dialogs dialogs = new Dialogs())
            {
                Assert.False(DorraTia.Export.ExcelExport(Sales(), Path.Combine(folder, "missing", "sales.xls"), "فروش", false));
                Assert.Equal(new[] { "خطا" }, dialogs.Titles);
            }
        }

        /// <summary>
        /// ExcelExportXML's job: the table becomes an XML Spreadsheet 2003 sheet with a title row of
        /// the captions and each value typed after its kind (Number, DateTime, Boolean, String; a
        /// missing value an empty cell).
        /// </summary>
        [Fact]
        public void ExcelExportXMLWritesTheTableAsASpreadsheet()
        {
            string file = Path.Combine(folder, "sales.xml");

            DorraTia.Export.ExcelExportXML(Sales(), file, "فروش", false);

            XmlDocument doc = new XmlDocument();
            doc.Load(file);
            XmlNamespaceManager ns = new XmlNamespaceManager(doc.NameTable);
            ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet");
            Assert.Equal("فروش", doc.SelectSingleNode("/ss:Workbook/ss:Worksheet/@ss:Name", ns).Value);
            XmlNodeList rows = doc.SelectNodes("//ss:Worksheet/ss:Table/ss:Row", ns);
            Assert.Equal(3, rows.Count);
            Func<int, string[]> cells = r => rows[r].SelectNodes("ss:Cell/ss:Data", ns).Cast<XmlElement>()
                .Select(d => d.GetAttribute("Type", ns.LookupNamespace("ss")) + ":" + d.InnerText).ToArray();
            Assert.Equal(new[] { "String:نام", "String:Count", "String:Amount", "String:Date", "String:Paid" }, cells(0));
            Assert.Equal(new[] { "String:علی", "Number:3", "Number:1234.5", "DateTime:2021-03-21T10:30:00", "Boolean:1" }, cells(1));
            Assert.Equal(new[] { "String:رضا", "Number:7", "String:", "DateTime:2021-04-01T00:00:00", "Boolean:0" }, cells(2));
        }

        /// <summary>
        /// ExcelExportXML's retry loop: a write that fails asks Retry/Cancel; Retry, once the cause is
        /// gone, writes the whole sheet again.
        /// </summary>
        [Fact]
        public void ExcelExportXMLWritesAgainWhenTheUserAsksToRetry()
        {
            string sub = Path.Combine(folder, "later");
            string file = Path.Combine(sub, "sales.xml");
            using (Dialogs dialogs = new Dialogs())
            {
                dialogs.Answer = f => { Directory.CreateDirectory(sub); return DialogResult.Retry; };
                DorraTia.Export.ExcelExportXML(Sales(), file, "فروش", false);
                Assert.Equal(new[] { "Excel Export" }, dialogs.Titles);
            }
            XmlDocument doc = new XmlDocument();
            doc.Load(file);
            Assert.Equal(3, doc.GetElementsByTagName("Row", "urn:schemas-microsoft-com:office:spreadsheet").Count);
        }
    }
}
