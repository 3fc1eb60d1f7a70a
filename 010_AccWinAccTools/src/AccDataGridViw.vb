' Extends the WinForms DataGridView with a checkbox-style row selection kept in a bound "Selected"
' column, a header badge that shows the selection state or count, keyboard navigation, and export
' of the shown rows to XML or Excel. Selection methods write the data row's Selected value, and a
' BackColor column when the table has one. They then recolor the grid row, redraw the header
' through DrawHeaderIcon and raise RowSelected. Both export formats go through
' CreateTableForExport, which finds the underlying DataView with GetDV and copies either all rows
' or only the selected ones into a new DataTable. FirstColumn caches the column that row moves
' land on, and CurrentRowIndex, the Move methods and ProcessKeyDown all rely on it. Many members
' cast each row's DataBoundItem to DataRowView, so they expect the grid to be bound to a
' DataTable, DataView or similar source.
Imports DorraTia
Imports System.ComponentModel
Imports System.Xml
Imports System.Text
Imports System.Threading
Imports Spire.DataExport.XLS

''' <summary>
''' RowSelected is the default event, so double-clicking the control in the designer wires that
''' event.
''' </summary>
<DefaultEvent("RowSelected")> _
Public Class AccDataGridViw

    ''' <summary>
    ''' Controls export: the dialog methods, the file-name overloads, CreateTableForExport and the
    ''' keyboard shortcuts in ProcessKeyDown all check the backing field first and return False or
    ''' Nothing (or do nothing) when it is off.
    ''' </summary>
    <Description("آيا امكان ارسال به اكسل (توليد فايل اكسل) وجود داشته باشد؟")> _
  <Category("Appearance")> _
  <DefaultValue("True")> _
  Public Property EnabledExport() As Boolean
        Get
            Return EnabledExportValue
        End Get
        Set(ByVal Value As Boolean)
            EnabledExportValue = Value
        End Set
    End Property
    Private EnabledExportValue As Boolean = True

    Public Delegate Sub SortHandler(sender As Object, NewSort As String)

    ''' <summary>
    ''' Carries the DataRow whose Selected value changed and, in Action, the Selected value the row
    ''' had before the toggle; when SelectRow is forced on a row that is already selected, the row
    ''' stays selected and Action is False.
    ''' </summary>
    <DebuggerStepThrough> _
    Public Class AccGridRowSelectedEvent
        Inherits EventArgs
        Private eventRow As DataRow
        Private eventAction As Boolean
        Public Sub New(row As DataRow, Action As Boolean)
            eventRow = row
            eventAction = Action
        End Sub

        Public ReadOnly Property Row() As DataRow
            Get
                Return Me.eventRow
            End Get
        End Property
        Public ReadOnly Property Action() As Boolean
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Raised after single-row toggles with a populated AccGridRowSelectedEvent, and after
    ''' SelectAll, UnSelectAll and ReverseSelected with Nothing as e, so handlers must check e
    ''' before reading Row.
    ''' </summary>
    Public Delegate Sub AccGridRowSelectedHandler(sender As Object, e As AccGridRowSelectedEvent)
    Public Event RowSelected As AccGridRowSelectedHandler

    Public Delegate Sub AccGridEnterHandler(sender As Object, e As KeyEventArgs)
    ''' <summary>
    ''' Raised by ProcessKeyDown for the Enter key with whatever sender ProcessKeyDown received; the
    ''' key is then marked handled.
    ''' </summary>
    Public Event EnterPressed As AccGridEnterHandler

    ''' <summary>
    ''' Checked by OnMouseDown and ProcessKeyDown before any toggle made by mouse clicks or by the
    ''' Insert and Multiply keys.
    ''' </summary>
    Private Varقابل_انتخاب As Boolean = True
    ''' <summary>
    ''' When True, GridRow matches rows by their ID column; otherwise it compares every column
    ''' value.
    ''' </summary>
    Private VarHasIDField As Boolean = False

    Private OnSortValue As String

    ''' <summary>
    ''' Cached index of the column that receives the current cell on row moves; -1 means not found
    ''' yet and makes FirstColumn scan again.
    ''' </summary>
    Private _FirstColumn As Integer = -1

    ''' <summary>
    ''' Applies the shared list styles when the control is first created; RefreshSettings is public
    ''' so it can be called again later.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        RefreshSettings()
    End Sub
    ''' <summary>
    ''' Copies colors and fonts from AccToolsSettings onto the grid and onto each column; in design
    ''' mode nothing is changed.
    ''' </summary>
    Public Sub RefreshSettings()
        If Not Me.DesignMode Then
            Me.EnableHeadersVisualStyles = False

            ' A control name ending in AutoResize forces all-cells row sizing, and one ending in
            ' NoAutoSize forces displayed-cells sizing. Otherwise the global
            ' UseAllCellsAutosizeRows setting decides. For example, a grid named ListAutoResize
            ' measures every row.
            If Me.Name.EndsWith("AutoResize") Then
                Me.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ElseIf Not Me.Name.EndsWith("NoAutoSize") _
                AndAlso (SharedData.AppConfig.Global.UseAllCellsAutosizeRows) Then
                Me.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Else
                Me.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
            End If

            Me.ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
            Me.ColumnHeadersDefaultCellStyle.BackColor = AccToolsSettings.ListHeaderBackColor
            Me.ColumnHeadersDefaultCellStyle.ForeColor = AccToolsSettings.ListHeaderForeColor
            ' Fonts are compared by reference, so a repeat call with the same font object leaves
            ' the style untouched.
            If Me.ColumnHeadersDefaultCellStyle.Font IsNot AccToolsSettings.ListHeaderFont Then _
                Me.ColumnHeadersDefaultCellStyle.Font = AccToolsSettings.ListHeaderFont

            Me.DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
            Me.DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
            If Not Me.DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then _
                Me.DefaultCellStyle.Font = AccToolsSettings.ListBodyFont

            Me.AlternatingRowsDefaultCellStyle.BackColor = AccToolsSettings.ListAlternationgBackColor
            Me.BackgroundColor = AccToolsSettings.ListBackgroundColor
            Me.GridColor = AccToolsSettings.ListGridLineColor
            Me.DefaultCellStyle.SelectionBackColor = Color.Red
            Me.DefaultCellStyle.SelectionForeColor = Color.FromName("0")
            For Each col As DataGridViewColumn In Me.Columns
                ' Columns that share the grid's own DefaultCellStyle object are skipped, since
                ' that style was set above. The others get the list colors and, where they carry
                ' their own font, the body font.
                If col.DefaultCellStyle IsNot Me.DefaultCellStyle Then
                    col.DefaultCellStyle.SelectionBackColor = AccToolsSettings.ListLocationColor

                    col.DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
                    col.DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
                    If Not col.DefaultCellStyle.Font Is Nothing AndAlso _
                        Not col.DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then _
                        col.DefaultCellStyle.Font = AccToolsSettings.ListBodyFont
                    ' A numeric format starting with # gets the Unicode right-to-left mark
                    ' (U+200F) and a space in front. After that the format no longer starts with
                    ' #, so repeated calls do not stack the prefix; for example #,##0 becomes
                    ' U+200F, space, #,##0.
                    If col.DefaultCellStyle.Format.StartsWith("#") Then _
                        col.DefaultCellStyle.Format = ChrW(&H200F) & " " & col.DefaultCellStyle.Format
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Counts rows whose bound Selected value is True by walking every grid row; rows from a table
    ''' without a Selected column add nothing. DrawHeaderIcon uses this for the count badge.
    ''' </summary>
    Public ReadOnly Property SelectedCount() As Integer
        Get
            Dim CountValue As Integer = 0
            For Each Row As DataGridViewRow In Me.Rows
                Dim DataRowViewClass As DataRowView = TryCast(Row.DataBoundItem, DataRowView)
                If DataRowViewClass.Row.Table.Columns.Contains("Selected") Then
                    If DataRowViewClass.Item("Selected") Then
                        CountValue += 1
                    End If
                End If
            Next
            Return CountValue
        End Get
    End Property
    ''' <summary>
    ''' Stops at the first row whose Selected value is True. Any exception, for example on a row
    ''' whose DataBoundItem is not a DataRowView, yields False.
    ''' </summary>
    Public ReadOnly Property IsAnySelected() As Boolean
        Get
            Try
                For Each Row As DataGridViewRow In Me.Rows
                    Dim DataRowViewClass As DataRowView = TryCast(Row.DataBoundItem, DataRowView)
                    If DataRowViewClass.Row.Table.Columns.Contains("Selected") Then
                        If DataRowViewClass.Item("Selected") Then
                            Return True
                        End If
                    End If
                Next
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Stops at the first row whose Selected value is False. With no rows it returns False, but any
    ''' exception yields True, the opposite default from IsAnySelected.
    ''' </summary>
    Public ReadOnly Property IsAnyUnSelected() As Boolean
        Get
            Dim myRetValue As Boolean
            Try
                For Each Row As DataGridViewRow In Me.Rows
                    Dim DataRowViewClass As DataRowView = TryCast(Row.DataBoundItem, DataRowView)

                    If DataRowViewClass.Row.Table.Columns.Contains("Selected") Then
                        If Not DataRowViewClass.Item("Selected") Then
                            Return True
                        End If
                    End If
                Next
                Return False
            Catch ex As Exception
                myRetValue = True
            End Try
            Return myRetValue
        End Get
    End Property
    ''' <summary>
    ''' Repaints each grid row from its Selected value: selected rows get ListSelectionBackColor and
    ''' the others go back to the default. Returns how many rows are selected; if an exception stops
    ''' the loop, the count so far is returned.
    ''' </summary>
    Public Function ResetSelectedColor() As Integer
        Dim Cnt As Integer = 0
        Try
            For Each Row As DataGridViewRow In Me.Rows
                Dim RowView As DataRowView = TryCast(Row.DataBoundItem, DataRowView)

                If RowView.Row.Table.Columns.Contains("Selected") Then
                    If RowView.Item("Selected") Then
                        Cnt += 1
                        Row.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
                    Else
                        Row.DefaultCellStyle.BackColor = Nothing
                    End If
                End If
            Next
            Return Cnt
        Catch ex As Exception
            Return Cnt
        End Try

    End Function
    ''' <summary>
    ''' Reads as -1 when there is no current cell. Setting a value from 0 to Rows.Count - 1 moves
    ''' the current cell to that row at FirstColumn; any other value, such as -1 or Rows.Count,
    ''' clears the current cell.
    ''' </summary>
    Public Property CurrentRowIndex() As Integer
        Get
            If CurrentCell Is Nothing Then
                Return -1
            End If
            Return CurrentCell.RowIndex
        End Get
        Set(ByVal value As Integer)
            If value >= 0 AndAlso Me.Rows.Count > value Then
                Dim TempValue As Long = DateAndTime.Now.Ticks
                Me.CurrentCell = Me.Rows(value).Cells(FirstColumn)
            Else
                Me.CurrentCell = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Asks for a target file in a SaveFileDialog and passes it to the file-name overload of
    ''' ExportXML. Returns False only when export is disabled; a cancelled dialog still returns
    ''' True.
    ''' </summary>
    Public Function ExportXML(ByVal TableName As String, Optional VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim Dlg As New SaveFileDialog() With {.InitialDirectory = Application.StartupPath, _
                           .OverwritePrompt = True, _
                           .CheckFileExists = False, _
                           .CheckPathExists = True, _
                           .RestoreDirectory = True, _
                           .Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."}
        ' Characters not allowed in Windows file names become spaces so the table name can serve
        ' as the suggested file name; for example A/B:C becomes A B C.
        TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
        Dlg.FileName = TableName & ".xml"
        Dlg.DefaultExt = "xml"
        Dlg.Filter = "XML files (*.XML)|*.xml"
        Dlg.AddExtension = True
        If Dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Dlg.FileName <> "" Then
                Me.ExportXML(Dlg.FileName, TableName, VisibleOnly)
            End If
        End If
        Dlg.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Dialog front end for the file-name overload of ExportExcel, using the same name cleanup;
    ''' returns True whether or not a file was chosen.
    ''' </summary>
    Public Function ExportExcel(ByVal TableName As String, Optional VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim Dlg As New SaveFileDialog() With {.InitialDirectory = Application.StartupPath, _
                           .OverwritePrompt = True, _
                           .CheckFileExists = False, _
                           .CheckPathExists = True, _
                           .RestoreDirectory = True, _
                           .Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."}
        TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
        Dlg.FileName = TableName & ".xls"
        Dlg.DefaultExt = "xls"
        Dlg.Filter = "XML files (*.XLS)|*.xls"
        Dlg.AddExtension = True
        If Dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If Dlg.FileName <> "" Then
                Me.ExportExcel(Dlg.FileName, TableName, VisibleOnly)
            End If
        End If
        Dlg.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Lets the user pick XML or Excel in one dialog. FilterIndex 2 preselects Excel, and after the
    ''' dialog closes FilterIndex holds the user's choice: 1 routes to ExportXML and any other value
    ''' to ExportExcel.
    ''' </summary>
    Public Function Export(ByVal TableName As String, Optional VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim Dlg As New SaveFileDialog() With {.InitialDirectory = Application.StartupPath, _
                           .OverwritePrompt = True, _
                           .CheckFileExists = False, _
                           .CheckPathExists = True, _
                           .RestoreDirectory = True, _
                           .Title = "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."}
        TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
        Dlg.FileName = TableName & ".xls"
        Dlg.DefaultExt = "xls"
        Dlg.Filter = "XML files (*.XML)|*.xml|Excel files (*.XLS)|*.xls"
        Dlg.FilterIndex = 2
        Dlg.AddExtension = True
        If Dlg.ShowDialog() = DialogResult.OK Then
            If Dlg.FileName <> "" Then
                If Dlg.FilterIndex = 1 Then
                    Me.ExportXML(Dlg.FileName, TableName, VisibleOnly)
                Else
                    Me.ExportExcel(Dlg.FileName, TableName, VisibleOnly)
                End If
            End If
        End If
        Dlg.Dispose()
        Return True
    End Function

    ''' <summary>
    ''' Builds a new DataTable named Name from the grid's columns and rows; both export formats use
    ''' it as their input.
    ''' </summary>
    Private Function CreateTableForExport(ByVal Name As String, Optional VisibleOnly As Boolean = True) As DataTable
        If Not EnabledExportValue Then Return Nothing
        Dim myRetValue As New DataTable(Name)
        For Each Column As DataGridViewColumn In Me.Columns
            If Not VisibleOnly OrElse Column.Visible Then
                ' Columns with a blank header or named Selected are added with an empty name,
                ' which DataTable replaces with a generated ColumnN name. They still receive cell
                ' values while rows are copied, and the loop after the copy removes them by that
                ' prefix.
                If Column.HeaderText.Trim.Length = 0 OrElse Column.Name = "Selected" Then
                    If Column.DataPropertyName = "" Or Column.ValueType Is Nothing Then
                        myRetValue.Columns.Add("", System.Type.GetType("System.String"))
                    Else
                        myRetValue.Columns.Add("", Column.ValueType)
                    End If
                Else
                    myRetValue.Columns.Add(Column.HeaderText, Column.ValueType)
                End If
            End If
        Next

        ' GetDV returns Nothing when the DataSource is not a DataView, a DataTable, a DataSet with
        ' a DataMember, or a BindingSource over one of these. The export is then refused with a
        ' message.
        Dim dt As DataView = Me.GetDV
        If dt Is Nothing Then
            DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Return Nothing
        End If
        ' One value buffer is reused for every row; DataRowCollection.Add copies the values into a
        ' new row, so later overwrites do not change rows already added.
        Dim DataRow(myRetValue.Columns.Count - 1) As Object
        ' All rows are exported when Shift is held or no row is selected; otherwise only rows
        ' whose Selected value is True. For example, with 10 rows and 3 selected, a plain export
        ' writes 3 rows and a Shift export writes 10. A table without a Selected column exports
        ' every row.
        Dim ExportSeleted As Boolean = (ModifierKeys = Keys.Shift OrElse Not Me.IsAnySelected)
        For Each GridRow As DataGridViewRow In Me.Rows
            If ExportSeleted OrElse _
                Not dt.Table.Columns.Contains("Selected") OrElse _
                (Not GridRow.IsNewRow AndAlso CBool(CType(GridRow.DataBoundItem, DataRowView).Item("Selected"))) Then
                ' The grid's new-row placeholder has no data behind it and is skipped.
                If GridRow.IsNewRow Then Continue For
                Dim I As Integer = 0
                For Each Cell As DataGridViewCell In GridRow.Cells
                    If Not VisibleOnly OrElse Cell.OwningColumn.Visible Then
                        DataRow(I) = Cell.Value
                        I += 1
                    End If
                Next
                myRetValue.Rows.Add(DataRow)
            End If
        Next
        ' Walks backwards so that removing a column does not shift the indexes still to be
        ' visited.
        For I As Integer = myRetValue.Columns.Count - 1 To 0 Step -1
            If myRetValue.Columns(I).ColumnName.StartsWith("Column") Then
                myRetValue.Columns.Remove(myRetValue.Columns(I))
            End If
        Next

        Return myRetValue
    End Function
    ''' <summary>
    ''' Writes the export table to FileName as indented UTF-8 XML without a schema, then reports the
    ''' row count. Returns False when export is disabled or CreateTableForExport returned Nothing.
    ''' </summary>
    Public Function ExportXML(ByVal FileName As String, ByVal TableName As String, Optional VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim TmpTable As DataTable = Me.CreateTableForExport(TableName, VisibleOnly)
        If TmpTable Is Nothing Then Return False
        Dim XTW As New XmlTextWriter(FileName, System.Text.Encoding.UTF8)
        XTW.Formatting = System.Xml.Formatting.Indented
        TmpTable.WriteXml(XTW, XmlWriteMode.IgnoreSchema, False)
        XTW.Close()
        TmpTable.Dispose()
        DalsaTor.Show("تعداد «" & CStr(TmpTable.Rows.Count) & "» سطر با موفقيت ذخيره شد.")
        Return True
    End Function
    ''' <summary>
    ''' Maps a .NET type name to an Excel type label. String and unknown types give String, Int16,
    ''' Int32 and Boolean give Integer, and Decimal gives Decimal; for example System.Int16 has Name
    ''' Int16 and yields Integer. A Len of -1 is replaced with 4000.
    ''' </summary>
    Private Function DotNetType2ExcelType(ByVal DotNetType As System.Type, ByVal Len As Integer) As String
        If Len = -1 Then
            Len = 4000
        End If
        Select Case DotNetType.Name
            Case "String"
                Return "String"
            Case "Long" : Return "Long"
            Case "Int16" : Return "Integer"
            Case "Int32" : Return "Integer"
            Case "Decimal" : Return "Decimal"
            Case "Boolean" : Return "Integer"
            Case Else : Return "String"
        End Select
    End Function

    ''' <summary>
    ''' Configures a Spire CellExport (formats, fonts, the action after export), fills it from
    ''' CreateTableForExport and saves it to FileName.
    ''' </summary>
    Public Function ExportExcel(ByVal FileName As String, ByVal TableName As String, Optional VisibleOnly As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False

        Dim Export As New Spire.DataExport.XLS.CellExport
        With Export

            .ActionAfterExport = Spire.DataExport.Common.ActionType.OpenView
            .AutoFitColWidth = True
            .DataFormats.CultureName = "fa-IR"

            ' Number patterns use comma grouping, with two decimals for currency and floats; for
            ' example 1234567.5 renders as 1,234,567.50.
            .DataFormats.Currency = "#,###,##0.00"
            .DataFormats.DateTime = "yyyy-M-d H:mm"
            .DataFormats.Float = "#,###,##0.00"
            .DataFormats.Integer = "#,###,##0"
            .DataFormats.Time = "H:mm"

            .SheetOptions.AggregateFormat.Font.Name = "B Koodak Bold"
            .SheetOptions.CustomDataFormat.Font.Name = "B Koodak Bold"
            .SheetOptions.DefaultFont.Name = "Arial"
            .SheetOptions.FooterFormat.Font.Name = "B Titr"
            .SheetOptions.HeaderFormat.Font.Name = "B Titr"
            .SheetOptions.HyperlinkFormat.Font.Color = CellColor.xlColorBlue
            .SheetOptions.HyperlinkFormat.Font.Name = "B Trafic"
            .SheetOptions.HyperlinkFormat.Font.Underline = XlsFontUnderline.xlUnderlineSingle
            .SheetOptions.NoteFormat.Alignment.Horizontal = Spire.DataExport.XLS.HorizontalAlignment.Center
            .SheetOptions.NoteFormat.Alignment.Vertical = Spire.DataExport.XLS.VerticalAlignment.top
            .SheetOptions.NoteFormat.Font.Bold = True
            .SheetOptions.NoteFormat.Font.Name = "Tahoma"
            .SheetOptions.NoteFormat.Font.Size = 8
            .SheetOptions.TitlesFormat.Font.Bold = True
            .SheetOptions.TitlesFormat.Font.Name = "B Titr"

        End With

        Dim Tmp As DataTable = Me.CreateTableForExport(TableName, VisibleOnly)
        If Tmp Is Nothing Then Return False

        Export.FileName = FileName
        Export.DataSource = Spire.DataExport.Common.ExportSource.DataTable
        Export.DataTable = Tmp
        Dim DecimalSep As String
        Dim NumberDecimalSep As String
        Dim CurrencyDecimalSep As String
        ' The current thread's decimal separators are saved, then forced to a dot so that number
        ' formatting on this thread uses a dot while SaveToFile runs. They are restored below.
        With System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
            DecimalSep = .NumberDecimalSeparator
            NumberDecimalSep = .PercentDecimalSeparator
            CurrencyDecimalSep = .CurrencyDecimalSeparator
            .NumberDecimalSeparator = "."
            .PercentDecimalSeparator = "."
            .CurrencyDecimalSeparator = "."
        End With

        ' Any exception from SaveToFile is caught, and the method still returns True. The Finally
        ' block hides the wait message in every case, and the separators are restored after it.
        Try
            WaitMessage.Show("در حال ایجاد فایل " & vbCr & FileName, "")
            Export.SaveToFile()
        Catch ex As Exception
        Finally
            WaitMessage.Hide()
        End Try

        With System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
            .NumberDecimalSeparator = DecimalSep
            .PercentDecimalSeparator = NumberDecimalSep
            .CurrencyDecimalSeparator = CurrencyDecimalSep
        End With
        Return True
    End Function

    ''' <summary>
    ''' Private wrapper over Varقابل_انتخاب; the shown code reads the field directly.
    ''' </summary>
    <Description("آيا امكان انتخاب داده شود؟")> _
    <Category("Appearance")> _
    Private Property قابل_انتخاب() As Boolean
        Get
            Return Varقابل_انتخاب
        End Get
        Set(ByVal Value As Boolean)
            Varقابل_انتخاب = Value
        End Set
    End Property

    ''' <summary>
    ''' Chooses how GridRow finds a grid row for a DataRow; True needs a bound table whose ID column
    ''' converts to Long.
    ''' </summary>
    <Description("آيا فيلد ID يكتا دارد؟")> _
    <Category("Appearance")> _
    Public Property HasIDField() As Boolean
        Get
            Return VarHasIDField
        End Get
        Set(ByVal Value As Boolean)
            VarHasIDField = Value
        End Set
    End Property

    ''' <summary>
    ''' Find Row in Grid and return it.
    ''' </summary>
    ''' <param name="Row">Data Row.</param>
    Public Function GridRow(ByVal Row As DataRow) As DataGridViewRow
        ' Any exception, such as a missing ID column or a failed conversion, is shown through
        ' azExceptionShow and Nothing is returned.
        Try
            If VarHasIDField Then
                For Each DataGridRow As DataGridViewRow In Me.Rows()
                    ' Rows where the ID is null on either side are skipped rather than matched.
                    If Not Row.IsNull("ID") AndAlso Not CType(DataGridRow.DataBoundItem, DataRowView).Row.IsNull("ID") Then
                        If CLng(CType(DataGridRow.DataBoundItem, DataRowView).Row("ID")) = CLng(Row("ID")) Then
                            Return DataGridRow
                        End If
                    End If
                Next

            Else
                ' Compares column by column by index, so Row's table must have the same column
                ' layout as the bound table; a null on either side counts as equal.
                For Each DataGridRow As DataGridViewRow In Me.Rows()
                    Dim K As Integer = 0
                    For K = 0 To Row.Table.Columns.Count - 1
                        If Not Row.IsNull(K) AndAlso Not CType(DataGridRow.DataBoundItem, DataRowView).Row.IsNull(K) Then
                            If CType(DataGridRow.DataBoundItem, DataRowView).Row.Item(K) <> Row.Item(K) Then Exit For
                        End If
                    Next
                    ' K reaches Columns.Count only when the For loop ran to the end without Exit
                    ' For. For example, with 3 columns a mismatch at column 1 leaves K = 1, while
                    ' a full match leaves K = 3 and returns this row.
                    If K = Row.Table.Columns.Count Then Return DataGridRow
                Next

            End If

        Catch ex As Exception
            azExceptionShow.Show(ex, "", "")
        End Try
        Return Nothing

    End Function
    ''' <summary>
    ''' Checks the grid's own highlight selection (SelectedRows), not the bound Selected column that
    ''' IsSelected and the SelectRow methods use.
    ''' </summary>
    Public Function IsSelectedRow(ByVal RowIndex As Integer) As Boolean
        Return Me.SelectedRows.Contains(Me.Rows(RowIndex))
    End Function
    ''' <summary>
    ''' Reads the bound Selected value of the grid row at RowIndex; a table without that column
    ''' gives False.
    ''' </summary>
    Public Function IsSelected(ByVal RowIndex As Integer) As Boolean
        Dim R As DataRow = CType(Me.Rows(RowIndex).DataBoundItem, DataRowView).Row
        If R.Table.Columns.Contains("Selected") Then
            Return CType(R("Selected"), Boolean)
        End If
        Return False
    End Function
    ''' <summary>
    ''' Finds the first column that is visible, wider than zero and has a non-blank header, then
    ''' caches its index so later calls return it without scanning. If no column qualifies it
    ''' returns -1, and the next call scans again.
    ''' </summary>
    Public Function FirstColumn() As Integer
        If _FirstColumn < 0 Then
            For Each Col As DataGridViewColumn In Me.Columns
                If Col.Width > 0 AndAlso Col.Visible AndAlso Col.HeaderText.Trim.Length > 0 Then
                    _FirstColumn = Col.Index
                    Exit For
                End If
            Next
        End If
        Return _FirstColumn
    End Function
    ''' <summary>
    ''' Moves the current cell to FirstColumn of the given row without touching the Selected value.
    ''' </summary>
    Public Sub [Select](ByVal RowIndex As Integer)
        CurrentCell = Me.Rows(RowIndex).Cells(FirstColumn)
    End Sub
    ''' <summary>
    ''' Toggles, or forces on, the Selected value of the row at RowIndex by passing it to the
    ''' DataRowView overload and then the DataRow overload.
    ''' </summary>
    Public Sub SelectRow(ByVal RowIndex As Integer, ForceTrue As Boolean)
        If Me.DesignMode Then Exit Sub

        If Me.Rows.Count <= 0 Then
            Exit Sub
        End If
        SelectRow(CType(Me.Rows(RowIndex).DataBoundItem, DataRowView), ForceTrue)
    End Sub
    ''' <summary>
    ''' Recolors each grid row from its data: a null or False value gives the default back color and
    ''' True gives ListSelectionBackColor. The color is assigned only when it differs, so rows that
    ''' are already correct are left alone.
    ''' </summary>
    Public Sub SetSelectRowsColor()
        For Each DGVR As DataGridViewRow In Me.Rows
            If CType(DGVR.DataBoundItem, DataRowView).Row.IsNull("Selected") OrElse Not CBool(CType(DGVR.DataBoundItem, DataRowView).Row("Selected")) Then
                If DGVR.DefaultCellStyle.BackColor <> Nothing Then DGVR.DefaultCellStyle.BackColor = Nothing
            Else
                If DGVR.DefaultCellStyle.BackColor <> AccToolsSettings.ListSelectionBackColor Then DGVR.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
        Next
    End Sub
    Public Sub SelectRow(ByVal Row As DataRowView, ForceTrue As Boolean)
        SelectRow(Row.Row, ForceTrue)
    End Sub
    ''' <summary>
    ''' Core toggle for a given DataRow. Without ForceTrue it flips Selected and ends the edit; with
    ''' ForceTrue a selected row is left as it is and the event reports False, while an unselected
    ''' row is flipped on. The grid row found by GridRow is recolored, the header redrawn and
    ''' RowSelected raised; a table without Selected is ignored.
    ''' </summary>
    Public Sub SelectRow(ByVal Row As DataRow, ForceTrue As Boolean)
        If Me.DesignMode Then Exit Sub
        If Me.Rows.Count <= 0 Then Exit Sub

        Dim State As Boolean = False

        If Row.Table.Columns.Contains("Selected") Then
            ' State holds the value before the flip and becomes the event's Action; for example, a
            ' row going from False to True reports Action False.
            State = CBool(Row("Selected"))
            If (ForceTrue) AndAlso (State) Then
                State = False
            Else
                Row("Selected") = Not State
                Row.EndEdit()
            End If

            If Not CBool(Row.Item("Selected")) Then
                GridRow(Row).DefaultCellStyle.BackColor = Nothing
            Else
                GridRow(Row).DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
            DrawHeaderIcon()
            RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(Row, State))
        End If
    End Sub

    ''' <summary>
    ''' Makes current the first row that matches a DataTable.Select filter expression.
    ''' </summary>
    Public Function ActivateRow(ByVal Filter As String) As Integer
        Dim DV As DataView = Me.GetDV
        If DV Is Nothing Then
            DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Return Nothing
        End If
        ' ToTable copies the view's rows, in the view's sort order and with its row filter
        ' applied, into a new table. The copies are different objects, so GridRow has to match
        ' them by ID or by column values.
        Dim T As DataTable = DV.ToTable
        Dim R() As DataRow = T.Select(Filter)
        If R.Length > 0 Then
            Dim GridRow As DataGridViewRow = Me.GridRow(R(0))
            If GridRow IsNot Nothing Then
                Me.CurrentCell = GridRow.Cells(FirstColumn)
            End If
        End If
    End Function
    ''' <summary>
    ''' Toggles the current row's Selected value, treating DBNull as False first. When the table has
    ''' a BackColor column, it is set to ListSelectionBackColor as ARGB or cleared, and OnPaint
    ''' later applies it as the row color.
    ''' </summary>
    Public Sub SelectRow()
        If Me.Rows.Count <= 0 Then
            Exit Sub
        End If

        Dim DataGridRow As DataGridViewRow = Me.CurrentRow
        If DataGridRow Is Nothing Then Exit Sub
        Dim RowView As DataRowView = CType(DataGridRow.DataBoundItem, DataRowView)
        If RowView Is Nothing Then Exit Sub

        If RowView.Row.Table.Columns.Contains("Selected") Then
            Dim TmpSelected As Boolean = False
            If IsDBNull(RowView("Selected")) Then RowView("Selected") = False
            TmpSelected = RowView("Selected")
            RowView("Selected") = Not TmpSelected
            If RowView.Row.Table.Columns.Contains("BackColor") Then
                If Not CBool(RowView.Item("Selected")) Then RowView.Item("BackColor") = DBNull.Value Else RowView.Item("BackColor") = AccToolsSettings.ListSelectionBackColor.ToArgb
            End If
            ' EndEdit commits the row view changes before the grid row is recolored from the
            ' stored value.
            RowView.EndEdit()
            If Not CBool(RowView("Selected")) Then
                DataGridRow.DefaultCellStyle.BackColor = Nothing
            Else
                DataGridRow.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
            End If
            DrawHeaderIcon()
            RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(RowView.Row, TmpSelected))
        End If

    End Sub
    ''' <summary>
    ''' Skipped entirely in design mode, including the base handler.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        If Me.DesignMode Then Exit Sub
        Try
            MyBase.OnMouseDown(e)

            ' A click on a cell toggles the current row when Control is the only modifier held, or
            ' when the column is a checkbox column. The base handler has already processed the
            ' click by then.
            If Varقابل_انتخاب Then
                With Me.HitTest(e.X, e.Y)
                    If .Type = DataGridViewHitTestType.Cell Then
                        If ModifierKeys = Keys.Control Or Me.Columns(.ColumnIndex).GetType Is GetType(DataGridViewCheckBoxColumn) Then SelectRow()
                    End If
                End With
            End If

        Catch ex As Exception
            azExceptionShow.Show(ex, "توجه", "لطفا چند لحظه صبر كنيد تا ليست حساب‌ها بروز شود")

        End Try
    End Sub
    ''' <summary>
    ''' When the entered row has its own ForeColor, the grid's selection fore color switches to it
    ''' so the row keeps its text color while current. The comparison uses ARGB values, so equal
    ''' colors are not reassigned.
    ''' </summary>
    Protected Overrides Sub OnRowEnter(e As System.Windows.Forms.DataGridViewCellEventArgs)
        If CanFocus AndAlso (Not (Me.DefaultCellStyle.SelectionForeColor.ToArgb = Me.Rows(e.RowIndex).DefaultCellStyle.ForeColor.ToArgb)) Then
            Me.DefaultCellStyle.SelectionForeColor = Me.Rows(e.RowIndex).DefaultCellStyle.ForeColor
        End If
        MyBase.OnRowEnter(e)
    End Sub
    ''' <summary>
    ''' True while the mouse is over the header cell of the Selected column, so the normal icon is
    ''' redrawn only once when the mouse leaves.
    ''' </summary>
    Private IsOverSellbox As Boolean = False
    ''' <summary>
    ''' Tracks hovering over the header of the first displayed column when that column is bound to
    ''' Selected; a row index of -1 asks for the header cell rectangle.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        If FirstDisplayedCell IsNot Nothing Then
            If Me.Rows.Count > 0 AndAlso Me.Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = "Selected" Then
                Dim R As Rectangle = MyBase.GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                If (R.Left < e.Location.X AndAlso R.Right > e.Location.X AndAlso R.Top < e.Location.Y AndAlso R.Bottom > e.Location.Y) Then
                    DrawHeaderIcon(, True)
                    IsOverSellbox = True
                ElseIf IsOverSellbox Then
                    DrawHeaderIcon()
                    IsOverSellbox = False
                End If
            End If
        End If
        MyBase.OnMouseMove(e)
    End Sub
    ''' <summary>
    ''' When set, OnPaint stops after base painting and skips the header icon and the row colors.
    ''' </summary>
    Dim SkipMyPaint As Boolean = False
    ''' <summary>
    ''' Draws the selection-state icon or the selected-count badge into the header cell of the first
    ''' displayed column, but only when that column is bound to Selected and there are rows. It uses
    ''' the Graphics passed in from OnPaint; otherwise it creates one on the control and disposes it
    ''' afterwards.
    ''' </summary>
    Protected Sub DrawHeaderIcon(Optional gr As Graphics = Nothing, Optional ByVal Over As Boolean = False)
        If FirstDisplayedCell IsNot Nothing Then
            If Me.Rows.Count > 0 AndAlso Me.Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = "Selected" Then
                Dim NeedDispose As Boolean = False
                If gr Is Nothing Then
                    gr = Me.CreateGraphics
                    NeedDispose = True
                End If

                Dim R As Rectangle = MyBase.GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                Dim IconWidth As Integer = 16

                ' Centers the 16-pixel icon in the header cell. For example, a 40 by 24 cell at X
                ' 100, Y 0 gives a 16 by 16 icon box at X 112, Y 4.
                If R.Width > IconWidth Then
                    R.X = CInt(R.X + ((R.Width - IconWidth) / 2))
                    R.Width = IconWidth
                End If
                If R.Height > IconWidth Then
                    R.Y = CInt(R.Y + ((R.Height - IconWidth) / 2))
                    R.Height = IconWidth
                End If
                ' The icon is shown when the mouse is over the icon box or nothing is selected;
                ' otherwise the badge with the count is drawn.
                If R.Contains(Me.PointToClient(MousePosition)) OrElse Me.IsAnySelected = False Then

                    ' Some rows selected and some not gives the partial icon; no unselected rows
                    ' gives the all-selected icon; otherwise the empty box is drawn. Over picks
                    ' the hover variant. With every row unselected, IsAnySelected is False and
                    ' IsAnyUnSelected is True, so the empty box is drawn.
                    If Me.IsAnySelected AndAlso Me.IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azSomeOkOver2, R)
                        Else
                            gr.DrawIcon(My.Resources.azSomeOk2, R)
                        End If
                    ElseIf Not Me.IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azOkOver, R)
                        Else
                            gr.DrawIcon(My.Resources.azOk, R)
                        End If
                    Else
                        If Over Then
                            gr.DrawIcon(My.Resources.azSelBoxOver, R)
                        Else
                            gr.DrawIcon(My.Resources.azSelBox, R)
                        End If
                    End If

                Else
                    ' The badge box grows 3 pixels to the left, moves up 1 and ends up 8 pixels
                    ' wider than the icon box before it is filled and outlined.
                    If Me.IsAnySelected Then
                        gr.FillRectangle(Brushes.White, R)
                        Dim SC As Integer = SelectedCount
                        R.X -= 3
                        R.Y -= 1
                        R.Width += 6
                        R.Width += 2
                        gr.FillRectangle(Brushes.WhiteSmoke, R)
                        gr.DrawRectangle(Pens.Black, R)

                        ' The font shrinks as the count gains digits. Under 10 uses size 17; under
                        ' 100 uses 14 and moves the text down 1; under 1000 uses 10 and moves it
                        ' down 3; larger counts use 9 and move it down 4. For example, 42 selected
                        ' rows draw at size 14.
                        If SC < 10 Then
                            If Not CountFont.Size = 17 Then _
                                SetCountFont(17)
                        ElseIf SC < 100 Then
                            R.Y += 1
                            If Not CountFont.Size = 14 Then _
                            SetCountFont(14)
                        ElseIf SC < 1000 Then
                            R.Y += 3
                            If Not CountFont.Size = 10 Then _
                             SetCountFont(10)

                        Else
                            R.Y += 4
                            If Not CountFont.Size = 9 Then _
                            SetCountFont(9)

                        End If
                        CountFormat.Alignment = StringAlignment.Far
                        gr.DrawString(SelectedCount.ToString, CountFont, Brushes.Black, R, CountFormat)
                    Else
                        ' Without a selection, the area around the icon is invalidated with a few
                        ' pixels of margin, and SkipMyPaint is set before that repaint is
                        ' requested.
                        R.X -= 4
                        R.Y -= 2
                        R.Width += 10
                        R.Height += 4
                        SkipMyPaint = True
                        Me.Invalidate(R)
                    End If
                End If
                If NeedDispose Then gr.Dispose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shared by all grid instances: right-to-left string layout for the count, with Far alignment
    ''' set before drawing.
    ''' </summary>
    Private Shared CountFormat As New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox)
    Private Shared CountFont As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Pixel)
    ''' <summary>
    ''' Swaps in a new pixel-sized Arial font and disposes the previous one; DrawHeaderIcon calls
    ''' this only when the size changes.
    ''' </summary>
    Private Shared Sub SetCountFont(ByVal Size As Single)
        Dim OldFont As Font = CountFont
        CountFont = New Font("Arial", Size, FontStyle.Regular, GraphicsUnit.Pixel)
        OldFont.Dispose()
    End Sub
    ''' <summary>
    ''' Indexes of the bound table's columns captioned ForeColor and BackColor; OnDataSourceChanged
    ''' sets them to -1 so a new source is searched again.
    ''' </summary>
    Dim backColorCol As Integer
    Dim foreColorCol As Integer
    Dim ColorSearched As Boolean = False

    ''' <summary>
    ''' After base painting, draws the header icon and then applies per-row colors stored as ARGB
    ''' integers in the ForeColor and BackColor columns of the bound data. Exceptions in the row
    ''' loop are swallowed so painting continues.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
        If SkipMyPaint Then Exit Sub
        ' Paints with an empty clip rectangle touch nothing and are skipped.
        If pe.ClipRectangle.Width = 0 OrElse pe.ClipRectangle.Height = 0 Then Exit Sub
        DrawHeaderIcon(pe.Graphics)
        Try
            For Each DataGridRow As DataGridViewRow In Me.Rows()
                If DataGridRow.Visible Then
                    Dim TmpDV As DataRowView = TryCast(DataGridRow.DataBoundItem, DataRowView)
                    If TmpDV IsNot Nothing Then
                        ' Column indexes come from column captions and are looked up again for
                        ' each visible row; when several columns share a caption, the last one
                        ' wins.
                        For Col As Integer = 0 To TmpDV.Row.Table.Columns.Count - 1
                            If TmpDV.Row.Table.Columns(Col).Caption = "ForeColor" Then foreColorCol = Col
                            If TmpDV.Row.Table.Columns(Col).Caption = "BackColor" Then backColorCol = Col
                        Next
                    End If
                    If foreColorCol >= 0 AndAlso Not TmpDV.Row.IsNull(foreColorCol) Then DataGridRow.DefaultCellStyle.ForeColor = Color.FromArgb(CType(TmpDV.Item(foreColorCol), Integer))
                    If backColorCol >= 0 AndAlso Not TmpDV.Row.IsNull(backColorCol) Then DataGridRow.DefaultCellStyle.BackColor = Color.FromArgb(CType(TmpDV.Item(backColorCol), Integer))
                End If
            Next

        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Resolves the DataView behind DataSource. A DataView is returned directly, a DataTable gives
    ''' its DefaultView, and a DataSet gives the table named by DataMember; the same three cases are
    ''' handled inside a BindingSource. A DataSet without a DataMember, any other source and design
    ''' mode all give Nothing.
    ''' </summary>
    Private Function GetDV() As DataView
        If Me.DesignMode Then Return Nothing
        If Me.DataSource IsNot Nothing Then
            If TypeOf Me.DataSource Is DataView Then
                Return CType(Me.DataSource, DataView)
            ElseIf TypeOf Me.DataSource Is DataTable Then
                Return CType(Me.DataSource, DataTable).DefaultView
            ElseIf TypeOf Me.DataSource Is DataSet Then
                Dim DS As DataSet = CType(Me.DataSource, DataSet)
                If DataMember.Length > 0 Then
                    Return DS.Tables(Me.DataMember).DefaultView
                End If

            ElseIf TypeOf Me.DataSource Is BindingSource Then
                Dim BS As BindingSource = CType(Me.DataSource, BindingSource)
                If TypeOf BS.DataSource Is DataView Then
                    Return CType(BS.DataSource, DataView)

                ElseIf TypeOf BS.DataSource Is DataTable Then
                    Return CType(BS.DataSource, DataTable).DefaultView

                ElseIf TypeOf BS.DataSource Is DataSet Then
                    Dim DS As DataSet = CType(BS.DataSource, DataSet)
                    If BS.DataMember.Length > 0 Then
                        Return DS.Tables(BS.DataMember).DefaultView
                    End If
                End If


            End If
        End If
        Return Nothing
    End Function
    Protected Overrides Sub OnDataSourceChanged(e As System.EventArgs)
        backColorCol = -1
        foreColorCol = -1
        ColorSearched = False
        MyBase.OnDataSourceChanged(e)
    End Sub

    ''' <summary>
    ''' Sets Selected to True on every grid row under a progress window and colors each row, then
    ''' redraws the header icon and raises RowSelected with Nothing. It runs only when the first
    ''' row's table has a Selected column; an exception partway stops the loop, but the window is
    ''' still closed.
    ''' </summary>
    Public Sub SelectAll()
        If Me.DesignMode Then Exit Sub
        If Me.Rows.Count > 0 Then
            If CType(Me.Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                Dim Prg As New ProgressWaitMessage("در حال انتخاب همه")
                Prg.Minimum = 0
                Prg.Show()
                Prg.Value = 0
                Prg.Maximum = Me.Rows.Count
                Prg.Refresh()
                Try
                    For Each R As DataGridViewRow In Me.Rows
                        Prg.AddOne()
                        CType(R.DataBoundItem, DataRowView).Row("Selected") = True
                        CType(R.DataBoundItem, DataRowView).EndEdit()
                        R.DefaultCellStyle.BackColor = AccToolsSettings.ListSelectionBackColor
                    Next
                Catch ex As Exception

                End Try
                Prg.Hide()
                Prg.Dispose()
                DrawHeaderIcon()
                RaiseEvent RowSelected(Me, Nothing)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Clears Selected on every DataView row where it is True, also clearing BackColor when the
    ''' table has that column. Then SetSelectRowsColor recolors the grid from the data.
    ''' </summary>
    Public Sub UnSelectAll()
        If Me.DesignMode Then Exit Sub
        If Me.Rows.Count > 0 Then
            If CType(Me.Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                Dim DV As DataView = Me.GetDV
                If DV Is Nothing Then
                    DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                    Exit Sub
                End If
                Dim Prg As New ProgressWaitMessage("در حال عدم انتخاب همه انتخاب شده‌ها")
                Prg.Minimum = 0
                Prg.Show()
                Prg.Value = 0
                Prg.Maximum = Me.Rows.Count
                Prg.Refresh()
                Try
                    ' Whether a BackColor column exists is read once, from the current row's
                    ' table; rows whose Selected value is null or False are left untouched.
                    Dim TmpBackColor As Boolean = CType(Me.CurrentRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("BackColor")
                    For Each RV As DataRowView In DV
                        Prg.AddOne()
                        If RV.Row("Selected") IsNot DBNull.Value AndAlso CBool(RV.Row("Selected")) Then
                            RV.Row("Selected") = False
                            If TmpBackColor Then RV.Item("BackColor") = DBNull.Value
                            RV.EndEdit()
                        End If
                    Next
                Catch ex As Exception

                End Try
                Me.SetSelectRowsColor()
                Prg.Hide()
                Prg.Dispose()
                DrawHeaderIcon()
                RaiseEvent RowSelected(Me, Nothing)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flips Selected on every row of the DataView, with DBNull treated as unselected so it becomes
    ''' True. A BackColor column is kept in step as ARGB or null, and the grid is then recolored.
    ''' </summary>
    Public Sub ReverseSelected()
        If Me.DesignMode Then Exit Sub
        If Me.Rows.Count > 0 Then
            If CType(Me.Rows(0).DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                Dim DV As DataView = Me.GetDV
                If DV Is Nothing Then
                    DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                    Exit Sub
                End If
                Dim Prg As New ProgressWaitMessage("در حال معكوس‌سازي انتخاب‌ها")
                Prg.Minimum = 0
                Prg.Show()
                Prg.Value = 0
                Prg.Maximum = Me.Rows.Count
                Prg.Refresh()

                Dim TmpBackColor As Boolean = CType(Me.CurrentRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("BackColor")
                For Each RV As DataRowView In DV
                    Prg.AddOne()
                    If RV.Row("Selected") IsNot DBNull.Value AndAlso CBool(RV.Row("Selected")) Then
                        RV.Row("Selected") = False
                    Else
                        RV.Row("Selected") = True
                    End If
                    If TmpBackColor Then
                        If Not CBool(RV.Row.Item("Selected")) Then
                            RV.Item("BackColor") = DBNull.Value
                        Else
                            RV.Item("BackColor") = AccToolsSettings.ListSelectionBackColor.ToArgb
                        End If
                    End If
                    RV.EndEdit()
                Next
                Me.SetSelectRowsColor()
                Prg.Hide()
                Prg.Dispose()
                DrawHeaderIcon()
                RaiseEvent RowSelected(Me, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared keyboard handler; keys already marked handled are ignored. The control's own KeyDown
    ''' passes ProcessNavigation False, which leaves the Up, Down, Left and Right keys to the grid;
    ''' passing True lets this method move on them too.
    ''' </summary>
    Public Sub ProcessKeyDown(sender As Object, ke As Windows.Forms.KeyEventArgs, Optional ProcessNavigation As Boolean = True)
        If Me.DesignMode Then Exit Sub
        If Me.Rows.Count <= 0 Then Exit Sub

        If ke.Handled Then Exit Sub
        Select Case ke.KeyCode
            ' Insert toggles the current row and steps to the next one, so holding it marks
            ' consecutive rows.
            Case Keys.Insert
                If Varقابل_انتخاب Then
                    SelectRow()
                    ke.Handled = True
                    If CurrentRowIndex < Me.Rows.Count - 1 Then CurrentRowIndex = CurrentRowIndex + 1
                End If

            ' Multiply (the numeric keypad star) reverses all selections, or selects all when
            ' Control is held.
            Case Keys.Multiply
                If Varقابل_انتخاب Then
                    If (ke.Control) Then
                        SelectAll()
                    Else
                        ReverseSelected()
                    End If
                    ke.Handled = True
                End If

            Case Keys.Up
                If ProcessNavigation AndAlso Me.MultiSelect = False Then
                    ' With Shift the cursor moves five rows when there is room, otherwise one; for
                    ' example, Shift+Up goes from row 3 to row 2 and from row 8 to row 3.
                    If ke.Shift AndAlso Not CurrentRowIndex < 5 Then
                        CurrentRowIndex -= 5
                    Else
                        If Me.CurrentRowIndex > 0 Then
                            CurrentRowIndex = CurrentRowIndex - 1
                        End If
                    End If
                    ke.Handled = True
                End If

            Case Keys.Down
                If ProcessNavigation AndAlso Me.MultiSelect = False Then
                    If ke.Shift AndAlso CurrentRowIndex < Me.Rows.Count - 5 Then
                        CurrentRowIndex += 5
                    Else
                        If Me.CurrentRowIndex < Me.Rows.Count - 1 Then
                            CurrentRowIndex = CurrentRowIndex + 1
                        End If
                    End If
                    ke.Handled = True
                End If

            ' PageDown moves by one less than the number of fully displayed rows, or to the last
            ' row near the end; Control jumps straight to the last row. For example, with 100 rows
            ' and 20 displayed, row 50 goes to 69 and row 85 goes to 99.
            Case (Keys.PageDown)
                If Me.MultiSelect = False Then
                    If (ke.Modifiers = Keys.Control) Then
                        Me.ClearSelection()
                        CurrentRowIndex = Me.Rows.Count - 1
                    Else
                        If CurrentRowIndex <= Me.Rows.Count - DisplayedRowCount(False) Then
                            CurrentRowIndex += (DisplayedRowCount(False) - 1)
                        Else
                            CurrentRowIndex = Me.Rows.Count - 1
                        End If
                    End If
                    ke.Handled = True
                End If

            ' PageUp mirrors PageDown; for example, with 20 rows displayed, row 30 goes to 11 and
            ' row 10 goes to 0.
            Case (Keys.PageUp)
                If Me.MultiSelect = False Then
                    If (ke.Modifiers = Keys.Control) Then
                        Me.ClearSelection()
                        CurrentRowIndex = 0
                    Else
                        If CurrentRowIndex >= DisplayedRowCount(False) Then
                            CurrentRowIndex -= (DisplayedRowCount(False) - 1)
                        Else
                            CurrentRowIndex = 0
                        End If
                    End If
                    ke.Handled = True
                End If

            ' Left and Right go to the base dialog-key handling, which moves between cells.
            Case Keys.Left
                If ProcessNavigation Then
                    MyBase.ProcessDialogKey(Keys.Left)
                End If

            Case Keys.Right
                If ProcessNavigation Then
                    MyBase.ProcessDialogKey(Keys.Right)
                End If

            Case Keys.Enter
                RaiseEvent EnterPressed(sender, ke)
                ke.Handled = True

            ' Pressing Shift while Control and Alt are held opens the export dialog named after
            ' the form's caption; Control+S does the same.
            Case Keys.ShiftKey 'Shift + Control + Alt + KeyCode
                If Me.EnabledExportValue AndAlso ke.Modifiers = (Keys.Shift Or Keys.Control Or Keys.Alt) Then Me.Export(Me.FindForm.Text, True) : ke.Handled = True
            Case Keys.S 'Control + KeyCode
                If Me.EnabledExportValue AndAlso ke.Modifiers = Keys.Control Then Me.Export(Me.FindForm.Text, True)
        End Select
    End Sub
    ''' <summary>
    ''' Sends the control's own key presses to ProcessKeyDown without navigation handling.
    ''' </summary>
    Public Sub AccDataGridViw_KeyDown(sender As Object, ke As KeyEventArgs) Handles Me.KeyDown
        ProcessKeyDown(sender, ke, False)
    End Sub

    ''' <summary>
    ''' Makes the first row whose Selected value is True current and returns its index, or -1 when
    ''' there is none.
    ''' </summary>
    Public Function MoveFirstSelected() As Integer
        For Each DataGridRow As DataGridViewRow In Me.Rows
            If CType(DataGridRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CType(DataGridRow.DataBoundItem, DataRowView).Row("Selected") Then
                    Me.CurrentCell = DataGridRow.Cells(Me.FirstColumn)
                    Return DataGridRow.Index
                End If
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Same as MoveFirstSelected, but scans upward from the last row.
    ''' </summary>
    Public Function MoveLastSelected() As Integer
        For I As Integer = Me.Rows.Count - 1 To 0 Step -1
            Dim DataGridRow As DataGridViewRow = Me.Rows(I)
            If CType(DataGridRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CType(DataGridRow.DataBoundItem, DataRowView).Row("Selected") Then
                    Me.CurrentCell = DataGridRow.Cells(Me.FirstColumn)
                    Return DataGridRow.Index
                End If
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Searches downward starting at the current row itself, so an already selected current row
    ''' returns its own index without moving; returns -1 when nothing is found.
    ''' </summary>
    Public Function MoveNextSelected() As Integer
        If Me.Rows.Count <= 0 Then Return -1
        For I As Integer = Me.CurrentRowIndex To Me.Rows.Count - 1
            Dim DataGridRow As DataGridViewRow = Me.Rows(I)
            If CType(DataGridRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CType(DataGridRow.DataBoundItem, DataRowView).Row("Selected") Then
                    Me.CurrentCell = DataGridRow.Cells(Me.FirstColumn)
                    Return DataGridRow.Index
                End If
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Searches upward starting at the current row itself. With no current row, CurrentRowIndex is
    ''' -1, the loop runs zero times and -1 is returned.
    ''' </summary>
    Public Function MovePrevSelected() As Integer
        If Me.Rows.Count <= 0 Then Return -1
        For I As Integer = Me.CurrentRowIndex To 0 Step -1
            Dim DataGridRow As DataGridViewRow = Me.Rows(I)
            If CType(DataGridRow.DataBoundItem, DataRowView).Row.Table.Columns.Contains("Selected") Then
                If CType(DataGridRow.DataBoundItem, DataRowView).Row("Selected") Then
                    Me.CurrentCell = DataGridRow.Cells(Me.FirstColumn)
                    Return DataGridRow.Index
                End If
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Returns the new current index, or -1 when there are no rows; MoveLast works the same way.
    ''' </summary>
    Public Function MoveFirst() As Integer
        If Me.Rows.Count > 0 Then
            CurrentRowIndex = 0
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function
    Public Function MoveLast() As Integer
        If Me.Rows.Count > 0 Then
            CurrentRowIndex = Me.Rows.Count - 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Returns the new index, or -1 at the end. With no current row, CurrentRowIndex is -1, so
    ''' MoveNext goes to row 0 when rows exist.
    ''' </summary>
    Public Function MoveNext() As Integer
        If Me.Rows.Count - 1 > CurrentRowIndex Then
            CurrentRowIndex += 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Returns -1 at row 0 or when there is no current row.
    ''' </summary>
    Public Function MovePrev() As Integer
        If CurrentRowIndex > 0 Then
            CurrentRowIndex -= 1
            Return CurrentRowIndex
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Feeds a Page Down key (Keys.Next) into the grid's own key processing; MovePrevPage does the
    ''' same with Page Up (Keys.Prior).
    ''' </summary>
    Public Sub MoveNextPage()
        Me.ProcessDataGridViewKey(New KeyEventArgs(Keys.Next))
    End Sub
    Public Sub MovePrevPage()
        Me.ProcessDataGridViewKey(New KeyEventArgs(Keys.Prior))
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Export("test.xml", "آزمايش")
    End Sub
    Dim EditCellFormat As String = ""
    ''' <summary>
    ''' While a cell with a grouping format is edited, the ,# groups are removed from its column
    ''' format so the edit text has no separators. For example, #,##0.00 becomes ##0.00 and
    ''' #,###,##0 becomes ####0. The original format is kept in EditCellFormat.
    ''' </summary>
    Private Sub Me_CellBeginEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles MyBase.CellBeginEdit
        If Columns(e.ColumnIndex).DefaultCellStyle.Format.Contains(",") Then
            EditCellFormat = Columns(e.ColumnIndex).DefaultCellStyle.Format
            Columns(e.ColumnIndex).DefaultCellStyle.Format = EditCellFormat.Replace(",#", "")
        End If
    End Sub
    Private Sub Me_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MyBase.CellEndEdit

    End Sub

    ''' <summary>
    ''' Replaces the grid's default data-error handling. Two known .NET parse and overflow messages
    ''' are replaced with fixed texts, and others are shown with the original text appended, using a
    ''' smaller font for longer text. The faulty cell is then reset to a default for its column
    ''' type.
    ''' </summary>
    Private Sub me_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles MyBase.DataError
        Dim ErrorMsg As String = e.Exception.Message
        Dim fontSize As Single = 26
        Dim T As New TimeMessage
        If ErrorMsg = "Input string was not in a correct format." Then
            ErrorMsg = "مقدار داده شده قابل قبول نيست"
        ElseIf ErrorMsg = "Value was either too large or too small for a Decimal." Then
            ErrorMsg = "مقدار داده شده بيش از اندازه بزرگ يا كوچك(منفي) است."
            fontSize = 20
        Else
            ErrorMsg = "مقدار داده شده قابل قبول نيست" & vbCrLf & ErrorMsg
            fontSize = 16
        End If
        T.Show(2, ErrorMsg, fontSize)

        ' Numeric columns reset to 0, Date columns to today's date at midnight, Boolean columns to
        ' 0, and everything else to an empty string.
        If Columns(e.ColumnIndex).ValueType = GetType(Decimal) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(Integer) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(Short) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(Double) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(UInteger) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(UShort) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(Long) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(UInteger) OrElse _
            Columns(e.ColumnIndex).ValueType = GetType(Integer) Then

            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        ElseIf Columns(e.ColumnIndex).ValueType = GetType(Date) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Now.Date
        ElseIf Columns(e.ColumnIndex).ValueType = GetType(Boolean) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        Else
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        End If
    End Sub
    ''' <summary>
    ''' A click on the header of the column bound to Selected reverses every selection and bypasses
    ''' the base handler, so clicking does not sort that column; other headers behave as usual.
    ''' </summary>
    Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If Me.Columns.Count > 0 AndAlso e.ColumnIndex >= 0 AndAlso Me.Columns(e.ColumnIndex).DataPropertyName = "Selected" Then
            ReverseSelected()
        Else
            MyBase.OnColumnHeaderMouseClick(e)
        End If
    End Sub
End Class
