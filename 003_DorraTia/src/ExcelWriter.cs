/*
 * Streams an Excel workbook as XML through one XmlWriter opened on the file, so every method
 * writes at the writer's current position and the calls must nest. The order is WriteStartDocument
 * once, then for each sheet WriteStartWorksheet, for each row WriteStartRow, its cells and
 * WriteEndRow, then WriteEndWorksheet, and finally WriteEndDocument before Close or Dispose. The
 * end methods only close whatever element is open, so an unpaired call closes the wrong element.
 * The cell methods choose each Data Type and, for dates, the one style that WriteStartDocument
 * declares.
 */
using System;
using System.Xml;

namespace DorraTia
{
    /// <summary>
    /// Writes a sheet in the XML Spreadsheet 2003 format that Excel opens: rows of cells, each
    /// cell typed after its value.
    /// </summary>
    public class ExcelWriter : IDisposable
    {
        private const string ss = "urn:schemas-microsoft-com:office:spreadsheet";
        private readonly XmlWriter writer;

        public ExcelWriter(string fileName)
        {
            writer = XmlWriter.Create(fileName, new XmlWriterSettings { Indent = true });
        }

        public void WriteStartDocument()
        {
            writer.WriteStartDocument();
            writer.WriteProcessingInstruction("mso-application", "progid=\"Excel.Sheet\"");
            writer.WriteStartElement("Workbook", ss);
            // Binds the ss prefix to the spreadsheet namespace, so the attributes written in that
            // namespace come out as ss:Name, ss:Type and so on.
            writer.WriteAttributeString("xmlns", "ss", null, ss);
            writer.WriteStartElement("Styles", ss);
            writer.WriteStartElement("Style", ss);
            writer.WriteAttributeString("ID", ss, "DateTime");
            writer.WriteStartElement("NumberFormat", ss);
            writer.WriteAttributeString("Format", ss, "General Date");
            // Closes NumberFormat, Style and Styles, leaving Workbook open for WriteEndDocument;
            // the DateTime style must be declared here, before any sheet, for the StyleID that
            // date cells use.
            writer.WriteEndElement();
            writer.WriteEndElement();
            writer.WriteEndElement();
        }

        public void WriteEndDocument()
        {
            writer.WriteEndElement();
            writer.WriteEndDocument();
        }

        public void WriteStartWorksheet(string name)
        {
            writer.WriteStartElement("Worksheet", ss);
            writer.WriteAttributeString("Name", ss, name);
            writer.WriteStartElement("Table", ss);
        }

        public void WriteEndWorksheet()
        {
            writer.WriteEndElement();
            writer.WriteEndElement();
        }

        public void WriteStartRow()
        {
            writer.WriteStartElement("Row", ss);
        }

        public void WriteEndRow()
        {
            writer.WriteEndElement();
        }

        /// <summary>A text cell without a style.</summary>
        public void WriteExcelUnstyledCell(string value)
        {
            WriteCell("String", value, null);
        }

        /// <summary>A cell typed after the value: numbers as Number, dates as DateTime, the rest as text; a null or DBNull cell stays empty.</summary>
        public void WriteExcelAutoStyledCell(object value)
        {
            // Dates are written in ISO form without a zone, numbers use the invariant culture so
            // the decimal separator is always a dot (2.5 stays 2.5 under a culture that writes
            // 2,5), and a bool becomes 1 or 0.
            if (value == null || value is DBNull)
                WriteCell("String", "", null);
            else if (value is DateTime)
                WriteCell("DateTime", ((DateTime)value).ToString("yyyy-MM-ddTHH:mm:ss"), "DateTime");
            else if (value is byte || value is short || value is int || value is long || value is sbyte || value is ushort
                     || value is uint || value is ulong || value is float || value is double || value is decimal)
                WriteCell("Number", Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture), null);
            else if (value is bool)
                WriteCell("Boolean", (bool)value ? "1" : "0", null);
            else
                WriteCell("String", value.ToString(), null);
        }

        private void WriteCell(string type, string value, string style)
        {
            writer.WriteStartElement("Cell", ss);
            if (style != null) writer.WriteAttributeString("StyleID", ss, style);
            writer.WriteStartElement("Data", ss);
            writer.WriteAttributeString("Type", ss, type);
            writer.WriteString(value);
            writer.WriteEndElement();
            writer.WriteEndElement();
        }

        public void Close()
        {
            writer.Close();
        }

        public void Dispose()
        {
            writer.Dispose();
        }
    }
}
