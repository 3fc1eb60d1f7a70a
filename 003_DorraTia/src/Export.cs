/*
 * Writes a DataTable to an Excel file in one of two ways. ExcelExport uses Spire.DataExport's
 * CellExport with fa-IR number and date formats and a chosen set of fonts, and reports success as
 * a bool. While CellExport saves, it forces the current thread culture's decimal separators to "."
 * and restores them afterwards. ExcelExportXML streams the table row by row through an
 * ExcelWriter, and on any error offers a retry that rewrites the whole file.
 */
using Spire.DataExport.Common;
using Spire.DataExport.XLS;
using System;
using System.Data;
using System.Windows.Forms;
using System.Threading;

namespace DorraTia
{
    public class Export
    {
        /// <summary>
        /// Returns false for a null table or a failed save, with a message box shown in the second
        /// case, and true once SaveToFile completes.
        /// </summary>
        public static bool ExcelExport(DataTable OrderdDT , string fileName ,string  sheetName, bool openAfter, bool ArialFont = false)
        {
            if (OrderdDT == null) return false;
            CellExport export = new CellExport();
            export.ActionAfterExport = openAfter ? ActionType.OpenView : ActionType.None;
            export.AutoFitColWidth = true;
            export.AutoFitTitleWidth = true;
            export.SheetName = sheetName;
            // Applies these patterns under fa-IR; for example, 1234567.5 as Float or Currency
            // renders as 1,234,567.50 and as Integer as 1,234,568.
            export.DataFormats.CultureName = "fa-IR";
            export.DataFormats.Currency = "#,###,##0.00";
            export.DataFormats.DateTime = "yyyy-M-d H:mm";
            export.DataFormats.Float = "#,###,##0.00";
            export.DataFormats.Integer = "#,###,##0";
            export.DataFormats.Time = "H:mm";
            // With ArialFont true, every format given the ternary uses arial, while DefaultFont
            // ("Arial") and NoteFormat ("Tahoma", 8pt bold) stay the same either way.
            export.SheetOptions.AggregateFormat.Font.Name = ArialFont? "arial" : "B Koodak Bold";
            export.SheetOptions.CustomDataFormat.Font.Name = ArialFont ?"arial" : "B Koodak Bold";
            export.SheetOptions.DefaultFont.Name = "Arial";
            export.SheetOptions.FooterFormat.Font.Name = ArialFont? "arial" : "B Titr";
            export.SheetOptions.HeaderFormat.Font.Name = ArialFont? "arial" : "B Titr";
            export.SheetOptions.HyperlinkFormat.Font.Color = CellColor.DarkGreen;
            export.SheetOptions.HyperlinkFormat.Font.Name = ArialFont? "arial" : "B Trafic";
            export.SheetOptions.HyperlinkFormat.Font.Underline = XlsFontUnderline.Single;
            export.SheetOptions.NoteFormat.Alignment.Horizontal = Spire.DataExport.XLS.HorizontalAlignment.Left;
            export.SheetOptions.NoteFormat.Alignment.Vertical = VerticalAlignment.Top;
            export.SheetOptions.NoteFormat.Font.Bold = true;
            export.SheetOptions.NoteFormat.Font.Name = "Tahoma";
            export.SheetOptions.NoteFormat.Font.Size = 8f;
            export.SheetOptions.TitlesFormat.Font.Bold = true;
            export.SheetOptions.TitlesFormat.Font.Name = ArialFont? "arial" : "B Titr";
            export.FileName = fileName;
            export.DataSource = ExportSource.DataTable;
            // Renames the caller's table to the sheet name, and the table keeps that name after
            // this method returns.
            OrderdDT.TableName = sheetName;
            export.DataTable = OrderdDT;
            export.Options.WaitCursor = true;
            #region fix decimal separator
            // Saves the thread culture's three decimal separators so the finally block can put
            // them back; they are forced to "." only for the duration of SaveToFile. A read-only
            // thread culture (Mono's) is first replaced by a writable copy of itself.
            if (Thread.CurrentThread.CurrentCulture.IsReadOnly) Thread.CurrentThread.CurrentCulture = (System.Globalization.CultureInfo)Thread.CurrentThread.CurrentCulture.Clone();
            string numberSeparator = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator;
            string percentSeparator = Thread.CurrentThread.CurrentCulture.NumberFormat.PercentDecimalSeparator;
            string currencySeparator = Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;
            Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = ".";
            Thread.CurrentThread.CurrentCulture.NumberFormat.PercentDecimalSeparator = ".";
            Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = ".";
            #endregion
            try
            {

                export.SaveToFile();
            }

 
            catch (Exception ex)
            {
                // The exception text's prefix only chooses which of two messages is shown, and
                // both append the full exception. The return false still runs the finally block
                // first.
                if (ex.Message.StartsWith("A generic error occurred in GDI+")) MessageBox.Show("در اطلاعات از حروفی خاص استفاده شده است که فایل اکسل قابل ایجاد نیست.\n\nاطلاعات فنی:\n"+ex.ToString(), "خطا");
                else MessageBox.Show("وضعیت پیش بینی نشده در ایجاد فایل اکسل.\n\nاطلاعات فنی:\n"+ex.ToString(), "خطا");
                return false;
            }
            finally
            {
                // Runs on both success and failure, so the separators saved before the try are
                // always put back on this thread's culture.
                Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator = numberSeparator;
                Thread.CurrentThread.CurrentCulture.NumberFormat.PercentDecimalSeparator = percentSeparator;
                Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = currencySeparator;
            }
            return true;
        }

        /// <summary>
        /// Writes the header row from each column's Caption, then one row per DataRow with the
        /// values in column order. No number or font formats are set here, unlike ExcelExport.
        /// </summary>
        public static void ExcelExportXML(DataTable data, string fileName, string sheetName, bool openAfter)
        {
            DialogResult result = DialogResult.Retry;
            // Starts as Retry so the body runs at least once. The loop ends only when a write
            // finishes or the user picks Cancel.
            while (result == DialogResult.Retry)
            {
                try
                {
                    using (ExcelWriter writer = new ExcelWriter(fileName))
                    {
                        writer.WriteStartDocument();
                        writer.WriteStartWorksheet(sheetName);
                        // Create and write the header row.
                        writer.WriteStartRow();
                        foreach (DataColumn column in data.Columns)
                            writer.WriteExcelUnstyledCell(column.Caption);
                        writer.WriteEndRow();
                        foreach (System.Data.DataRow row in data.Rows)
                        {
                            writer.WriteStartRow();
                            foreach (Object o in row.ItemArray)
                            {
                                writer.WriteExcelAutoStyledCell(o);
                            }
                            writer.WriteEndRow();
                        }

                        writer.WriteEndWorksheet();
                        writer.WriteEndDocument();
                        writer.Close();
                        // Cancel doubles as the success marker that stops the loop, because the
                        // method returns nothing that tells the caller which way it ended.
                        result = DialogResult.Cancel;
                    }
                }
                catch (Exception ex)
                {
                    // Choosing Retry opens a new ExcelWriter on the same fileName and writes
                    // everything again from the first row. Choosing Cancel leaves the method with
                    // no further message.
                    result = MessageBox.Show(ex.Message, "Excel Export",
                      MessageBoxButtons.RetryCancel, MessageBoxIcon.Information);
                }
            }


            
        }
    }
}
