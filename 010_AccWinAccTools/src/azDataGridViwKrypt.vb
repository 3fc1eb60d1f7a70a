' Extends the Krypton data grid into a list control for ADO.NET data, where rows carry a Boolean
' flag column that users toggle by click, by Insert or from the column header. Toggling writes the
' flag to the data row, paints the grid row with the configured selection color, redraws the
' header icon and raises RowSelected. Only "Selected" is toggled, while counting and export
' filtering use "Selected" or "Entekhab". GetDV resolves a DataView, DataTable, DataSet or
' BindingSource source to one DataView for export and bulk operations. OnPaint applies per-row
' colors from ARGB columns and draws either a header icon or the count of flagged rows. Export
' copies the chosen columns and the flagged rows (or all rows) into a DataTable, then writes XML
' or writes an Excel file through Spire.DataExport.
<System.ComponentModel.DefaultEvent("RowSelected")>
Partial Public Class azDataGridViwKrypt
    Inherits ComponentFactory.Krypton.Toolkit.KryptonDataGridView

    ''' <summary>
    ''' Gates every export path: the three dialog methods, the two file writers and
    ''' CreateTableForExport all return False or Nothing when it is off, and ProcessKeyDown skips
    ''' its export shortcuts.
    ''' </summary>
    Private EnabledExportValue As Boolean = True
    ''' <summary>
    ''' Raised after a single row's flag is toggled, with that row and its prior state. SelectAll,
    ''' UnSelectAll and ReverseSelected raise it with Nothing as the event argument, so handlers
    ''' must accept a null e.
    ''' </summary>
    Public Event RowSelected As AccGridRowSelectedHandler
    Public Event EnterPressed As AccGridEnterHandler
    ''' <summary>
    ''' When False, ProcessKeyDown ignores Insert and Multiply and OnMouseDown no longer toggles
    ''' rows; it can only be changed through the private property قابل_انتخاب.
    ''' </summary>
    Private Varقابل_انتخاب As Boolean = True
    ''' <summary>
    ''' Name of the flag column used for counting, export filtering and IsSelected. "" means not
    ''' resolved yet, and "NONE" means the bound table has neither "Selected" nor "Entekhab".
    ''' FindSelectedField fills it on first use and later calls reuse it.
    ''' </summary>
    Private SelectedField As String = ""
    Private OnSortValue As String
    ''' <summary>
    ''' Chooses how GridRow maps a DataRow to a grid row: by the ID column when True, otherwise by
    ''' comparing every column.
    ''' </summary>
    Private VarHasIDField As Boolean = False
    ''' <summary>
    ''' Cache for FirstColumn; -1 means not computed yet, and once set the value is reused as is.
    ''' </summary>
    Private _FirstColumn As Integer = -1
    ''' <summary>
    ''' Remembers whether the pointer was last over the flag column's header cell, so OnMouseMove
    ''' redraws the normal icon only once when the pointer leaves.
    ''' </summary>
    Private IsOverSellbox As Boolean = False
    ''' <summary>
    ''' One-shot flag set by DrawHeaderIcon just before it invalidates the count box area. The next
    ''' OnPaint clears it and skips its own drawing, so that area repaints without the box.
    ''' </summary>
    Private SkipMyPaint As Boolean = False
    ''' <summary>
    ''' Indexes of the data columns captioned "BackColor" and "ForeColor" that OnPaint reads for
    ''' per-row colors. OnDataSourceChanged sets both to -1, and OnPaint locates them again.
    ''' </summary>
    Private backColorCol As Integer
    Private foreColorCol As Integer
    Private ColorSearched As Boolean = False
    ''' <summary>
    ''' Holds the column format that CellBeginEdit replaced.
    ''' </summary>
    Private EditCellFormat As String = ""
    ''' <summary>
    ''' Shared by every instance; DrawHeaderIcon swaps it for the size the selection count needs.
    ''' The initial 10 px font matches the three-digit case.
    ''' </summary>
    Private Shared CountFont As New Font("Arial", 10.0F, FontStyle.Regular, GraphicsUnit.Pixel)
    ''' <summary>
    ''' Lays text out right to left; DrawHeaderIcon sets its alignment to Far before drawing the
    ''' count.
    ''' </summary>
    Private Shared CountFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox)

    <System.ComponentModel.Description("آيا امكان ارسال به اكسل (توليد فايل اكسل) وجود داشته باشد؟")>
    <System.ComponentModel.Category("Appearance")>
    <System.ComponentModel.DefaultValue("True")>
    Public Property EnabledExport() As Boolean
        Get
            Return EnabledExportValue
        End Get
        Set(ByVal value As Boolean)
            EnabledExportValue = value
        End Set
    End Property

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Applies the list styles once the control is created, so columns defined before it is
        ' first shown also get the column-level settings.
        RefreshSettings()
    End Sub

    ''' <summary>
    ''' Public so callers can reapply the shared list colors and fonts after they change. Calling it
    ''' again does not stack the format prefix, because a prefixed format no longer starts with "#".
    ''' </summary>
    Public Sub RefreshSettings()
        If Not DesignMode Then
            EnableHeadersVisualStyles = False
            ' AndAlso binds tighter than OrElse. A name ending in "AutoResize" always sizes all
            ' cells, a name ending in "NoAutoSize" never does, and any other name follows the
            ' global UseAllCellsAutosizeRows setting. A grid named "gridNoAutoSize" therefore gets
            ' DisplayedCells even when that setting is True.
            If Name.EndsWith("AutoResize") OrElse Not Name.EndsWith("NoAutoSize") AndAlso SharedData.AppConfig.Global.UseAllCellsAutosizeRows Then
                AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Else
                AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            End If
            ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            ColumnHeadersDefaultCellStyle.BackColor = AccToolsSettings.ListHeaderBackColor
            ColumnHeadersDefaultCellStyle.ForeColor = AccToolsSettings.ListHeaderForeColor
            ' This is a reference comparison: the font is assigned only when the style holds a
            ' different Font object from the shared one.
            If Not ColumnHeadersDefaultCellStyle.Font Is AccToolsSettings.ListHeaderFont Then ColumnHeadersDefaultCellStyle.Font = AccToolsSettings.ListHeaderFont
            DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
            DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
            If Not DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then DefaultCellStyle.Font = AccToolsSettings.ListBodyFont
            AlternatingRowsDefaultCellStyle.BackColor = AccToolsSettings.ListAlternationgBackColor
            BackgroundColor = AccToolsSettings.ListBackgroundColor
            GridColor = AccToolsSettings.ListGridLineColor
            DefaultCellStyle.SelectionBackColor = Color.Red
            DefaultCellStyle.SelectionForeColor = Color.FromName("0")
            ' Column styles override the grid defaults, so each column's own style is also given
            ' the list colors. Its selection color comes from ListLocationColor rather than the
            ' grid-wide red.
            For Each Col As DataGridViewColumn In Columns
                If Not Col.DefaultCellStyle Is DefaultCellStyle Then
                    Col.DefaultCellStyle.SelectionBackColor = AccToolsSettings.ListLocationColor
                    Col.DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
                    Col.DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
                    ' A column with no font of its own keeps inheriting; only an explicit font
                    ' that differs from ListBodyFont is replaced.
                    If Col.DefaultCellStyle.Font IsNot Nothing AndAlso Not Col.DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then Col.DefaultCellStyle.Font = AccToolsSettings.ListBodyFont
                    ' Formats beginning with "#" get a leading ChrW(&H200F) and a space. The
                    ' result no longer begins with "#", so a repeated call leaves it alone, and
                    ' CellBeginEdit still finds its comma.
                    If Col.DefaultCellStyle.Format.StartsWith("#") Then Col.DefaultCellStyle.Format = ChrW(&H200F) & " " & Col.DefaultCellStyle.Format
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Counts flagged rows by walking the grid rows rather than the DataView, so only rows now in
    ''' the grid are counted. Rows without a DataRowView, such as the new-row placeholder, are
    ''' skipped. Every listed flag must be non-null, because CBool of DBNull throws and nothing here
    ''' catches it.
    ''' </summary>
    Public ReadOnly Property SelectedCount() As Integer
        Get
            Dim Count As Integer = 0
            If SelectedField = "" Then
                FindSelectedField()
            End If
            If SelectedField = "NONE" Then Return 0
            For Each GRow As DataGridViewRow In Rows
                Dim View As DataRowView = TryCast(GRow.DataBoundItem, DataRowView)
                If View Is Nothing Then Continue For
                If CBool(View(SelectedField)) Then Count += 1
            Next
            Return Count
        End Get
    End Property

    ''' <summary>
    ''' Stops at the first flagged row. With no flag column it reports False, and any exception (an
    ''' unbound row or a DBNull flag) also makes it report False.
    ''' </summary>
    Public ReadOnly Property IsAnySelected() As Boolean
        Get
            Try
                If SelectedField = "" Then
                    FindSelectedField()
                    If SelectedField = "NONE" Then Return False
                End If
                For Each GRow As DataGridViewRow In Rows
                    Dim View As DataRowView = TryCast(GRow.DataBoundItem, DataRowView)
                    If CBool(View(SelectedField)) Then Return True
                Next
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Mirrors IsAnySelected except that an exception makes it report True. When rows cannot be
    ''' read, DrawHeaderIcon therefore shows the empty-box icon rather than the all-flagged one.
    ''' </summary>
    Public ReadOnly Property IsAnyUnSelected() As Boolean
        Get
            Try
                If SelectedField = "" Then
                    FindSelectedField()
                    If SelectedField = "NONE" Then Return False
                End If
                For Each GRow As DataGridViewRow In Rows
                    Dim View As DataRowView = TryCast(GRow.DataBoundItem, DataRowView)
                    If Not CBool(View(SelectedField)) Then Return True
                Next
                Return False
            Catch ex As Exception
                Return True
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Repaints every grid row from the flag column and returns how many rows are flagged.
    ''' Assigning Nothing to a Color gives Color.Empty, which lets the row fall back to the grid and
    ''' alternating-row styles. On an exception it returns the count reached so far and leaves later
    ''' rows unpainted.
    ''' </summary>
    Public Function ResetSelectedColor() As Integer
        Dim Count As Integer = 0
        Try
            If SelectedField = "" Then
                FindSelectedField()
                If SelectedField = "NONE" Then Return 0
            End If
            For Each GRow As DataGridViewRow In Rows
                Dim View As DataRowView = TryCast(GRow.DataBoundItem, DataRowView)
                If CBool(View(SelectedField)) Then
                    Count += 1
                    GRow.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
                Else
                    GRow.DefaultCellStyle.BackColor = Nothing
                End If
            Next
            Return Count
        Catch ex As Exception
            Return Count
        End Try
    End Function

    ''' <summary>
    ''' Reading gives -1 when there is no current cell. Writing moves to the FirstColumn cell of
    ''' that row, and an index outside 0..Rows.Count-1 clears the current cell; with 10 rows, both
    ''' -1 and 10 leave no cell current.
    ''' </summary>
    Public Property CurrentRowIndex() As Integer
        Get
            If CurrentCell Is Nothing Then
                Return -1
            Else
                Return CurrentCell.RowIndex
            End If
        End Get
        Set(ByVal value As Integer)
            If value >= 0 AndAlso Rows.Count > value Then
                CurrentCell = Rows(value).Cells(FirstColumn())
            Else
                CurrentCell = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Asks for a target file and passes it to the ExportXML overload that writes it. It returns
    ''' True whenever export is enabled, even when the dialog is cancelled, so the result only tells
    ''' whether export was allowed.
    ''' </summary>
    Public Function ExportXML(ByVal TableName As String, ByVal VisibleOnly As Boolean, ByVal SelectFields As Boolean) As Boolean
        If Not EnabledExportValue Then
            Return False
        Else
            Dim SaveDialog As New SaveFileDialog()
            SaveDialog.InitialDirectory = Application.StartupPath
            SaveDialog.OverwritePrompt = True
            SaveDialog.CheckFileExists = False
            SaveDialog.CheckPathExists = True
            SaveDialog.RestoreDirectory = True
            SaveDialog.Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."
            ' Each character Windows forbids in file names becomes a space, so a title "A/B:C"
            ' suggests "A B C.xml". The cleaned name is also passed on as the DataTable name.
            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            SaveDialog.FileName = TableName & ".xml"
            SaveDialog.DefaultExt = "xml"
            SaveDialog.Filter = "XML files (*.XML)|*.xml"
            SaveDialog.AddExtension = True
            If SaveDialog.ShowDialog() = DialogResult.OK Then
                If SaveDialog.FileName <> "" Then ExportXML(SaveDialog.FileName, TableName, VisibleOnly, SelectFields)
            End If
            SaveDialog.Dispose()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Follows the same flow for Excel. Field selection is not a parameter here; it follows the
    ''' Shift key as read just after the dialog closes.
    ''' </summary>
    Public Function ExportExcel(ByVal TableName As String, ByVal VisibleOnly As Boolean) As Boolean
        If Not EnabledExportValue Then
            Return False
        Else
            Dim SaveDialog As New SaveFileDialog()
            SaveDialog.InitialDirectory = Application.StartupPath
            SaveDialog.OverwritePrompt = True
            SaveDialog.CheckFileExists = False
            SaveDialog.CheckPathExists = True
            SaveDialog.RestoreDirectory = True
            SaveDialog.Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."
            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            SaveDialog.FileName = TableName & ".xls"
            SaveDialog.DefaultExt = "xls"
            SaveDialog.Filter = "XML files (*.XLS)|*.xls"
            SaveDialog.AddExtension = True
            If SaveDialog.ShowDialog() = DialogResult.OK Then
                If SaveDialog.FileName <> "" Then ExportExcel(SaveDialog.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown)
            End If
            SaveDialog.Dispose()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Offers both formats in one dialog with Excel preselected, and dispatches on the filter the
    ''' user leaves chosen. FilterIndex is 1-based, so 1 means the XML entry and any other value the
    ''' Excel one.
    ''' </summary>
    Public Function Export(ByVal TableName As String, Optional ByVal VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then
            Return False
        Else
            Dim SaveDialog As New SaveFileDialog()
            SaveDialog.InitialDirectory = Application.StartupPath
            SaveDialog.OverwritePrompt = True
            SaveDialog.CheckFileExists = False
            SaveDialog.CheckPathExists = True
            SaveDialog.RestoreDirectory = True
            SaveDialog.Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."
            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            SaveDialog.FileName = TableName & ".xls"
            SaveDialog.DefaultExt = "xls"
            SaveDialog.Filter = "XML files (*.XML)|*.xml|Excel files (*.XLS)|*.xls"
            SaveDialog.FilterIndex = 2
            SaveDialog.AddExtension = True
            If SaveDialog.ShowDialog() = DialogResult.OK Then
                If SaveDialog.FileName <> "" Then
                    If SaveDialog.FilterIndex = 1 Then
                        ' Holding Shift as the dialog closes opens the field picker.
                        ' CreateTableForExport reads the modifier keys again later, and if only
                        ' Shift is still down it includes unflagged rows too.
                        ExportXML(SaveDialog.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown)
                    Else
                        ExportExcel(SaveDialog.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown)
                    End If
                End If
            End If
            SaveDialog.Dispose()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Looks only at the table behind the first row, and "Selected" wins over "Entekhab". With no
    ''' rows or an unbound first row it returns False and leaves SelectedField as "", so a later
    ''' call tries again. The result is True only for a usable flag column.
    ''' </summary>
    Public Function FindSelectedField() As Boolean
        If Not Rows.Count > 0 Then
            Return False
        ElseIf Rows(0).DataBoundItem Is Nothing Then
            Return False
        Else
            If SelectedField = "" AndAlso Rows.Count > 0 Then
                If CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                    SelectedField = "Selected"
                ElseIf CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Entekhab") Then
                    SelectedField = "Entekhab"
                Else
                    SelectedField = "NONE"
                End If
            End If
            Return SelectedField <> "NONE"
        End If
    End Function

    ''' <summary>
    ''' Builds a detached DataTable named Name that holds copies of the values to export. FieldNames
    ''' maps each output position to its source column in the DataView, where "" means the output
    ''' cell stays DBNull. It returns Nothing when export is off, when no DataView resolves or when
    ''' the picker is cancelled, and callers then skip writing.
    ''' </summary>
    Private Function CreateTableForExport(ByVal Name As String, ByVal VisibleOnly As Boolean, ByVal SelectFields As Boolean) As DataTable
        If Not EnabledExportValue Then Return Nothing
        ' An upper bound of 1000 gives 1001 slots, which caps the number of columns in the
        ' field-picker path.
        Dim FieldNames(1000) As String
        Dim Table As New DataTable(Name)
        Dim ColCount As Integer = 0
        Dim View As DataView = GetDV()
        If View Is Nothing Then
            DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Return Nothing
        End If
        If SelectFields Then
            Dim FieldsList As String = ""
            Dim Found As Boolean = False
            ' Each data column is listed as ";header:flag:ordinal", with flag 1 for a visible grid
            ' column and 2 for a hidden or unmatched one. Headers of one character or less are not
            ' matched, so such columns fall back to the data column name. A visible "Code No" at
            ' ordinal 0 and an unmatched "Memo" at ordinal 1 give ";Code No:1:0;Memo:2:1".
            For Each Col As DataColumn In View.Table.Columns
                Found = False
                For Each GridCol As DataGridViewColumn In Columns
                    If GridCol.DataPropertyName = Col.ColumnName AndAlso GridCol.HeaderText.Trim().Length > 1 Then
                        FieldsList = FieldsList & ";" & GridCol.HeaderText & CStr(IIf(GridCol.Visible, ":1:", ":2:")) & Col.Ordinal.ToString()
                        Found = True
                        Exit For
                    End If
                Next
                If Not Found Then FieldsList = FieldsList & ";" & Col.ColumnName & ":2:" & Col.Ordinal.ToString()
            Next
            ' The picker answers by data column ordinal through IsSelected and ColName, so the
            ' loop below walks the same table columns in ordinal order.
            Dim SelectForm As New Tools.UC.SelectFieldsForExport(FieldsList)
            If SelectForm.ShowDialog() = DialogResult.OK Then
                For Each Col As DataColumn In View.Table.Columns
                    If Not ColCount < FieldNames.Length Then
                        DorraTia.DalsaTor.Show("تعداد ستونهای قابل قبول حداکثر «" & FieldNames.Length.ToString() & "» است.")
                        Exit For
                    End If
                    If SelectForm.IsSelected(Col.Ordinal) Then
                        ' DataTable column names must be unique, so two picked fields with the
                        ' same caption would clash. The second gets the current output position
                        ' appended: a second "Amount" added as the fourth column becomes
                        ' "Amount3".
                        Try
                            Table.Columns.Add(SelectForm.ColName(Col.Ordinal), Col.DataType)
                        Catch ex As Exception
                            Table.Columns.Add(SelectForm.ColName(Col.Ordinal) & ColCount.ToString(), Col.DataType)
                        End Try
                        FieldNames(ColCount) = Col.ColumnName
                        ColCount += 1
                    End If
                Next
            Else
                Return Nothing
            End If
        Else
            ' Without the picker, grid columns are taken in collection order rather than display
            ' order, optionally only the visible ones. Columns with a blank header or named
            ' "Selected" are added with an empty name, which DataTable replaces with an automatic
            ' "Column1", "Column2" style name; those are dropped again at the end.
            For Each GridCol As DataGridViewColumn In Columns
                If Not VisibleOnly OrElse GridCol.Visible Then
                    If GridCol.HeaderText.Trim().Length = 0 OrElse GridCol.Name = "Selected" Then
                        ' An unbound column, or one with no value type, is typed String. An
                        ' unbound column still gets "" in FieldNames and so exports DBNull.
                        If GridCol.DataPropertyName = "" Or GridCol.ValueType Is Nothing Then
                            Table.Columns.Add("", Type.GetType("System.String"))
                        Else
                            Table.Columns.Add("", GridCol.ValueType)
                        End If
                        FieldNames(ColCount) = GridCol.DataPropertyName
                        ColCount += 1
                    Else
                        If GridCol.ValueType Is Nothing Then
                            Table.Columns.Add(GridCol.HeaderText, Type.GetType("System.String"))
                        Else
                            Table.Columns.Add(GridCol.HeaderText, GridCol.ValueType)
                        End If
                        FieldNames(ColCount) = GridCol.DataPropertyName
                        ColCount += 1
                    End If
                End If
            Next
        End If
        ' One array sized to the output columns is refilled for each row. Rows.Add copies its
        ' items into a new row, so reusing it does not link rows together.
        Dim Values(ColCount - 1) As Object
        ' All rows are exported when exactly Shift is held or no row is flagged; otherwise only
        ' flagged rows are. IsAnySelected also resolves SelectedField, which the filter below
        ' needs. With SelectedField "NONE" the Contains test fails, so every row is kept.
        Dim AllRows As Boolean = ModifierKeys = Keys.Shift OrElse Not IsAnySelected
        For Each RowView As DataRowView In View
            ' The DataView's pending new row is left out.
            If RowView.IsNew Then Continue For
            If Not AllRows AndAlso (View.Table.Columns.Contains(SelectedField) AndAlso Not CBool(RowView(SelectedField))) Then
                Continue For
            End If
            For I As Integer = 0 To ColCount - 1
                If FieldNames(I) = "" Then
                    Values(I) = DBNull.Value
                Else
                    Values(I) = RowView(FieldNames(I))
                End If
            Next
            Table.Rows.Add(Values)
        Next
        ' Walks backwards so that removing a column does not shift those still to be checked.
        ' Every name starting with "Column" is removed, which covers the auto-named blank-header
        ' columns and also any real header that begins with that word.
        For I As Integer = Table.Columns.Count - 1 To 0 Step -1
            If Table.Columns(I).ColumnName.StartsWith("Column") Then Table.Columns.Remove(Table.Columns(I))
        Next
        Return Table
    End Function

    ''' <summary>
    ''' Writes only the data rows, without a schema, as indented UTF-8 XML, then reports the number
    ''' of rows written to the user.
    ''' </summary>
    Public Function ExportXML(ByVal FileName As String, ByVal TableName As String, ByVal VisibleOnly As Boolean, ByVal SelectFields As Boolean) As Boolean
        If Not EnabledExportValue Then
            Return False
        Else
            Dim Table As DataTable = CreateTableForExport(TableName, VisibleOnly, SelectFields)
            If Table Is Nothing Then Return False
            Dim Writer As New System.Xml.XmlTextWriter(FileName, System.Text.Encoding.UTF8)
            Writer.Formatting = System.Xml.Formatting.Indented
            Table.WriteXml(Writer, XmlWriteMode.IgnoreSchema, False)
            Writer.Close()
            Table.Dispose()
            DorraTia.DalsaTor.Show("تعداد «" & CStr(Table.Rows.Count) & "» سطر با موفقيت ذخيره شد.")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Maps a type by its short Type.Name to a spreadsheet type name. Int16 and Int32 become
    ''' Integer, Boolean also becomes Integer, and any name without its own case, such as DateTime
    ''' or Double, becomes String.
    ''' </summary>
    Private Function DotNetType2ExcelType(ByVal DotNetType As Type, ByVal Len As Integer) As String
        If Len = -1 Then Len = 4000
        Select Case DotNetType.Name
            Case "String"
                Return "String"
            Case "Long"
                Return "Long"
            Case "Int16"
                Return "Integer"
            Case "Int32"
                Return "Integer"
            Case "Decimal"
                Return "Decimal"
            Case "Boolean"
                Return "Integer"
            Case Else
                Return "String"
        End Select
    End Function

    ''' <summary>
    ''' Configures a Spire.DataExport CellExport with ActionAfterExport set to OpenView, builds the
    ''' export table and saves it to FileName. It returns False when export is off or no table is
    ''' produced, otherwise whether the save finished without an exception.
    ''' </summary>
    Public Function ExportExcel(ByVal FileName As String, ByVal TableName As String, ByVal VisibleOnly As Boolean, ByVal SelectFields As Boolean) As Boolean
        If Not EnabledExportValue Then
            Return False
        Else
            Dim Exporter As New Spire.DataExport.XLS.CellExport()
            Exporter.ActionAfterExport = Spire.DataExport.Common.ActionType.OpenView
            Exporter.AutoFitColWidth = True
            ' Currency and float formats group thousands and keep two decimals, so 1234567.5
            ' becomes 1,234,567.50 and the integer 1234567 becomes 1,234,567. Dates use
            ' year-month-day with a 24-hour time.
            Exporter.DataFormats.CultureName = "fa-IR"
            Exporter.DataFormats.Currency = "#,###,##0.00"
            Exporter.DataFormats.DateTime = "yyyy-M-d H:mm"
            Exporter.DataFormats.Float = "#,###,##0.00"
            Exporter.DataFormats.Integer = "#,###,##0"
            Exporter.DataFormats.Time = "H:mm"
            Exporter.SheetOptions.AggregateFormat.Font.Name = "B Koodak Bold"
            Exporter.SheetOptions.CustomDataFormat.Font.Name = "B Koodak Bold"
            Exporter.SheetOptions.DefaultFont.Name = "Arial"
            Exporter.SheetOptions.FooterFormat.Font.Name = "B Titr"
            Exporter.SheetOptions.HeaderFormat.Font.Name = "B Titr"
            Exporter.SheetOptions.HyperlinkFormat.Font.Color = Spire.DataExport.XLS.CellColor.Blue
            Exporter.SheetOptions.HyperlinkFormat.Font.Name = "B Trafic"
            Exporter.SheetOptions.HyperlinkFormat.Font.Underline = Spire.DataExport.XLS.XlsFontUnderline.Single
            Exporter.SheetOptions.NoteFormat.Alignment.Horizontal = Spire.DataExport.XLS.HorizontalAlignment.Left
            Exporter.SheetOptions.NoteFormat.Alignment.Vertical = Spire.DataExport.XLS.VerticalAlignment.Top
            Exporter.SheetOptions.NoteFormat.Font.Bold = True
            Exporter.SheetOptions.NoteFormat.Font.Name = "Tahoma"
            Exporter.SheetOptions.NoteFormat.Font.Size = 8.0F
            Exporter.SheetOptions.TitlesFormat.Font.Bold = True
            Exporter.SheetOptions.TitlesFormat.Font.Name = "B Titr"
            Dim Table As DataTable = CreateTableForExport(TableName, VisibleOnly, SelectFields)
            If Table Is Nothing Then
                Return False
            Else
                Exporter.FileName = FileName
                Exporter.DataSource = Spire.DataExport.Common.ExportSource.DataTable
                Exporter.DataTable = Table
                Dim NumberDecimal, PercentDecimal, CurrencyDecimal As String
                Dim Saved As Boolean = True
                ' The current thread culture's decimal separators are forced to "." while the
                ' file is written, then restored below. Exceptions from SaveToFile are caught
                ' inside the Try, so the restore is reached. A failed save is shown and the
                ' method returns False.
                With System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
                    NumberDecimal = .NumberDecimalSeparator
                    PercentDecimal = .PercentDecimalSeparator
                    CurrencyDecimal = .CurrencyDecimalSeparator
                    .NumberDecimalSeparator = "."
                    .PercentDecimalSeparator = "."
                    .CurrencyDecimalSeparator = "."
                End With
                Try
                    ' The wait message stays up for the whole save and is hidden in Finally
                    ' whether or not the save throws.
                    DorraTia.WaitMessage.Show("در حال ایجاد فایل " & vbCr & FileName, "")
                    Exporter.SaveToFile()
                Catch ex As Exception
                    Saved = False
                    DorraTia.azExceptionShow.Show(ex, "", "")
                Finally
                    DorraTia.WaitMessage.Hide()
                End Try
                With System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
                    .NumberDecimalSeparator = NumberDecimal
                    .PercentDecimalSeparator = PercentDecimal
                    .CurrencyDecimalSeparator = CurrencyDecimal
                End With
                Return Saved
            End If
        End If
    End Function

    ''' <summary>
    ''' Private, so Varقابل_انتخاب can be changed only from inside this class.
    ''' </summary>
    <System.ComponentModel.Description("آيا امكان انتخاب داده شود؟")>
    <System.ComponentModel.Category("Appearance")>
    Private Property قابل_انتخاب() As Boolean
        Get
            Return Varقابل_انتخاب
        End Get
        Set(ByVal value As Boolean)
            Varقابل_انتخاب = value
        End Set
    End Property

    <System.ComponentModel.Description("آيا فيلد ID يكتا دارد؟")>
    <System.ComponentModel.Category("Appearance")>
    Public Property HasIDField() As Boolean
        Get
            Return VarHasIDField
        End Get
        Set(ByVal value As Boolean)
            VarHasIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Finds the grid row showing the given DataRow's data by value rather than by reference, so it
    ''' also works for detached copies such as those from ActivateRow. With HasIDField the ID values
    ''' are compared as Long, and a null ID on either side never matches. It returns Nothing when no
    ''' row matches, and also after showing any exception.
    ''' </summary>
    Public Function GridRow(ByVal Row As DataRow) As DataGridViewRow
        Try
            If VarHasIDField Then
                For Each GRow As DataGridViewRow In Rows
                    If Not Row.IsNull("ID") AndAlso Not CType(GRow.DataBoundItem, DataRowView).Row.IsNull("ID") AndAlso CLng(CType(GRow.DataBoundItem, DataRowView).Row("ID")) = CLng(Row("ID")) Then Return GRow
                Next
            Else
                For Each GRow As DataGridViewRow In Rows
                    Dim I As Integer = 0
                    For I = 0 To Row.Table.Columns.Count - 1
                        If Not Row.IsNull(I) AndAlso Not CType(GRow.DataBoundItem, DataRowView).Row.IsNull(I) AndAlso CType(GRow.DataBoundItem, DataRowView).Row(I) <> Row(I) Then
                            Exit For
                        End If
                    Next
                    If I = Row.Table.Columns.Count Then Return GRow
                Next
            End If
        Catch ex As Exception
            DorraTia.azExceptionShow.Show(ex, "", "")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reports the grid's own highlight selection (SelectedRows), not the data flag that IsSelected
    ''' reads.
    ''' </summary>
    Public Function IsSelectedRow(ByVal RowIndex As Integer) As Boolean
        Return SelectedRows.Contains(Rows(RowIndex))
    End Function

    ''' <summary>
    ''' Reads the flag column named by SelectedField without resolving it first. If SelectedCount,
    ''' IsAnySelected or FindSelectedField has not run yet, SelectedField is "" and the answer is
    ''' False.
    ''' </summary>
    Public Function IsSelected(ByVal RowIndex As Integer) As Boolean
        Dim Row As DataRow = CType(Rows(RowIndex).DataBoundItem, DataRowView).Row
        If Row.Table.Columns.Contains(SelectedField) Then
            Return CBool(Row(SelectedField))
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Picks the first column in collection order that is visible, has width and has a non-blank
    ''' header; the result stays -1 if no column qualifies.
    ''' </summary>
    Public Function FirstColumn() As Integer
        If _FirstColumn < 0 Then
            For Each Col As DataGridViewColumn In Columns
                If Col.Width > 0 AndAlso Col.Visible AndAlso Col.HeaderText.Trim().Length > 0 Then
                    _FirstColumn = Col.Index
                    Exit For
                End If
            Next
        End If
        Return _FirstColumn
    End Function

    ''' <summary>
    ''' The brackets let the keyword Select serve as a method name. It moves the current cell to the
    ''' row's FirstColumn cell and throws for an index outside Rows.
    ''' </summary>
    Public Sub [Select](ByVal RowIndex As Integer)
        CurrentCell = Rows(RowIndex).Cells(FirstColumn())
    End Sub

    ''' <summary>
    ''' Toggles the data flag of the row at RowIndex through the DataRow overload.
    ''' </summary>
    Public Sub SelectRow(ByVal RowIndex As Integer, ByVal ForceTrue As Boolean)
        If DesignMode Then Return
        If Not Rows.Count > 0 Then Return
        SelectRow(CType(Rows(RowIndex).DataBoundItem, DataRowView), ForceTrue)
    End Sub

    ''' <summary>
    ''' Brings every grid row's back color in line with its "Selected" value, treating DBNull as
    ''' unflagged. It writes only when the color differs, so rows that are already right are not
    ''' restyled. The bulk methods call it after they edit the DataView directly.
    ''' </summary>
    Public Sub SetSelectRowsColor()
        For Each GRow As DataGridViewRow In Rows
            If CType(GRow.DataBoundItem, DataRowView).Row.IsNull("Selected") OrElse Not CBool(CType(GRow.DataBoundItem, DataRowView).Row("Selected")) Then
                If GRow.DefaultCellStyle.BackColor <> Nothing Then
                    GRow.DefaultCellStyle.BackColor = Nothing
                End If
            Else
                If GRow.DefaultCellStyle.BackColor <> AccToolsSettings.ListSelectionBackColor Then GRow.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
        Next
    End Sub

    Public Sub SelectRow(ByVal Row As DataRowView, ByVal ForceTrue As Boolean)
        SelectRow(Row.Row, ForceTrue)
    End Sub

    ''' <summary>
    ''' Toggles "Selected" on the given row, or with ForceTrue only turns it on. The event's Action
    ''' is the previous state, except with ForceTrue, where it is always False: an already flagged
    ''' row is left as is and reported False, and an unflagged one becomes flagged and is also
    ''' reported False. Tables without a "Selected" column are ignored.
    ''' </summary>
    Public Sub SelectRow(ByVal Row As DataRow, ByVal ForceTrue As Boolean)
        If DesignMode Then Return
        If Not Rows.Count > 0 Then Return
        Dim WasSelected As Boolean = False
        If Row.Table.Columns.Contains("Selected") Then
            WasSelected = CBool(Row("Selected"))
            If ForceTrue AndAlso WasSelected Then
                WasSelected = False
            Else
                Row("Selected") = Not WasSelected
                Row.EndEdit()
            End If
            If Not CBool(Row("Selected")) Then
                GridRow(Row).DefaultCellStyle.BackColor = Nothing
            Else
                GridRow(Row).DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
            ' Redraws the header icon or count at once rather than waiting for the next paint.
            DrawHeaderIcon(Nothing, False)
            RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(Row, WasSelected))
        End If
    End Sub

    ''' <summary>
    ''' Filter is a DataTable.Select expression evaluated over a copy of the view made by ToTable.
    ''' Only rows passing the view's filter are searched, in view order, and the matches are
    ''' detached copies. GridRow maps the first match back to a grid row. The method returns the
    ''' number of matches when that row becomes current, otherwise 0.
    ''' </summary>
    Public Function ActivateRow(ByVal Filter As String) As Integer
        Dim Result As Integer
        Dim View As DataView = GetDV()
        If View Is Nothing Then
            DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Result = 0
        Else
            Dim Table As DataTable = View.ToTable()
            Dim Found() As DataRow = Table.Select(Filter)
            If Found.Length > 0 Then
                Dim GRow As DataGridViewRow = GridRow(Found(0))
                If GRow IsNot Nothing Then
                    CurrentCell = GRow.Cells(FirstColumn())
                    Result = Found.Length
                End If
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' Toggles the flag of CurrentRow for clicks and Insert. A DBNull flag is written back as False
    ''' first. When the table has a "BackColor" column, the selection color is also stored there as
    ''' ARGB, so OnPaint's per-row color pass keeps the row highlighted.
    ''' </summary>
    Public Sub SelectRow()
        If Not Rows.Count > 0 Then Return
        Dim GRow As DataGridViewRow = CurrentRow
        If GRow Is Nothing Then Return
        Dim View As DataRowView = CType(GRow.DataBoundItem, DataRowView)
        If View Is Nothing Then Return
        If View.Row.Table.Columns.Contains("Selected") Then
            Dim WasSelected As Boolean = False
            If IsDBNull(View("Selected")) Then View("Selected") = False
            WasSelected = CBool(View("Selected"))
            View("Selected") = Not WasSelected
            If View.Row.Table.Columns.Contains("BackColor") Then
                If Not CBool(View("Selected")) Then
                    View("BackColor") = DBNull.Value
                Else
                    View("BackColor") = AccToolsSettings.ListSelectionBackColor.ToArgb()
                End If
            End If
            ' Commits the DataRowView edit before the grid is restyled and RowSelected is raised.
            View.EndEdit()
            If Not CBool(View("Selected")) Then
                GRow.DefaultCellStyle.BackColor = Nothing
            Else
                GRow.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
            DrawHeaderIcon(Nothing, False)
            RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(View.Row, WasSelected))
        End If
    End Sub

    ''' <summary>
    ''' At design time nothing runs, not even the base handling. A cell click toggles the current
    ''' row's flag when Ctrl alone is held or the column is a check-box column. The base call runs
    ''' first, so the clicked row is already current when SelectRow reads CurrentRow.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        If DesignMode Then Return
        Try
            MyBase.OnMouseDown(e)
            If Varقابل_انتخاب Then
                Dim Hit As DataGridView.HitTestInfo = HitTest(e.X, e.Y)
                If Hit.Type = DataGridViewHitTestType.Cell Then
                    If ModifierKeys = Keys.Control Or Columns(Hit.ColumnIndex).GetType() Is GetType(DataGridViewCheckBoxColumn) Then SelectRow()
                End If
            End If
        Catch ex As Exception
            DorraTia.azExceptionShow.Show(ex, "توجه", "لطفا چند لحظه صبر كنيد تا ليست حساب" & ChrW(&H200C) & "ها بروز شود")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the grid's selection text color to the entered row's own ForeColor, so a row colored by
    ''' OnPaint keeps its text color while highlighted; it writes only when the ARGB values differ.
    ''' </summary>
    Protected Overrides Sub OnRowEnter(ByVal e As DataGridViewCellEventArgs)
        If CanFocus Then
            If Not DefaultCellStyle.SelectionForeColor.ToArgb() = Rows(e.RowIndex).DefaultCellStyle.ForeColor.ToArgb() Then DefaultCellStyle.SelectionForeColor = Rows(e.RowIndex).DefaultCellStyle.ForeColor
        End If
        MyBase.OnRowEnter(e)
    End Sub

    ''' <summary>
    ''' Hover tracking applies only when the first displayed column is bound to "Selected"; row
    ''' index -1 asks for that column's header rectangle. The strict comparisons treat the
    ''' rectangle's border pixels as outside.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        If FirstDisplayedCell IsNot Nothing Then
            If Rows.Count > 0 AndAlso Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = "Selected" Then
                Dim Rect As Rectangle = GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                If Rect.Left < e.Location.X AndAlso Rect.Right > e.Location.X AndAlso Rect.Top < e.Location.Y AndAlso Rect.Bottom > e.Location.Y Then
                    DrawHeaderIcon(Nothing, True)
                    IsOverSellbox = True
                ElseIf IsOverSellbox Then
                    DrawHeaderIcon(Nothing, False)
                    IsOverSellbox = False
                End If
            End If
        End If
        MyBase.OnMouseMove(e)
    End Sub

    ''' <summary>
    ''' Draws the state of the flag column in its header cell, either onto gr during painting or
    ''' onto a Graphics it creates and disposes itself. Under the pointer it shows one of three
    ''' icons: some flagged, all flagged, or none. Elsewhere it shows the flagged count in a small
    ''' box, or erases that box when nothing is flagged.
    ''' </summary>
    Protected Sub DrawHeaderIcon(Optional ByVal gr As Graphics = Nothing, Optional ByVal Over As Boolean = False)
        If Not Rows.Count > 0 Then Return
        If Rows(0).DataBoundItem Is Nothing Then Return
        Dim Created As Boolean = False
        If gr Is Nothing Then
            gr = CreateGraphics()
            Created = True
        End If
        If FirstDisplayedCell IsNot Nothing Then
            If Rows.Count > 0 AndAlso Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = "Selected" Then
                Dim Rect As Rectangle = GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                ' Shrinks the header rectangle to a centred 16×16 square. For a 40×24 header at
                ' X=200, Y=0 this gives X = 200 + (40-16)/2 = 212 and Y = 0 + (24-16)/2 = 4.
                Dim IconSize As Integer = 16
                If Rect.Width > IconSize Then
                    Rect.X = CInt(Rect.X + (Rect.Width - IconSize) / 2)
                    Rect.Width = IconSize
                End If
                If Rect.Height > IconSize Then
                    Rect.Y = CInt(Rect.Y + (Rect.Height - IconSize) / 2)
                    Rect.Height = IconSize
                End If
                ' MousePosition is in screen coordinates, so it is converted to client coordinates
                ' before the hit test.
                If Rect.Contains(PointToClient(MousePosition)) Then
                    ' Both True means a mix, and no unflagged rows means all are flagged. Every
                    ' other case, including rows that cannot be read, gets the empty-box icon.
                    If IsAnySelected AndAlso IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azSomeOkOver2, Rect)
                        Else
                            gr.DrawIcon(My.Resources.azSomeOk2, Rect)
                        End If
                    ElseIf Not IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azOkOver, Rect)
                        Else
                            gr.DrawIcon(My.Resources.azOk, Rect)
                        End If
                    Else
                        If Over Then
                            gr.DrawIcon(My.Resources.azSelBoxOver, Rect)
                        Else
                            gr.DrawIcon(My.Resources.azSelBox, Rect)
                        End If
                    End If
                Else
                    If IsAnySelected Then
                        ' The box grows 3 px left and 1 px up from the icon square, so a 16×16
                        ' square becomes a 22×18 box.
                        Dim Count As Integer = SelectedCount
                        Rect.X -= 3
                        Rect.Y -= 1
                        Rect.Width += 6
                        Rect.Height += 2
                        gr.FillRectangle(Brushes.WhiteSmoke, Rect)
                        gr.DrawRectangle(Pens.Black, Rect)
                        ' The font size and a downward nudge follow the digit count: 1 digit uses
                        ' 17 px with no nudge, 2 digits 14 px and 1 px, 3 digits 10 px and 3 px,
                        ' and 4 or more 8 px and 4 px. For example, 57 flagged rows use 14 px.
                        If Count < 10 Then
                            ' CountFont is Shared, so every grid uses one font object. It is
                            ' replaced, and the old one disposed, only when the needed size differs.
                            If Not CountFont.Size = 17.0F Then CountFont.Dispose() : CountFont = New Font("Arial", 17.0F, FontStyle.Regular, GraphicsUnit.Pixel)
                        ElseIf Count < 100 Then
                            Rect.Y += 1
                            If Not CountFont.Size = 14.0F Then CountFont.Dispose() : CountFont = New Font("Arial", 14.0F, FontStyle.Regular, GraphicsUnit.Pixel)
                        ElseIf Count < 1000 Then
                            Rect.Y += 3
                            If Not CountFont.Size = 10.0F Then CountFont.Dispose() : CountFont = New Font("Arial", 10.0F, FontStyle.Regular, GraphicsUnit.Pixel)
                        Else
                            Rect.Y += 4
                            If Not CountFont.Size = 8.0F Then CountFont.Dispose() : CountFont = New Font("Arial", 8.0F, FontStyle.Regular, GraphicsUnit.Pixel)
                        End If
                        CountFormat.Alignment = StringAlignment.Far
                        gr.DrawString(SelectedCount.ToString(), CountFont, Brushes.Black, Rect, CountFormat)
                    Else
                        ' With nothing flagged, an area slightly larger than the count box is
                        ' invalidated (4 px left, 2 up, 10 wider, 4 taller, against the box's 3,
                        ' 1, 6 and 2), so the box's whole border is covered. SkipMyPaint stops the
                        ' resulting OnPaint from drawing anything back over it.
                        Rect.X -= 4
                        Rect.Y -= 2
                        Rect.Width += 10
                        Rect.Height += 4
                        SkipMyPaint = True
                        Invalidate(Rect)
                    End If
                End If
            End If
        End If
        ' Only a Graphics created here is disposed; one passed in belongs to the caller's paint
        ' event.
        If Created Then gr.Dispose()
    End Sub

    ''' <summary>
    ''' After the base paint it draws the header icon and applies per-row colors from ARGB values in
    ''' the "ForeColor" and "BackColor" columns, ignoring empty clip rectangles. SkipMyPaint
    ''' suppresses both steps for one paint. Exceptions in the color pass are swallowed, which
    ''' leaves later rows uncolored for that paint.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        MyBase.OnPaint(pe)
        If SkipMyPaint Then
            SkipMyPaint = False
        Else
            If pe.ClipRectangle.Width = 0 OrElse pe.ClipRectangle.Height = 0 Then Return
            DrawHeaderIcon(pe.Graphics, False)
            Try
                For Each GRow As DataGridViewRow In Rows
                    If GRow.Visible Then
                        Dim View As DataRowView = TryCast(GRow.DataBoundItem, DataRowView)
                        If View IsNot Nothing Then
                            ' Locates the color columns by caption on each visible bound row; a
                            ' DBNull value keeps the row's current color.
                            For I As Integer = 0 To View.Row.Table.Columns.Count - 1
                                If View.Row.Table.Columns(I).Caption = "ForeColor" Then foreColorCol = I
                                If View.Row.Table.Columns(I).Caption = "BackColor" Then backColorCol = I
                            Next
                        End If
                        If foreColorCol >= 0 AndAlso Not View.Row.IsNull(foreColorCol) Then GRow.DefaultCellStyle.ForeColor = Color.FromArgb(CInt(View(foreColorCol)))
                        If backColorCol >= 0 AndAlso Not View.Row.IsNull(backColorCol) Then GRow.DefaultCellStyle.BackColor = Color.FromArgb(CInt(View(backColorCol)))
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Resolves the DataView behind DataSource: a DataView itself, a DataTable's DefaultView, or
    ''' the DataSet table named by DataMember. It applies the same three cases one level inside a
    ''' BindingSource, using that BindingSource's DataMember. It returns Nothing at design time and
    ''' for any other source, such as a DataSet with an empty DataMember.
    ''' </summary>
    Private Function GetDV() As DataView
        If DesignMode Then
            Return Nothing
        Else
            If DataSource IsNot Nothing Then
                If TypeOf DataSource Is DataView Then Return CType(DataSource, DataView)
                If TypeOf DataSource Is DataTable Then Return CType(DataSource, DataTable).DefaultView
                If TypeOf DataSource Is DataSet Then
                    Dim DSet As DataSet = CType(DataSource, DataSet)
                    If DataMember.Length > 0 Then Return DSet.Tables(DataMember).DefaultView
                ElseIf TypeOf DataSource Is BindingSource Then
                    Dim Binding As BindingSource = CType(DataSource, BindingSource)
                    If TypeOf Binding.DataSource Is DataView Then Return CType(Binding.DataSource, DataView)
                    If TypeOf Binding.DataSource Is DataTable Then Return CType(Binding.DataSource, DataTable).DefaultView
                    If TypeOf Binding.DataSource Is DataSet Then
                        Dim DSet As DataSet = CType(Binding.DataSource, DataSet)
                        If Binding.DataMember.Length > 0 Then Return DSet.Tables(Binding.DataMember).DefaultView
                    End If
                End If
            End If
            Return Nothing
        End If
    End Function

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        ' Resets the cached color column indexes before the base raises DataSourceChanged, so
        ' OnPaint searches the new table.
        backColorCol = -1
        foreColorCol = -1
        ColorSearched = False
        MyBase.OnDataSourceChanged(e)
    End Sub

    ''' <summary>
    ''' Shadows the base SelectAll, which highlights cells, and instead flags every grid row in the
    ''' data. Above 20 rows a progress window advances one step per row. An exception stops the loop
    ''' and is swallowed. The window is then closed, the header redrawn and RowSelected raised with
    ''' Nothing.
    ''' </summary>
    Public Shadows Sub SelectAll()
        If DesignMode Then Return
        Dim Progress As DorraTia.ProgressWaitMessage
        If Rows.Count > 0 AndAlso CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
            Progress = Nothing
            If RowCount > 20 Then
                Progress = New DorraTia.ProgressWaitMessage("در حال انتخاب همه")
                Progress.Minimum = 0
                Progress.Show()
                Progress.Value = 0
                Progress.Maximum = Rows.Count
                Progress.Refresh()
            End If
            Try
                For Each GRow As DataGridViewRow In Rows
                    If Progress IsNot Nothing Then Progress.AddOne()
                    CType(GRow.DataBoundItem, DataRowView).Row("Selected") = True
                    ' Commits each row as it goes rather than once at the end.
                    CType(GRow.DataBoundItem, DataRowView).EndEdit()
                    GRow.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
                Next
            Catch ex As Exception
            End Try
            If Progress IsNot Nothing Then Progress.Hide()
            If Progress IsNot Nothing Then Progress.Dispose()
            DrawHeaderIcon(Nothing, False)
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Clears flags through the DataView rather than the grid rows, touching only flagged rows, and
    ''' clears their "BackColor" value when that column exists. SetSelectRowsColor then repaints the
    ''' grid rows from the data. The progress threshold counts the view's rows, while its maximum
    ''' comes from the grid's rows.
    ''' </summary>
    Public Sub UnSelectAll()
        If DesignMode Then Return
        Dim View As DataView
        Dim Progress As DorraTia.ProgressWaitMessage
        Dim HasBackColor As Boolean
        If Rows.Count > 0 AndAlso CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
            View = GetDV()
            If View Is Nothing Then
                DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                Return
            End If
            Progress = Nothing
            If View.Count > 20 Then
                Progress = New DorraTia.ProgressWaitMessage("در حال عدم انتخاب همه انتخاب شده" & ChrW(&H200C) & "ها")
                Progress.Minimum = 0
                Progress.Show()
                Progress.Value = 0
                Progress.Maximum = Rows.Count
                Progress.Refresh()
            End If
            Try
                HasBackColor = CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("BackColor")
                For Each RowView As DataRowView In View
                    If Progress IsNot Nothing Then Progress.AddOne()
                    If Not RowView.Row.IsNull("Selected") AndAlso CBool(RowView.Row("Selected")) Then
                        RowView.Row("Selected") = False
                        If HasBackColor Then RowView("BackColor") = DBNull.Value
                        RowView.EndEdit()
                    End If
                Next
            Catch ex As Exception
            End Try
            SetSelectRowsColor()
            If Progress IsNot Nothing Then Progress.Hide()
            If Progress IsNot Nothing Then Progress.Dispose()
            DrawHeaderIcon(Nothing, False)
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Flips each view row's flag, counting DBNull as unflagged so that it becomes True, and
    ''' mirrors the result into a "BackColor" column when one is present. There is no Try here, so
    ''' an exception reaches the caller.
    ''' </summary>
    Public Sub ReverseSelected()
        If DesignMode Then Return
        Dim View As DataView
        Dim Progress As DorraTia.ProgressWaitMessage
        Dim HasBackColor As Boolean
        If Rows.Count > 0 AndAlso CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
            View = GetDV()
            If View Is Nothing Then
                DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                Return
            End If
            Progress = Nothing
            If View.Count > 20 Then
                Progress = New DorraTia.ProgressWaitMessage("در حال معكوس" & ChrW(&H200C) & "سازي انتخاب" & ChrW(&H200C) & "ها")
                Progress.Minimum = 0
                Progress.Show()
                Progress.Value = 0
                Progress.Maximum = Rows.Count
                Progress.Refresh()
            End If
            HasBackColor = CType(Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("BackColor")
            For Each RowView As DataRowView In View
                If Progress IsNot Nothing Then Progress.AddOne()
                If RowView.Row("Selected") IsNot DBNull.Value AndAlso CBool(RowView.Row("Selected")) Then
                    RowView.Row("Selected") = False
                Else
                    RowView.Row("Selected") = True
                End If
                If HasBackColor Then
                    If Not CBool(RowView.Row("Selected")) Then
                        RowView("BackColor") = DBNull.Value
                    Else
                        RowView("BackColor") = AccToolsSettings.ListSelectionBackColor.ToArgb()
                    End If
                End If
                RowView.EndEdit()
            Next
            SetSelectRowsColor()
            If Progress IsNot Nothing Then Progress.Hide()
            If Progress IsNot Nothing Then Progress.Dispose()
            DrawHeaderIcon(Nothing, False)
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Key handler that forms can also call from their own key events. The grid's own KeyDown
    ''' passes ProcessNavigation False, which leaves arrow keys alone but still handles Insert,
    ''' Multiply, paging, Enter and the export keys. It does nothing at design time, with no rows,
    ''' or for an event already handled.
    ''' </summary>
    Public Sub ProcessKeyDown(ByVal sender As Object, ByVal ke As KeyEventArgs, Optional ByVal ProcessNavigation As Boolean = True)
        If DesignMode Then Return
        If Not Rows.Count > 0 Then Return
        If ke.Handled Then Return
        Select Case ke.KeyCode
            Case Keys.Insert
                If Varقابل_انتخاب Then
                    SelectRow()
                    ke.Handled = True
                    ' Insert toggles the current row and steps down one, so holding it flags
                    ' consecutive rows; on the last row the position stays put.
                    If CurrentRowIndex < Rows.Count - 1 Then CurrentRowIndex = CurrentRowIndex + 1
                End If
            Case Keys.Multiply
                If Varقابل_انتخاب Then
                    ' Ctrl+Multiply flags every row; Multiply alone inverts all flags.
                    If ke.Control Then
                        SelectAll()
                    Else
                        ReverseSelected()
                    End If
                    ke.Handled = True
                End If
            Case Keys.Up
                If ProcessNavigation Then
                    If Not MultiSelect Then
                        ' Shift moves five rows up when at least five are above, otherwise one.
                        ' From row 7, Shift+Up lands on 2; from row 3 it moves to 2 as a single
                        ' step.
                        If ke.Shift AndAlso Not CurrentRowIndex < 5 Then
                            CurrentRowIndex = CurrentRowIndex - 5
                        ElseIf CurrentRowIndex > 0 Then
                            CurrentRowIndex = CurrentRowIndex - 1
                        End If
                        ke.Handled = True
                    End If
                End If
            Case Keys.Down
                If ProcessNavigation Then
                    If Not MultiSelect Then
                        ' With 20 rows, Shift+Down from 14 goes to 19, but from 15 only to 16,
                        ' because 15 is not below 20 - 5.
                        If ke.Shift AndAlso CurrentRowIndex < Rows.Count - 5 Then
                            CurrentRowIndex = CurrentRowIndex + 5
                        ElseIf CurrentRowIndex < Rows.Count - 1 Then
                            CurrentRowIndex = CurrentRowIndex + 1
                        End If
                        ke.Handled = True
                    End If
                End If
            Case Keys.PageDown
                If Not MultiSelect Then
                    If ke.Modifiers = Keys.Control Then
                        ClearSelection()
                        CurrentRowIndex = Rows.Count - 1
                    Else
                        ' DisplayedRowCount(False) counts fully visible rows, and a page step
                        ' moves that many minus one, so the old bottom row becomes the top. With
                        ' 50 rows and 10 visible, row 12 goes to 21, while any row from 40 on goes
                        ' to the last row, 49.
                        If Not CurrentRowIndex > Rows.Count - DisplayedRowCount(False) Then
                            CurrentRowIndex = CurrentRowIndex + (DisplayedRowCount(False) - 1)
                        Else
                            CurrentRowIndex = Rows.Count - 1
                        End If
                    End If
                    ke.Handled = True
                End If
            Case Keys.PageUp
                If Not MultiSelect Then
                    If ke.Modifiers = Keys.Control Then
                        ClearSelection()
                        CurrentRowIndex = 0
                    Else
                        ' With 10 rows visible, row 25 goes to 16, and any row below 10 goes to 0.
                        If Not CurrentRowIndex < DisplayedRowCount(False) Then
                            CurrentRowIndex = CurrentRowIndex - (DisplayedRowCount(False) - 1)
                        Else
                            CurrentRowIndex = 0
                        End If
                    End If
                    ke.Handled = True
                End If
            Case Keys.Left
                ' The base ProcessDialogKey moves the current cell one column, as the grid does
                ' for arrow keys.
                If ProcessNavigation Then MyBase.ProcessDialogKey(Keys.Left)
            Case Keys.Right
                If ProcessNavigation Then MyBase.ProcessDialogKey(Keys.Right)
            Case Keys.Enter
                RaiseEvent EnterPressed(sender, ke)
                ke.Handled = True
            Case Keys.ShiftKey
                If EnabledExportValue Then
                    ' Keys.ShiftKey as the key code means Shift itself was pressed. With Ctrl and
                    ' Alt already down, the modifiers equal all three, so pressing Ctrl+Alt and
                    ' then Shift exports under the form's title.
                    If ke.Modifiers = (Keys.Shift Or Keys.Control Or Keys.Alt) Then
                        Export(FindForm().Text, True)
                        ke.Handled = True
                    End If
                End If
            Case Keys.S
                If EnabledExportValue Then
                    If ke.Modifiers = Keys.Control Then Export(FindForm().Text, True)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Handles the grid's own KeyDown with ProcessNavigation False, so arrow keys are not handled
    ''' here.
    ''' </summary>
    Public Sub azDataGridViw_KeyDown(ByVal sender As Object, ByVal ke As KeyEventArgs) Handles Me.KeyDown
        ProcessKeyDown(sender, ke, False)
    End Sub

    ''' <summary>
    ''' Scans grid rows from the top, makes the first flagged one current and returns its index, or
    ''' -1 if none. Every row must be bound to a DataRowView whose flag is not DBNull.
    ''' </summary>
    Public Function MoveFirstSelected() As Integer
        For Each GRow As DataGridViewRow In Rows
            If CType(GRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CBool(CType(GRow.DataBoundItem, DataRowView).Row("Selected")) Then
                    CurrentCell = GRow.Cells(FirstColumn())
                    Return GRow.Index
                End If
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Performs the same scan from the bottom up.
    ''' </summary>
    Public Function MoveLastSelected() As Integer
        For I As Integer = Rows.Count - 1 To 0 Step -1
            Dim GRow As DataGridViewRow = Rows(I)
            If CType(GRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CBool(CType(GRow.DataBoundItem, DataRowView).Row("Selected")) Then
                    CurrentCell = GRow.Cells(FirstColumn())
                    Return GRow.Index
                End If
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Starts at the current row itself, so a flagged current row is returned without moving; call
    ''' MoveNext first to reach the following one.
    ''' </summary>
    Public Function MoveNextSelected() As Integer
        If Rows.Count > 0 Then
            For I As Integer = CurrentRowIndex To Rows.Count - 1
                Dim GRow As DataGridViewRow = Rows(I)
                If CType(GRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                    If CBool(CType(GRow.DataBoundItem, DataRowView).Row("Selected")) Then
                        CurrentCell = GRow.Cells(FirstColumn())
                        Return GRow.Index
                    End If
                End If
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Also includes the current row. With no current row (-1) the loop does not run and -1 is
    ''' returned.
    ''' </summary>
    Public Function MovePrevSelected() As Integer
        If Rows.Count > 0 Then
            For I As Integer = CurrentRowIndex To 0 Step -1
                Dim GRow As DataGridViewRow = Rows(I)
                If CType(GRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                    If CBool(CType(GRow.DataBoundItem, DataRowView).Row("Selected")) Then
                        CurrentCell = GRow.Cells(FirstColumn())
                        Return GRow.Index
                    End If
                End If
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Returns the new index, or -1 on an empty grid.
    ''' </summary>
    Public Function MoveFirst() As Integer
        If Rows.Count > 0 Then
            CurrentRowIndex = 0
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function

    Public Function MoveLast() As Integer
        If Rows.Count > 0 Then
            CurrentRowIndex = Rows.Count - 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Moves one row down and returns the new index; on the last row it returns -1 and leaves the
    ''' position unchanged. With no current row it moves to row 0.
    ''' </summary>
    Public Function MoveNext() As Integer
        If Rows.Count - 1 > CurrentRowIndex Then
            CurrentRowIndex = CurrentRowIndex + 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Returns -1 on the first row or when there is no current row.
    ''' </summary>
    Public Function MovePrev() As Integer
        If CurrentRowIndex > 0 Then
            CurrentRowIndex = CurrentRowIndex - 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Uses the base grid's own PageDown processing, not the paging rules in ProcessKeyDown.
    ''' </summary>
    Public Sub MoveNextPage()
        Me.ProcessDataGridViewKey(New KeyEventArgs(Keys.PageDown))
    End Sub

    Public Sub MovePrevPage()
        Me.ProcessDataGridViewKey(New KeyEventArgs(Keys.PageUp))
    End Sub

    Private Sub Me_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles Me.CellBeginEdit
        ' Removes ",#" pairs from a grouped numeric format while a cell is edited, so the editor
        ' shows the number without group separators; "#,###,##0" becomes "####0". The change
        ' applies to the whole column, and the previous format is kept in EditCellFormat.
        If Columns(e.ColumnIndex).DefaultCellStyle.Format.Contains(",") Then
            EditCellFormat = Columns(e.ColumnIndex).DefaultCellStyle.Format
            Columns(e.ColumnIndex).DefaultCellStyle.Format = EditCellFormat.Replace(",#", "")
        End If
    End Sub

    Private Sub Me_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Me.CellEndEdit
    End Sub

    ''' <summary>
    ''' Handles DataError by showing a TimeMessage and resetting the bad cell by column type:
    ''' numeric types get 0, DateTime gets today's date, Boolean gets 0 and anything else gets "".
    ''' Two exception messages, matched on their exact English text, get their own local text, the
    ''' decimal-range one at size 20. Any other message is shown after the local text.
    ''' </summary>
    Private Sub me_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles Me.DataError
        Dim Message As String = e.Exception.Message
        Dim FontSize As Single = 16.0F
        Dim Msg As New TimeMessage()
        If Message = "Input string was not in a correct format." Then
            Message = "مقدار داده شده قابل قبول نيست"
        ElseIf Message = "Value was either too large or too small for a Decimal." Then
            Message = "مقدار داده شده بيش از اندازه بزرگ يا كوچك(منفي) است."
            FontSize = 20.0F
        Else
            Message = "مقدار داده شده قابل قبول نيست" & vbCrLf & Message
            FontSize = 16.0F
        End If
        Msg.Show(2, Message, FontSize)
        If Columns(e.ColumnIndex).ValueType = GetType(Decimal) OrElse Columns(e.ColumnIndex).ValueType = GetType(Integer) OrElse Columns(e.ColumnIndex).ValueType = GetType(Short) OrElse Columns(e.ColumnIndex).ValueType = GetType(Double) OrElse Columns(e.ColumnIndex).ValueType = GetType(UInteger) OrElse Columns(e.ColumnIndex).ValueType = GetType(UShort) OrElse Columns(e.ColumnIndex).ValueType = GetType(Long) OrElse Columns(e.ColumnIndex).ValueType = GetType(UInteger) OrElse Columns(e.ColumnIndex).ValueType = GetType(Integer) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        ElseIf Columns(e.ColumnIndex).ValueType = GetType(DateTime) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Now.Date
        ElseIf Columns(e.ColumnIndex).ValueType = GetType(Boolean) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        Else
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        End If
    End Sub

    Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
        ' A click on the header of the "Selected"-bound column inverts all flags and skips the
        ' base handling, so that column does not sort from its header.
        If Columns.Count > 0 AndAlso e.ColumnIndex >= 0 AndAlso Columns(e.ColumnIndex).DataPropertyName = "Selected" Then
            ReverseSelected()
        Else
            MyBase.OnColumnHeaderMouseClick(e)
        End If
    End Sub

    ''' <summary>
    ''' Event data for RowSelected: the DataRow that was toggled, and Action, the row's flag before
    ''' the toggle, which is always False when SelectRow runs with ForceTrue.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Class AccGridRowSelectedEvent
        Inherits EventArgs

        Private eventRow As DataRow
        Private eventAction As Boolean

        Public Sub New(ByVal row As DataRow, ByVal Action As Boolean)
            eventRow = row
            eventAction = Action
        End Sub

        Public ReadOnly Property Row() As DataRow
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Boolean
            Get
                Return eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' EnterPressed handlers get whatever sender ProcessKeyDown received, which is the grid itself
    ''' when the key comes through its own KeyDown.
    ''' </summary>
    Public Delegate Sub AccGridEnterHandler(ByVal sender As Object, ByVal e As KeyEventArgs)
    Public Delegate Sub AccGridRowSelectedHandler(ByVal sender As Object, ByVal e As AccGridRowSelectedEvent)
    Public Delegate Sub SortHandler(ByVal sender As Object, ByVal NewSort As String)

End Class
