/*
 * Extends a Krypton data grid bound to ADO.NET data with three features: a boolean selection
 * column, a header overlay for that column, and export of the bound rows to XML or Excel. The
 * selection column is found once and cached in SelectedField. The counting, check-state, select,
 * unselect, reverse, drawing and export code all read that cached name. The header overlay is
 * drawn over the first displayed column's header and shows either a check-state icon or the number
 * of ticked rows. Ctrl+S or Ctrl+Shift+Alt calls Export, which opens a save dialog and hands the
 * chosen path to ExportXML or ExportExcel. Both build their data through CreateTableForExport,
 * which finds the bound DataView through GetDV and exports only ticked rows when any are ticked.
 */
using DorraTia;
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace Tools.UC
{
    public class azDataGridView :
        ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    {
        #region Export Related
        /// <summary>
        /// Gate for the three dialog-based export overloads; when false they return false without
        /// opening a dialog.
        /// </summary>
        bool EnabledExportValue = true;

        /// <summary>
        /// Cached name of the selection column: "" means not looked up yet, "NONE" means the bound
        /// table has neither candidate column. Nothing in this class resets it, so the first
        /// successful lookup sticks.
        /// </summary>
        string SelectedField = "";
        /// <summary>
        /// One-shot flag that DrawHeaderIcon raises before it invalidates the count box, so the
        /// next OnPaint returns right after base painting.
        /// </summary>
        private bool SkipMyPaint = false;

        /// <summary>
        /// A single Spire CellExport instance shared by every Excel export of this grid, so
        /// settings assigned in ExportExcel persist between calls.
        /// </summary>
        private Spire.DataExport.XLS.CellExport cellExport = new Spire.DataExport.XLS.CellExport();

        public azDataGridView()
        {
            // Routes key presses to the export shortcuts handled in dgvMain_KeyDown.
            KeyDown += new System.Windows.Forms.KeyEventHandler(dgvMain_KeyDown);
        }

        /// <summary>
        /// The single-argument overloads export visible columns only, by passing VisibleOnly as
        /// true.
        /// </summary>
        public bool ExportXML(string TableName)
        {
            return ExportXML(TableName, true);
        }
        public bool ExportExcel(string TableName)
        {
            return ExportExcel(TableName, true);
        }
        public bool Export(string TableName)
        {
            return Export(TableName, true);
        }

        /// <summary>
        /// Static, so it is shared by every instance; DrawHeaderIcon replaces it with a 17, 14, 9
        /// or 8 pixel font to match the number of digits in the selection count.
        /// </summary>
        private static Font CountFont = new Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel);
        /// <summary>
        /// Static and shared like CountFont; DrawHeaderIcon sets its Alignment before each use.
        /// </summary>
        static StringFormat CountFormat = new StringFormat(
            System.Drawing.StringFormatFlags.DirectionRightToLeft |
            System.Drawing.StringFormatFlags.FitBlackBox);

        /// <summary>
        /// Base painting runs first so the header overlay and tooltips are applied on top of the
        /// finished grid.
        /// </summary>
        protected override void OnPaint(PaintEventArgs pe)
        {
            base.OnPaint(pe);
            // Consumes the flag raised by DrawHeaderIcon. Without this early return, the repaint
            // that erases the count box would call DrawHeaderIcon again, which would invalidate
            // again and keep the grid repainting.
            if (SkipMyPaint)
            {
                SkipMyPaint = false;
                return;
            }
            // A zero-sized clip has nothing to draw into.
            if (pe.ClipRectangle.Width == 0 || pe.ClipRectangle.Height == 0) return;
            DrawHeaderIcon(pe.Graphics, true);
            // Fills in only empty tooltips, so a tooltip set elsewhere is kept and a column
            // without one shows its header text.
            foreach (DataGridViewColumn column in Columns)
                if (column.ToolTipText == "") column.ToolTipText = column.HeaderText;
        }

        [Description("آیا امكان ارسال به اكسل (تولید فایل اكسل) وجود داشته باشد؟")]
        [Category("Appearance")]
        [DefaultValue("True")]
        public bool EnabledExport
        {
            get { return EnabledExportValue; }
            set { EnabledExportValue = value; }
        }
        /// <summary>
        /// Returns true whenever export is enabled. The result of the file-name overload is
        /// discarded, so cancelling the dialog still returns true.
        /// </summary>
        public bool ExportXML(string TableName, bool VisibleOnly)
        {
            if (!EnabledExportValue) return false;

            System.Windows.Forms.SaveFileDialog saveDialog = new SaveFileDialog();
            saveDialog.InitialDirectory = System.Windows.Forms.Application.StartupPath;
            saveDialog.OverwritePrompt = true;
            saveDialog.CheckFileExists = false;
            saveDialog.CheckPathExists = true;
            saveDialog.RestoreDirectory = true;
            saveDialog.Title = "تعیین فایل برای ذخیره اطلاعات نمایش داده شده.";
            // Turns characters that Windows forbids in file names into spaces, so the suggested
            // name is valid; for example "A/B:C" becomes "A B C".
            TableName = TableName.Replace("/", " ").Replace("\\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("\"", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ");
            saveDialog.FileName = TableName + ".xml";
            saveDialog.DefaultExt = "xml";
            saveDialog.Filter = "XML files (*.xml)|*.xml";
            saveDialog.AddExtension = true;
            // An OK result with an empty file name writes nothing; the dialog is disposed on every
            // path.
            if (saveDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                if (saveDialog.FileName.Length > 0)
                    ExportXML(saveDialog.FileName, TableName, VisibleOnly);
            saveDialog.Dispose();
            return true;
        }
        public bool ExportExcel(string TableName, bool VisibleOnly)
        {
            if (!EnabledExportValue) return false;
            System.Windows.Forms.SaveFileDialog saveDialog = new SaveFileDialog();
            saveDialog.InitialDirectory = System.Windows.Forms.Application.StartupPath;
            saveDialog.OverwritePrompt = true;
            saveDialog.CheckFileExists = false;
            saveDialog.CheckPathExists = true;
            saveDialog.RestoreDirectory = true;
            saveDialog.Title = "تعیین فایل برای ذخیره اطلاعات نمایش داده شده.";
            TableName = TableName.Replace("/", " ").Replace("\\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("\"", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ");
            saveDialog.FileName = TableName + ".xls";
            saveDialog.DefaultExt = "XLS";
            saveDialog.Filter = "Excel files (*.XLS)|*.xls";
            saveDialog.AddExtension = true;
            if (saveDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                if (saveDialog.FileName.Length > 0)
                    ExportExcel(saveDialog.FileName, TableName, VisibleOnly);
            saveDialog.Dispose();
            return true;
        }
        /// <summary>
        /// Offers both formats in one dialog; the filter the user picks decides which exporter
        /// runs.
        /// </summary>
        public bool Export(string TableName, bool VisibleOnly)
        {
            if (!EnabledExportValue) return false;
            System.Windows.Forms.SaveFileDialog saveDialog = new SaveFileDialog();
            saveDialog.InitialDirectory = System.Windows.Forms.Application.StartupPath;
            saveDialog.OverwritePrompt = true;
            saveDialog.CheckFileExists = false;
            saveDialog.CheckPathExists = true;
            saveDialog.RestoreDirectory = true;
            saveDialog.Title = "تعیین فایل برای ذخیره اطلاعات نمایش داده شده.";
            TableName = TableName.Replace("/", " ").Replace("\\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("\"", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ");
            saveDialog.FileName = TableName + ".xls";
            saveDialog.DefaultExt = "XLS";
            saveDialog.Filter = "XML files (*.XML)|*.xml|Excel files (*.XLS)|*.xls";
            // FilterIndex is 1-based, so 2 preselects the Excel entry. After the dialog closes,
            // the same property holds the user's choice: 1 means XML and any other value means
            // Excel.
            saveDialog.FilterIndex = 2;
            saveDialog.AddExtension = true;

            if (saveDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                if (saveDialog.FileName.Length > 0)
                    if (saveDialog.FilterIndex == 1)
                        ExportXML(saveDialog.FileName, TableName, VisibleOnly);
                    else
                        ExportExcel(saveDialog.FileName, TableName, VisibleOnly);
            saveDialog.Dispose();
            return true;
        }
        public bool ExportXML(string FileName, string TableName)
        {
            return ExportXML(FileName, TableName, true);
        }
        public bool ExportExcel(string FileName, string TableName)
        {
            return ExportExcel(FileName, TableName, true);
        }

        /// <summary>
        /// Inspects the first row's bound item, which must be a DataRowView or the cast throws.
        /// "Selected" takes priority over "Entekhab", and if neither exists "NONE" is cached.
        /// </summary>
        bool FindSelectedField()
        {
            // An empty or unbound grid returns false and leaves SelectedField at "", so the lookup
            // is retried on a later call instead of caching "NONE" too early.
            if (!(Rows.Count > 0)) return false;
            if (Rows[0].DataBoundItem == null) return false;
            if (SelectedField == "" && Rows.Count > 0)
                if (((DataRowView)Rows[0].DataBoundItem).Row.Table.Columns.Contains("Selected"))
                    SelectedField = "Selected";
                else
                    if (((DataRowView)Rows[0].DataBoundItem).Row.Table.Columns.Contains("Entekhab"))
                    SelectedField = "Entekhab";
                else SelectedField = "NONE";
            // Returns true only when a real selection column was found.
            return SelectedField != "NONE";
        }

        /// <summary>
        /// Counts rows whose selection value is true, walking every grid row in order.
        /// </summary>
        public int SelectedCount()
        {
            int count = 0;
            try
            {
                if (SelectedField == "") FindSelectedField();
                if (SelectedField == "NONE") return 0;
                foreach (DataGridViewRow r in Rows)
                {
                    var drv = (DataRowView)r.DataBoundItem;
                    // A null bound item or a DBNull value throws here. The catch then returns the
                    // count reached so far: if rows 1 and 2 are ticked and row 3 holds DBNull, the
                    // result is 2.
                    if ((bool)drv[SelectedField]) count++;
                }
                return count;
            }
            catch (Exception)
            {
                return count;
            }
        }

        /// <summary>
        /// Returns true at the first ticked row, so the walk usually stops early.
        /// </summary>
        public bool IsAnySelected
        {
            get
            {
                try
                {
                    if (SelectedField == "") FindSelectedField();
                    if (SelectedField == "NONE") return false;
                    foreach (DataGridViewRow r in Rows)
                    {
                        // Rows with no bound item are skipped, so they do not throw and end the
                        // search.
                        if (r.DataBoundItem != null)
                        {
                            var drv = (DataRowView)r.DataBoundItem;
                            if ((bool)drv[SelectedField]) return true;
                        }
                    }
                    return false;
                }
                catch (Exception)
                {
                    // Any other failure, such as a DBNull value, reports that nothing is selected.
                    return false;
                }
            }
        }

        /// <summary>
        /// Returns true at the first row whose selection value is false.
        /// </summary>
        public bool IsAnyUnSelected
        {
            get
            {
                try
                {
                    if (SelectedField == "") FindSelectedField();
                    if (SelectedField == "NONE") return false;
                    foreach (DataGridViewRow r in Rows)
                    {
                        var dr = (DataRowView)r.DataBoundItem;
                        // Rows whose table lacks the selection column are passed over, not treated
                        // as unselected.
                        if (dr.Row.Table.Columns.Contains(SelectedField))
                            if ((bool)dr[SelectedField] == false) return true;
                    }
                    return false;
                }
                catch (Exception)
                {
                    // Failures count as unselected: a DBNull value or a row with no bound item
                    // makes this property return true.
                    return true;
                }
            }
        }

        /// <summary>
        /// Draws nothing unless the grid has bound rows and a selection column. When the mouse is
        /// over the centred 16-pixel box in that column's header, it draws a check-state icon;
        /// otherwise it draws the ticked-row count or erases a count drawn earlier. Over picks the
        /// hover variant of each icon.
        /// </summary>
        protected void DrawHeaderIcon(Graphics gr, bool Over)
        {
            if (!(Rows.Count > 0)) return;
            if (Rows[0].DataBoundItem == null) return;
            if (SelectedField == "") FindSelectedField();
            // SelectedField is still "" when FindSelectedField could not inspect a bound first
            // row.
            if (SelectedField == "") return;
            if (SelectedField == "NONE") return;

            // Drawing always uses a Graphics taken from the control itself, which is why callers
            // may pass null, as the select methods below do.
            gr = CreateGraphics();

            if (FirstDisplayedCell != null)
            {
                // Only the leftmost displayed column is checked; if the grid is scrolled so that
                // another column comes first, no overlay is drawn.
                if (Rows.Count > 0 && Columns[FirstDisplayedCell.ColumnIndex].DataPropertyName == SelectedField)
                {
                    // Row index -1 asks for the column header cell rather than a data cell.
                    Rectangle rec =
                        GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, true);
                    int IconSize = 16;
                    if (rec.Width > IconSize)
                    {
                        // Centres a 16-pixel box in the header: a header 40 wide at X 100 becomes
                        // X 112 and width 16, and the height is treated the same way.
                        rec.X += (rec.Width - IconSize) / 2;
                        rec.Width = IconSize;
                    }
                    if (rec.Height > IconSize)
                    {
                        rec.Y += (rec.Height - IconSize) / 2;
                        rec.Height = IconSize;
                    }
                    // MousePosition is in screen coordinates, so it is converted to client
                    // coordinates before the hit test.
                    if (rec.Contains(PointToClient(MousePosition)))
                    {
                        gr.FillRectangle(Brushes.White, rec);
                        if (IsAnySelected && IsAnyUnSelected)
                        {
                            if (Over)
                                gr.DrawIcon(Tools.Properties.Resources.azSomeOkOver2, rec);
                            else
                                gr.DrawIcon(Tools.Properties.Resources.azSomeOk2, rec);
                        }
                        // With no unticked rows the full check icon is drawn; otherwise the empty
                        // box icon is drawn.
                        if (!IsAnyUnSelected)
                        {
                            if (Over)
                                gr.DrawIcon(Tools.Properties.Resources.azOkOver, rec);
                            else
                                gr.DrawIcon(Tools.Properties.Resources.azOk, rec);
                        }
                        else
                        {
                            if (Over)
                                gr.DrawIcon(Tools.Properties.Resources.azSelBoxOver, rec);
                            else
                                gr.DrawIcon(Tools.Properties.Resources.azSelBox, rec);
                        }
                    }
                    else
                    {
                        PointF topLeft = new PointF(rec.Left - 5, rec.Y);
                        if (IsAnySelected)
                        {
                            // The box grows to hold the number: X moves left 3, Y moves up 1 and
                            // the width grows by 8 in total. A box at (112, 10, 16, 16) becomes
                            // (109, 9, 24, 16).
                            int sel = SelectedCount();

                            rec.X -= 3;
                            rec.Y -= 1;
                            rec.Width += 6;
                            rec.Width += 2;
                            gr.FillRectangle(Brushes.WhiteSmoke, rec);
                            gr.DrawRectangle(Pens.Black, rec);
                            // Fewer digits get a larger font. One digit uses 17 px; two digits use
                            // 14 px and move down 1; three digits use 9 px and move down 3; four
                            // or more use 8 px and move down 4. A new font is made only when the
                            // size changes.
                            if (sel < 10)
                            {
                                if (CountFont.Size != 17)
                                    CountFont = new Font("Arial", 17, FontStyle.Regular, GraphicsUnit.Pixel);
                            }
                            else if (sel < 100)
                            {
                                rec.Y += 1;
                                if (CountFont.Size != 14)
                                    CountFont = new Font("Arial", 14, FontStyle.Regular, GraphicsUnit.Pixel);
                            }
                            else if (sel < 1000)
                            {
                                rec.Y += 3;
                                if (CountFont.Size != 9)
                                    CountFont = new Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Pixel);
                            }
                            else
                            {
                                rec.Y += 4;
                                if (CountFont.Size != 8)
                                    CountFont = new Font("Arial", 8, FontStyle.Regular, GraphicsUnit.Pixel);
                            }

                            // Alignment is set on the shared static format before every draw.
                            CountFormat.Alignment = StringAlignment.Far;

                            gr.DrawString(SelectedCount().ToString(), CountFont, Brushes.Black, rec, CountFormat);
                        }
                        else
                        {
                            // The erase area is wider than the drawn count box, covering its
                            // 1-pixel pen outline on all sides, so the invalidated region wipes
                            // the whole box.
                            rec.X -= 4;
                            rec.Y -= 2;
                            rec.Width += 10;
                            rec.Height += 4;
                            // Raised before Invalidate so that the resulting paint skips the
                            // overlay; otherwise the erase would trigger itself again.
                            SkipMyPaint = true;
                            Invalidate(rec);
                        }
                    }
                    gr.Dispose();
                }
            }
        }

        /// <summary>
        /// انتخاب همه
        /// </summary>
        public void SelectAllRows()
        {
            // Skipped in the designer, which has no live data and where a progress dialog would be
            // out of place.
            if (DesignMode) return;
            if (SelectedField == "") FindSelectedField();
            if (SelectedField == "NONE") return;
            // The progress window's maximum is the grid row count and AddOne advances it once per
            // row, skipped rows included.
            ProgressWaitMessage wait = new ProgressWaitMessage("در حال انتخاب همه");
            wait.Minimum = 0;
            wait.Show();
            wait.Value = 0;
            wait.Maximum = Rows.Count;
            // Lets the progress window paint before the loop ties up the UI thread.
            System.Windows.Forms.Application.DoEvents(); 
            try
            {
                foreach (DataGridViewRow r in Rows)
                {
                    wait.AddOne();
                    // Rows with no bound item are skipped and get no value.
                    if (r.DataBoundItem == null) continue;
                    ((DataRowView)r.DataBoundItem).Row[SelectedField] = true;
                    if (r.DataBoundItem != null)
                        ((DataRowView)r.DataBoundItem).EndEdit();
                }
            }
            catch (Exception ex)
            {
                // The first exception ends the loop; rows after it keep their old value and the
                // error text is shown through DalsaTor.Show.
                DorraTia.DalsaTor.Show(ex.ToString(), "");
            }
            wait.Hide();
            wait.Dispose();
            // Redraws the header overlay so the count or icon matches the new selection.
            DrawHeaderIcon(null, true);
        }

        /// <summary>
        /// عدم انتخاب انتخاب شده ها
        /// </summary>
        public void UnSelectAllRows()
        {
            if (DesignMode) return;
            if (SelectedField == "") FindSelectedField();
            if (SelectedField == "NONE") return;
            ProgressWaitMessage wait = new ProgressWaitMessage("در حال عدم انتخاب همه انتخاب شده\u200Cها");
            wait.Minimum = 0;
            wait.Show();
            wait.Value = 0;
            wait.Maximum = Rows.Count;
            // Refresh only repaints the progress window, without pumping other messages.
            wait.Refresh();
            try
            {
                foreach (DataGridViewRow r in Rows)
                {
                    wait.AddOne();
                    if (r.DataBoundItem == null) continue;
                    // Only rows that are currently true are touched; DBNull and false values are
                    // left as they are.
                    if (((DataRowView)r.DataBoundItem).Row[SelectedField] != System.DBNull.Value && (bool)((DataRowView)r.DataBoundItem).Row[SelectedField])
                    {
                        ((DataRowView)r.DataBoundItem).Row[SelectedField] = false;
                        // An optional BackColor column is set to DBNull along with the unticking.
                        if (((DataRowView)r.DataBoundItem).Row.Table.Columns.Contains("BackColor"))
                            ((DataRowView)r.DataBoundItem).Row["BackColor"] = System.DBNull.Value;
                        if (r.DataBoundItem != null)
                            ((DataRowView)r.DataBoundItem).EndEdit();
                    }
                }
            }
            catch (Exception ex)
            {
                DorraTia.DalsaTor.Show(ex.ToString(), "");
            }
            wait.Hide();
            wait.Dispose();
            DrawHeaderIcon(null, true);
        }

        /// <summary>
        /// وارونه سازی همه موارد انتخاب شده
        /// </summary>
        public void ReverseSelectedRows()
        {
            // Flips each bound row: true becomes false, and both false and DBNull become true.
            if (DesignMode) return;
            if (SelectedField == "") FindSelectedField();
            if (SelectedField == "NONE") return;
            ProgressWaitMessage wait = new ProgressWaitMessage("در حال معکوس\u200Cسازی انتخاب\u200Cها");
            wait.Minimum = 0;
            wait.Show();
            wait.Value = 0;
            wait.Maximum = Rows.Count;
            System.Windows.Forms.Application.DoEvents(); 
            foreach (DataGridViewRow r in Rows)
            {
                wait.AddOne();
                try
                {
                    if (r.DataBoundItem != null)
                    {
                        // The DBNull test comes first because casting DBNull to bool would throw.
                        if (((DataRowView)r.DataBoundItem).Row[SelectedField] != System.DBNull.Value && (bool)((DataRowView)r.DataBoundItem).Row[SelectedField])
                            ((DataRowView)r.DataBoundItem).Row[SelectedField] = false;
                        else ((DataRowView)r.DataBoundItem).Row[SelectedField] = true;
                        // The optional BackColor column is set to DBNull only for rows that end up
                        // unticked. A failure on one row is swallowed so the remaining rows are
                        // still flipped.
                        if (((DataRowView)r.DataBoundItem).Row.Table.Columns.Contains("BackColor"))
                            if (!(bool)((DataRowView)r.DataBoundItem).Row[SelectedField]) ((DataRowView)r.DataBoundItem)["BackColor"] = System.DBNull.Value;
                    }
                }
                catch (Exception)
                {
                }
            }
            if (Rows.Count > 0 && Rows[0].DataBoundItem != null) 
                ((DataRowView)Rows[0].DataBoundItem).EndEdit();
            wait.Hide();
            wait.Dispose();
            DrawHeaderIcon(null, true);
        }

        /// <summary>
        /// Always asks the user to pick columns, by passing SelectFields as true.
        /// </summary>
        private DataTable[] CreateTableForExport(string Name, bool VisibleOnly, long MaxRowInTable)
        {
            return CreateTableForExport(Name, VisibleOnly, true, MaxRowInTable);
        }

        /// <summary>
        /// Returns up to 20 DataTables with the chosen columns, or null if there is no DataView or
        /// the user cancels the column dialog. When MaxRowInTable is positive, rows spill into the
        /// next table once the current one reaches that size.
        /// </summary>
        private DataTable[] CreateTableForExport(string Name, bool VisibleOnly, bool SelectFields, long MaxRowInTable)
        {
            // At most 20 tables and 1000 fields; unused slots stay null, and callers stop at or
            // skip the nulls.
            DataTable[] dtReturn = new DataTable[20];
            int iField = 0;
            string[] sFields = new string[1000];
            if (SelectedField == "") FindSelectedField();
            DataView dv = GetDV();
            if (dv == null) 
            {
                DorraTia.DalsaTor.Show("امکان تولید فایل از این لیست وجود ندارد.");
                return null;
            }
            // Raises the per-table limit when the default would need too many tables: 1,500,000
            // rows at 60000 gives 25, which is at least 20, so the limit becomes 1,500,000 / 19 =
            // 78947. That fills 19 tables and puts the last 7 rows in the 20th.
            if (MaxRowInTable > 0) if (dv.Count / MaxRowInTable >= dtReturn.Length)
                    MaxRowInTable = dv.Count / (dtReturn.Length - 1);
            int iTable = 0;
            dtReturn[iTable] = new DataTable(Name);
            // The dialog is handed one descriptor per table column and reports back which ordinals
            // were chosen and under what names.
            if (SelectFields)
            {
                string AllCols = "";
                bool IsIn = false;
                foreach (DataColumn dc in dv.Table.Columns)
                {
                    IsIn = false;
                    foreach (DataGridViewColumn col in Columns)
                        if (col.DataPropertyName == dc.ColumnName && col.HeaderText.Trim().Length > 1)
                        {
                            // Each descriptor is ";name:flag:ordinal". Flag 1 marks a column shown
                            // in the grid and 2 a hidden one; for example a visible "Price" header
                            // bound to ordinal 3 gives ";Price:1:3".
                            AllCols += ";" + col.HeaderText + (col.Visible ? ":1:" : ":2:") + dc.Ordinal.ToString();
                            IsIn = true;
                            break;
                        }
                    // Table columns with no grid column, or only grid columns with headers of one
                    // character or less, are offered under their raw name and marked 2.
                    if (!IsIn) AllCols += ";" + dc.ColumnName + ":2:" + dc.Ordinal.ToString();
                }
                // Cancelling the dialog makes the method return null, and the exporters then write
                // nothing.
                SelectFieldsForExport sffe = new SelectFieldsForExport(AllCols);
                if (sffe.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    // The first pass adds the chosen columns in grid order, matching
                    // DataPropertyName to column names case-insensitively.
                    foreach (DataGridViewColumn col in Columns)
                    {
                        if (!(col.HeaderText.Trim().Length > 1))
                        {
                        }
                        else
                        {
                            DataColumn dcFound = null;
                            foreach (DataColumn dc in dv.Table.Columns)
                                if (col.DataPropertyName.ToUpper() == dc.ColumnName.ToUpper())
                                {
                                    dcFound = dc;
                                    break;
                                }
                            if (dcFound == null)
                            {
                                continue;
                            }
                            // Stops adding columns once 1000 are in use, after telling the user
                            // the limit.
                            if (!(iField < sFields.Length))
                            {
                                DorraTia.DalsaTor.Show("تعداد ستونهای قابل قبول حداکثر «" + sFields.Length.ToString() + "» است.");
                                break;
                            }
                            if (sffe.IsSelected(dcFound.Ordinal))
                            {
                                // Unmarked after use so the second pass does not add the same
                                // column again.
                                sffe.UnSelect(dcFound.Ordinal);
                                try
                                {
                                    // A duplicate name throws, and the column is then added with
                                    // the field index appended: a second "Name" taken as field 2
                                    // becomes "Name2".
                                    dtReturn[iTable].Columns.Add(sffe.ColName(dcFound.Ordinal), dcFound.DataType);
                                }
                                catch (Exception)
                                {
                                    dtReturn[iTable].Columns.Add(sffe.ColName(dcFound.Ordinal) + iField.ToString(), dcFound.DataType);
                                }
                                sFields[iField++] = dcFound.ColumnName;
                            }
                        }
                    }
                    // The second pass adds chosen columns that matched no grid column, in table
                    // ordinal order.
                    if (iField < sFields.Length)
                        foreach (DataColumn dcFound in dv.Table.Columns)
                        {
                            if (!(iField < sFields.Length))
                            {
                                DorraTia.DalsaTor.Show("تعداد ستونهای قابل قبول حداکثر «" + sFields.Length.ToString() + "» است.");
                                break;
                            }
                            if (sffe.IsSelected(dcFound.Ordinal))
                            {
                                try
                                {
                                    dtReturn[iTable].Columns.Add(sffe.ColName(dcFound.Ordinal), dcFound.DataType);
                                }
                                catch (Exception)
                                {
                                    dtReturn[iTable].Columns.Add(sffe.ColName(dcFound.Ordinal) + iField.ToString(), dcFound.DataType);
                                }
                                sFields[iField++] = dcFound.ColumnName;
                            }
                        }
                }
                else return null;
            }
            else
                foreach (DataGridViewColumn col in Columns)
                    if (!VisibleOnly || col.Visible)
                    {
                        if (col.HeaderText.Trim().Length == 0 || col.DataPropertyName == SelectedField) dtReturn[iTable].Columns.Add("", col.ValueType);
                        else
                        {
                            try
                            {
                                dtReturn[iTable].Columns.Add(col.HeaderText, col.ValueType);
                            }
                            catch (Exception)
                            {
                                dtReturn[iTable].Columns.Add(col.HeaderText + iField.ToString(), col.ValueType);
                            }
                        }
                        sFields[iField++] = col.DataPropertyName;
                    }
            object[] Values = new object[iField];
            // Holding Shift, or having nothing ticked, exports every row; otherwise only ticked
            // rows go out. With 3 of 50 rows ticked, 3 rows are exported unless Shift is held.
            bool All = ModifierKeys == System.Windows.Forms.Keys.Shift || !IsAnySelected;
            foreach (DataRowView drv in dv)
            {
                // A row added through AddNew but not yet committed is left out.
                if (drv.IsNew) continue;
                if (!All)
                    if (dv.Table.Columns.Contains(SelectedField))
                        if (!(bool)drv[SelectedField]) continue;
                // Values are read by source column name in sFields, so their order matches the
                // columns added to the export table.
                for (int count = 0; count < iField; count++)
                    Values[count] = drv[sFields[count]];
                dtReturn[iTable].Rows.Add(Values);
                // A zero or negative limit keeps all rows in one table.
                if (MaxRowInTable > 0) //if طول جدول بالا نرود
                    if (dtReturn[iTable].Rows.Count >= MaxRowInTable)
                    {
                        // Clone copies only the schema, so the next table starts empty with the
                        // same columns.
                        dtReturn[iTable + 1] = dtReturn[iTable].Clone();
                        iTable++;
                    }
            }
            return dtReturn;
        }

        /// <summary>
        /// Returns the DataView behind DataSource, or null in the designer or for any other source
        /// shape. Outer types are compared exactly, so a class derived from DataTable or DataSet
        /// does not match here.
        /// </summary>
        private DataView GetDV()
        {
            if (DesignMode) return null;
            if (DataSource != null)
            {
                Type tp = DataSource.GetType();
                // A DataView is returned as is, so its sort and filter also apply to the export.
                if (tp == typeof(DataView)) return (DataView)DataSource;
                else if (tp == typeof(DataTable)) return ((DataTable)DataSource).DefaultView;
                else if (tp == typeof(DataSet))
                {
                    DataSet ds = (DataSet)DataSource;
                    // A DataSet needs DataMember to name the table; without it the method falls
                    // through to null.
                    if (DataMember.Length > 0)
                        return ds.Tables[DataMember].DefaultView;
                }
                else if (tp == typeof(BindingSource))
                {
                    // For a BindingSource, the type of its inner source is checked instead.
                    tp = ((BindingSource)DataSource).DataSource.GetType();
                    if (tp == typeof(DataView)) return ((BindingSource)DataSource).DataSource as DataView;
                    else if (tp == typeof(DataTable)) return (((BindingSource)DataSource).DataSource as DataTable).DefaultView;
                    else
                    {
                        DataSet ds = ((BindingSource)DataSource).DataSource as DataSet;
                        // The BindingSource's own DataMember is tried before the grid's.
                        if (((BindingSource)DataSource).DataMember.Length > 0)
                            return ds.Tables[((BindingSource)DataSource).DataMember].DefaultView;
                        if (DataMember.Length > 0)
                            return ds.Tables[DataMember].DefaultView;
                    }
                }
            }
            return null;
        }

        public bool ExportXML(string FileName, string TableName, bool VisibleOnly)
        {
            DataTable[] dt = CreateTableForExport("گزارش", VisibleOnly, 0);
            if (dt == null) return false;
            System.Xml.XmlTextWriter xw = new System.Xml.XmlTextWriter(FileName, System.Text.Encoding.UTF8);
            xw.Formatting = System.Xml.Formatting.Indented;
            // Only the first table is written, without splitting; IgnoreSchema writes the rows
            // without an inline schema, using indented UTF-8.
            dt[0].WriteXml(xw, System.Data.XmlWriteMode.IgnoreSchema, false);
            xw.Close();
            dt[0].Dispose();
            return true;
        }
        private string DotNetType2ExcelType(Type DotNetType, int Len)
        {
            if (Len == -1) Len = 4000;

            switch (DotNetType.Name)
            {
                case "String": return "String";
                case "Long": return "Long";
                case "Int64": return "Long";
                case "Int16": return "Integer";
                case "Int32": return "Integer";
                case "Decimal": return "Decimal";
                case "Single": return "Integer";
                case "Byte": return "Integer";
                case "Boolean":
                    return "String";
                default: return "String";
            }

        }
        /// <summary>
        /// ارسال به اكسل
        /// </summary>
        /// <param name="TableName"></param>
        public bool ExportExcel(string FileName, string TableName, bool VisibleOnly)
        {
            // Assigns all settings on the shared exporter before each export. After saving, the
            // file opens for viewing unless the data is split into several files.
            cellExport.ActionAfterExport = Spire.DataExport.Common.ActionType.OpenView;
            cellExport.AutoFitColWidth = true;
            cellExport.DataFormats.CultureName = "fa-IR";
            cellExport.DataFormats.Currency = "#,###,##0.00";
            cellExport.DataFormats.DateTime = "yyyy-M-d H:mm";
            cellExport.DataFormats.Float = "#,###,##0.00";
            cellExport.DataFormats.Integer = "#,###,##0";
            cellExport.DataFormats.Time = "H:mm";
            cellExport.SheetOptions.AggregateFormat.Font.Name = "B Koodak Bold";
            cellExport.SheetOptions.CustomDataFormat.Font.Name = "B Koodak Bold";
            cellExport.SheetOptions.DefaultFont.Name = "Arial";
            cellExport.SheetOptions.FooterFormat.Font.Name = "B Titr";
            cellExport.SheetOptions.HeaderFormat.Font.Name = "B Titr";
            cellExport.SheetOptions.HyperlinkFormat.Font.Color = Spire.DataExport.XLS.CellColor.BrightColor4;
            cellExport.SheetOptions.HyperlinkFormat.Font.Name = "B Trafic";
            cellExport.SheetOptions.HyperlinkFormat.Font.Underline = Spire.DataExport.XLS.XlsFontUnderline.Single;
            cellExport.SheetOptions.NoteFormat.Alignment.Horizontal = Spire.DataExport.XLS.HorizontalAlignment.Center;
            cellExport.SheetOptions.NoteFormat.Alignment.Vertical = Spire.DataExport.XLS.VerticalAlignment.Top;
            cellExport.SheetOptions.NoteFormat.Font.Bold = true;
            cellExport.SheetOptions.NoteFormat.Font.Name = "Tahoma";
            cellExport.SheetOptions.NoteFormat.Font.Size = 8.0F;
            cellExport.SheetOptions.TitlesFormat.Font.Bold = true;
            cellExport.SheetOptions.TitlesFormat.Font.Name = "B Titr";
            cellExport.Options.DisableControls = true;
            cellExport.Options.WaitCursor = true;

            // Splits at 60000 rows so that each file stays under the 65,536-row limit of the .xls
            // format.
            DataTable[] dt = CreateTableForExport("TableName", VisibleOnly, 60000);
            if (dt != null)
            {
                int Count = 1;
                // With more than one table, no file is opened automatically.
                if (dt[1] != null) // اگر چندین جدول باشد
                    cellExport.ActionAfterExport = Spire.DataExport.Common.ActionType.None;
                foreach (DataTable table in dt)
                {
                    if (table != null)
                    {
                        // A running number goes before the extension: a chosen path ending in
                        // Report.xls gives Report1.xls, then Report2.xls and so on.
                        cellExport.FileName = FileName.Replace(".xls", Count.ToString() + ".xls");
                        cellExport.DataSource = Spire.DataExport.Common.ExportSource.DataTable;
                        cellExport.DataTable = table;
                        DorraTia.WaitMessage.Show("در حال ذخیره فایل اکسل", cellExport.FileName);
                        try
                        {
                            // An IOException, which a target file that is already open can cause,
                            // gets its own message. Any other exception is reported separately,
                            // and the loop moves on to the next table either way.
                            cellExport.SaveToFile();
                        }
                        catch (System.IO.IOException ex)
                        {
                            DalsaTor.Show("هنگام تولید فایل اکسل وضعیت پیش بینی نشده بوجود آمده است." +
                             "\n\n<RED>دقت نمایید تا فایل اکسل مورد نظر باز نباشد.</RED>" +
                                 "\n\nمتن پیغام اصلی:\n" + ex.ToString(),
                            "وضعیت پیش بینی نشده");
                        }
                        catch (Exception ex)
                        {
                            DalsaTor.Show("وضعیت پیش بینی نشده در تولید فایل اکسل" +
                              "\n\nمتن پیغام اصلی:\n" + ex.ToString(),
                            "وضعیت پیش بینی نشده");
                        }
                        DorraTia.WaitMessage.Hide();
                        Count++;
                    }
                }
                // Count started at 1 and was bumped once per table, so subtracting 1 gives the
                // number of files attempted.
                Count = Count - 1;
                if (Count > 1) DorraTia.DalsaTor.Show("به دلیل تعداد زیاد اطلاعات، «" + Count.ToString() + "» فایل ایجاد گردید.", "توجه");
                return true;
            }
            return false;
        }

        /// <summary>
        /// ورود از XML
        /// </summary>
        /// <param name="FileName"></param>
        public bool ImportXML(string FileName)
        {
            // The DTD resolver is switched off, so no external resources named in the file are
            // fetched while reading.
            System.Xml.XmlTextReader xr = new System.Xml.XmlTextReader(FileName);
            xr.XmlResolver = null;
            DataTable dt = new DataTable("گزارش");
            foreach (DataGridViewColumn col in Columns)
                dt.Columns.Add(col.HeaderText, col.ValueType);
            dt.ReadXml(xr);
            DataView dv = GetDV();
            // Columns were named after grid headers to match the exported XML; here they are
            // renamed to each grid column's DataPropertyName so they match the bound table.
            foreach (DataColumn dcXML in dt.Columns) // موقت برای ریختن در پایگاه داده که نام فیلدها با هم متفاوت است
                foreach (DataGridViewColumn col in Columns)
                    if (dcXML.ColumnName == col.HeaderText)
                        dcXML.ColumnName = col.DataPropertyName;
            // Each XML row becomes a new row in the bound DataView, which GetDV must return.
            foreach (DataRow dr in dt.Rows)
            {
                DataRowView drv = dv.AddNew();
                for (int count = 0; count < dt.Columns.Count; count++)
                    if (!dr.IsNull(count))
                        for (int count1 = 0; count1 < dv.Table.Columns.Count; count1++)
                        {
                            // A value is copied only when both the column name and the data type
                            // match; null values are skipped.
                            if (dv.Table.Columns[count1].DataType == dt.Columns[count].DataType)
                                if (dv.Table.Columns[count1].ColumnName == dt.Columns[count].ColumnName)
                                {
                                    drv[count1] = dr[count];
                                    break;
                                }
                        }
                // Non-nullable columns left empty get a default: strings get "", DateTime gets the
                // current time and other types get 0.
                for (int count = 0; count < dv.Table.Columns.Count; count++)
                    if (drv.Row.IsNull(count))
                        if (!dv.Table.Columns[count].AllowDBNull)
                            if (dv.Table.Columns[count].DataType.Name == "String") drv[count] = "";
                            else if (dv.Table.Columns[count].DataType.Name == "Long" || dv.Table.Columns[count].DataType.Name == "Int" || dv.Table.Columns[count].DataType.Name == "Short") drv[count] = 0;
                            else if (dv.Table.Columns[count].DataType.Name == "DateTime") drv[count] = DateTime.Now;
                            else drv[count] = 0;
                // Each imported row joins the table.
                drv.EndEdit();
            }
            dt.Dispose();
            return true;
        }

        #endregion


        /// <summary>
        /// Disabled in the designer. Both shortcuts export through the save dialog, using the
        /// parent form's title as the default file name, so the grid must be on a form.
        /// </summary>
        private void dgvMain_KeyDown(object sender, KeyEventArgs ke)
        {
            if (DesignMode) return;
            switch (ke.KeyCode)
            {
                // The key itself is Shift, so this fires when Shift is pressed while Ctrl and Alt
                // are already held; only this shortcut marks the key as handled.
                case Keys.ShiftKey:
                    if (ke.Modifiers == (Keys.Shift | Keys.Control | Keys.Alt))
                    {
                        Export(FindForm().Text);
                        ke.Handled = true;
                    }
                    break;
                // Fires only on Ctrl+S with no other modifiers.
                case Keys.S:
                    if (ke.Modifiers == Keys.Control)
                        Export(FindForm().Text);
                    break;
            }
        }
    }
}
