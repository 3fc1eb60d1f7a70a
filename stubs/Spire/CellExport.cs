// Stand-in for Spire.DataExport: CellExport writes the DataTable it is given as a real
// Excel sheet through NPOI (.xlsx when the file name says so, else .xls).
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Windows.Forms;
using NPOI.HSSF.UserModel;
using NPOI.SS.UserModel;
using NPOI.XSSF.UserModel;
using Spire.DataExport.Common;

namespace Spire.DataExport.EventArgs
{
    public class ExportRowEventArgs : System.EventArgs { }
}

namespace Spire.DataExport.XLS
{
    public class XlsFont
    {
        public string Name { get; set; }
        public bool Bold { get; set; }
        public float Size { get; set; }
        public CellColor Color { get; set; }
        public XlsFontUnderline Underline { get; set; }
    }

    public class XlsAlignment
    {
        public HorizontalAlignment Horizontal { get; set; }
        public VerticalAlignment Vertical { get; set; }
    }

    public class XlsCellFormat
    {
        public XlsFont Font { get; } = new XlsFont();
        public XlsAlignment Alignment { get; } = new XlsAlignment();
    }

    public class XlsSheetOptions
    {
        public XlsCellFormat AggregateFormat { get; } = new XlsCellFormat();
        public XlsCellFormat CustomDataFormat { get; } = new XlsCellFormat();
        public XlsFont DefaultFont { get; } = new XlsFont();
        public XlsCellFormat FooterFormat { get; } = new XlsCellFormat();
        public XlsCellFormat HeaderFormat { get; } = new XlsCellFormat();
        public XlsCellFormat HyperlinkFormat { get; } = new XlsCellFormat();
        public XlsCellFormat NoteFormat { get; } = new XlsCellFormat();
        public XlsCellFormat TitlesFormat { get; } = new XlsCellFormat();
    }

    /// <summary>Excel number formats for each kind of column.</summary>
    public class XlsDataFormats
    {
        public string CultureName { get; set; }
        public string Currency { get; set; }
        public string DateTime { get; set; }
        public string Float { get; set; }
        public string Integer { get; set; }
        public string Time { get; set; }
    }

    public class XlsExportOptions
    {
        public bool DisableControls { get; set; }
        public bool WaitCursor { get; set; }
    }

    public class CellExport : Component
    {
        public ActionType ActionAfterExport { get; set; }
        public bool AutoFitColWidth { get; set; }
        public bool AutoFitTitleWidth { get; set; }
        public CultureInfo Culture { get; set; }
        public XlsDataFormats DataFormats { get; } = new XlsDataFormats();
        public ExportSource DataSource { get; set; }
        public DataTable DataTable { get; set; }
        public string FileName { get; set; }
        public XlsExportOptions Options { get; } = new XlsExportOptions();
        public string SheetName { get; set; }
        public XlsSheetOptions SheetOptions { get; } = new XlsSheetOptions();

