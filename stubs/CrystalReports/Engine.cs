// Stand-in for the Crystal Reports runtime: the report engine types the tree calls.
// There are no report layouts (.rpt): a report keeps the data tables and parameter values
// the code gives it, the sort and record selection the code sets, and its print options;
// CrystalReportViewer shows that data plainly and PrintToPrinter prints it as a plain table.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using CrystalDecisions.Shared;

namespace CrystalDecisions.CrystalReports.Engine
{
    public class ReportDocument : Component
    {
        internal readonly List<DataTable> DataSources = new List<DataTable>();

        public ReportDocument()
        {
            Database = new ReportDatabase(this);
        }

        public ReportDatabase Database { get; }
        public DataDefinition DataDefinition { get; } = new DataDefinition();
        public ReportDefinition ReportDefinition { get; } = new ReportDefinition();
        public PrintOptions PrintOptions { get; } = new PrintOptions();
        public string RecordSelectionFormula { get; set; } = "";

        /// <summary>The report's data: the table becomes the report's first (only) table.</summary>
        public void SetDataSource(DataTable dataTable)
        {
            DataSources.Clear();
            DataSources.Add(dataTable);
        }

        public void SetParameterValue(string name, object value)
        {
            DataDefinition.ParameterFields.Set(name, value);
        }

        /// <summary>Prints the report's rows as a plain table; startPage and endPage 0 print every page.</summary>
        public void PrintToPrinter(int nCopies, bool collated, int startPageN, int endPageN)
        {
            ReportPrinter.Print(this, nCopies, collated, startPageN, endPageN);
        }

        /// <summary>Lets go of the data and parameters the report was given.</summary>
        public void Close()
        {
            DataSources.Clear();
            DataDefinition.ParameterFields.Clear();
        }
    }

    /// <summary>Base of the report classes; they name their layout resource, which the stand-in does not load.</summary>
    public class ReportClass : ReportDocument
    {
        public virtual string ResourceName { get; set; }
        public virtual bool NewGenerator { get; set; }
        public virtual string FullResourceName { get; set; }
    }

    public class ReportDatabase
    {
        private readonly ReportDocument report;
        internal ReportDatabase(ReportDocument report) { this.report = report; Tables = new ReportTables(report); }
        public ReportTables Tables { get; }
    }

    public class ReportTables
    {
        private readonly ReportDocument report;
        internal ReportTables(ReportDocument report) { this.report = report; }
        /// <summary>The report's index-th data table; its fields are looked up in the data given by SetDataSource.</summary>
        public ReportTable this[int index] => new ReportTable(report, index);
    }

    public class ReportTable
    {
        private readonly ReportDocument report;
        private readonly int index;
        internal ReportTable(ReportDocument report, int index) { this.report = report; this.index = index; Fields = new ReportFieldDefinitions(this); }
        public ReportFieldDefinitions Fields { get; }
        internal DataTable Data => index < report.DataSources.Count ? report.DataSources[index] : null;
    }

    public class ReportFieldDefinitions
    {
        private readonly ReportTable table;
        internal ReportFieldDefinitions(ReportTable table) { this.table = table; }
        /// <summary>The field of that name (any case), or Nothing when the table's data has no such column.</summary>
        public FieldDefinition this[string name]
        {
            get
            {
                DataTable data = table.Data;
                if (data == null || !data.Columns.Contains(name)) return null;
                return new FieldDefinition(data.Columns[name].ColumnName);
            }
        }
    }

    public class FieldDefinition
    {
        internal FieldDefinition(string name) { Name = name; }
        internal string Name { get; }
    }

    public class DataDefinition
    {
        public SortFields SortFields { get; } = new SortFields();
        public ParameterFieldDefinitions ParameterFields { get; } = new ParameterFieldDefinitions();
    }

    /// <summary>The report's sort slots, in order. With no layout to define them, a slot is made when the code first fills it.</summary>
    public class SortFields
    {
        private readonly List<SortField> slots = new List<SortField>();
        public int Count => slots.Count;
        public SortField this[int index]
        {
            get
            {
                while (slots.Count <= index) slots.Add(new SortField());
                return slots[index];
            }
        }
        internal IEnumerable<SortField> All => slots;
    }

    public class SortField
    {
        public FieldDefinition Field { get; set; }
        public SortDirection SortDirection { get; set; }
        /// <summary>Empties the slot, so it no longer sorts.</summary>
        public void Dispose() { Field = null; SortDirection = SortDirection.AscendingOrder; }
    }

    /// <summary>The parameters in the order the code first sets them.</summary>
    public class ParameterFieldDefinitions
    {
        private readonly List<ParameterFieldDefinition> fields = new List<ParameterFieldDefinition>();
        public ParameterFieldDefinition this[int index] => fields[index];
        internal IEnumerable<ParameterFieldDefinition> All => fields;

        internal void Set(string name, object value)
        {
            ParameterFieldDefinition field = fields.Find(f => string.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase));
            if (field == null) fields.Add(field = new ParameterFieldDefinition(name));
            field.Value = value;
        }

        internal void Clear() { fields.Clear(); }
    }

    public class ParameterFieldDefinition : IParameterField
    {
        internal ParameterFieldDefinition(string name) { Name = name; }
        internal string Name { get; }
        internal object Value { get; set; }
    }

    /// <summary>The layout: sections and named objects. The stand-in has no layouts, so both are empty.</summary>
    public class ReportDefinition
    {
        public ReportSections Sections { get; } = new ReportSections();
        public ReportObjects ReportObjects { get; } = new ReportObjects();
    }

    public class ReportSections
    {
        public Section this[int index] => throw new ArgumentOutOfRangeException(nameof(index), "The report has no layout, so it has no sections.");
    }

    public class Section { }

    public class ReportObjects
    {
        public ReportObject this[string name] => throw new ArgumentException("The report has no layout, so it has no object named " + name + ".", nameof(name));
    }

    public class ReportObject
    {
        public ObjectFormat ObjectFormat { get; } = new ObjectFormat();
    }

    public class BoxObject : ReportObject
    {
        public Color FillColor { get; set; }
    }

    public class ObjectFormat
    {
        public bool EnableSuppress { get; set; }
    }

    public class PrintOptions
    {
        public PageMargins PageMargins { get; private set; } = new PageMargins(50, 50, 50, 50);
        public void ApplyPageMargins(PageMargins margins) { PageMargins = margins; }
        public PaperOrientation PaperOrientation { get; set; }
        public PaperSize PaperSize { get; set; }
        public string PrinterName { get; set; } = "";
        public bool DissociatePageSizeAndPrinterPaperSize { get; set; }
    }
}
