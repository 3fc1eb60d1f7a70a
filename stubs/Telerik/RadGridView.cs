// Stand-in for Telerik WinControls: RadGridView and its template on a plain WinForms DataGridView.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    public enum GridViewAutoSizeColumnsMode { None, Fill }

    /// <summary>How the grid lays out its rows; the stand-in only shows a table.</summary>
    public partial class TableViewDefinition
    {
    }

    /// <summary>The grid's settings, handed on to the DataGridView that shows it.</summary>
    public partial class GridViewTemplate : ISupportInitialize
    {
        private readonly RadGridView grid;
        private bool enableAlternatingRowColor;

        internal GridViewTemplate(RadGridView grid) { this.grid = grid; }

        public bool AllowAddNewRow { get { return grid.AllowUserToAddRows; } set { grid.AllowUserToAddRows = value; } }
        public bool AllowDeleteRow { get { return grid.AllowUserToDeleteRows; } set { grid.AllowUserToDeleteRows = value; } }
        public bool AllowEditRow { get { return !grid.ReadOnly; } set { grid.ReadOnly = !value; } }
        public bool ShowColumnHeaders { get { return grid.ColumnHeadersVisible; } set { grid.ColumnHeadersVisible = value; } }
        /// <summary>
        /// Only stored in this stub: the DataGridView offers no grouping, unlike Telerik's
        /// RadGridView, which lets the user group rows by dragging column headers into a group
        /// panel when this is true.
        /// </summary>
        public bool EnableGrouping { get; set; }
        public TableViewDefinition ViewDefinition { get; set; }

        public GridViewAutoSizeColumnsMode AutoSizeColumnsMode
        {
            get { return grid.AutoSizeColumnsMode == DataGridViewAutoSizeColumnsMode.Fill ? GridViewAutoSizeColumnsMode.Fill : GridViewAutoSizeColumnsMode.None; }
            set { grid.AutoSizeColumnsMode = value == GridViewAutoSizeColumnsMode.Fill ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None; }
        }

        public bool EnableAlternatingRowColor
        {
            get { return enableAlternatingRowColor; }
            set
            {
                enableAlternatingRowColor = value;
                grid.AlternatingRowsDefaultCellStyle.BackColor = value ? System.Drawing.Color.FromArgb(232, 240, 255) : System.Drawing.Color.Empty;
            }
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public partial class RadGridView : DataGridView
    {
        private readonly GridViewTemplate masterTemplate;

        public RadGridView()
        {
            masterTemplate = new GridViewTemplate(this);
        }

        public GridViewTemplate MasterTemplate { get { return masterTemplate; } }

        /// <summary>The grid scrolls by its own scroll bars; kept as set.</summary>
        public bool AutoScroll { get; set; }

        public bool ShowRowHeaderColumn { get { return RowHeadersVisible; } set { RowHeadersVisible = value; } }
    }
}