        /// <summary>Writes DataTable to FileName: a title row of the column captions, then one row per data row.</summary>
        public void SaveToFile()
        {
            Cursor oldCursor = null;
            if (Options.WaitCursor) { oldCursor = Cursor.Current; Cursor.Current = Cursors.WaitCursor; }
            try
            {
                IWorkbook book = FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) ? new XSSFWorkbook() : (IWorkbook)new HSSFWorkbook();
                string name = !string.IsNullOrEmpty(SheetName) ? SheetName : !string.IsNullOrEmpty(DataTable.TableName) ? DataTable.TableName : "Sheet1";
                ISheet sheet = book.CreateSheet(name);
                // DataSource is not consulted: this stub always reads DataTable, while Spire takes
                // its rows from the source that DataSource names.
                DataColumnCollection columns = DataTable.Columns;

                ICellStyle titleStyle = book.CreateCellStyle();
                // Only the Name, Size and Bold of TitlesFormat.Font are used here. Its Color,
                // Underline and Alignment are ignored in this stub, and so are HeaderFormat,
                // FooterFormat and the other SheetOptions formats, while Spire applies them.
                titleStyle.SetFont(MakeFont(book, SheetOptions.TitlesFormat.Font));
                IRow title = sheet.CreateRow(0);
                for (int c = 0; c < columns.Count; c++)
                {
                    ICell cell = title.CreateCell(c);
                    cell.SetCellValue(columns[c].Caption);
                    cell.CellStyle = titleStyle;
                }

                IFont dataFont = MakeFont(book, SheetOptions.DefaultFont);
                ICellStyle[] styles = new ICellStyle[columns.Count];
                for (int c = 0; c < columns.Count; c++)
                {
                    styles[c] = book.CreateCellStyle();
                    styles[c].SetFont(dataFont);
                    string format = FormatOf(columns[c].DataType);
                    if (!string.IsNullOrEmpty(format)) styles[c].DataFormat = book.CreateDataFormat().GetFormat(format);
                }

                for (int r = 0; r < DataTable.Rows.Count; r++)
                {
                    IRow row = sheet.CreateRow(r + 1);
                    for (int c = 0; c < columns.Count; c++)
                    {
                        object value = DataTable.Rows[r][c];
                        if (value == null || value == DBNull.Value) continue;
                        ICell cell = row.CreateCell(c);
                        cell.CellStyle = styles[c];
                        SetValue(cell, value);
                    }
                }

                if (AutoFitColWidth || AutoFitTitleWidth)
                    for (int c = 0; c < columns.Count; c++) sheet.AutoSizeColumn(c);

                using (FileStream stream = new FileStream(FileName, FileMode.Create, FileAccess.Write))
                    book.Write(stream);
            }
            finally
            {
                if (Options.WaitCursor) Cursor.Current = oldCursor;
            }
            if (ActionAfterExport == ActionType.OpenView)
            {
                // The sheet is saved either way; a machine with no program for it just doesn't show it.
                try { Process.Start(new ProcessStartInfo(FileName) { UseShellExecute = true }); }
                catch (System.ComponentModel.Win32Exception) { }
            }
        }

        private static IFont MakeFont(IWorkbook book, XlsFont spec)
        {
            IFont font = book.CreateFont();
            if (!string.IsNullOrEmpty(spec.Name)) font.FontName = spec.Name;
            if (spec.Size > 0) font.FontHeightInPoints = spec.Size;
            font.IsBold = spec.Bold;
            return font;
        }

        private string FormatOf(Type type)
        {
            switch (Type.GetTypeCode(type))
            {
                case TypeCode.Byte: case TypeCode.SByte: case TypeCode.Int16: case TypeCode.UInt16:
                case TypeCode.Int32: case TypeCode.UInt32: case TypeCode.Int64: case TypeCode.UInt64:
                    return DataFormats.Integer;
                case TypeCode.Single: case TypeCode.Double:
                    return DataFormats.Float;
                case TypeCode.Decimal:
                    return DataFormats.Currency;
                case TypeCode.DateTime:
                    return DataFormats.DateTime;
            }
            return type == typeof(TimeSpan) ? DataFormats.Time : null;
        }

        private static void SetValue(ICell cell, object value)
        {
            switch (value)
            {
                case DateTime date: cell.SetCellValue(date); break;
                case TimeSpan time: cell.SetCellValue(time.TotalDays); break;
                case bool flag: cell.SetCellValue(flag); break;
                case string text: cell.SetCellValue(text); break;
                default:
                    if (value is IConvertible && Type.GetTypeCode(value.GetType()) >= TypeCode.SByte && Type.GetTypeCode(value.GetType()) <= TypeCode.Decimal)
                        cell.SetCellValue(Convert.ToDouble(value, CultureInfo.InvariantCulture));
                    else
                        cell.SetCellValue(Convert.ToString(value, CultureInfo.InvariantCulture));
                    break;
            }
        }
    }
}
