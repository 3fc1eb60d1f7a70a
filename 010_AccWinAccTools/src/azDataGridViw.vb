' A DataGridView subclass that marks rows through a Boolean column of the bound table
' (SelectedField), saves each form's column layout and marked rows to files in a Grids folder
' under the startup path, handles marking and navigation keys, and exports the bound rows to XML,
' Excel or CSV. The marking paths change the data row's mark, and a BackColor data column when the
' table has one. They then recolor the grid rows, redraw the header count with DrawHeaderIcon and
' raise RowSelected. GetDV finds the DataView behind whatever DataSource is set, and most bulk
' work goes through that view rather than the grid rows. The export entry points ask for a file
' name, build a detached table with CreateTableForExport, and hand it to a writer. OnCreateControl
' loads the layout through RefreshSettings before it sets IsInitialized, so applying the saved
' layout does not save it again.
Imports Spire.DataExport.Common
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports DorraTia

''' <summary>
''' Makes RowSelected the event a designer opens when the control is double-clicked.
''' </summary>
<System.ComponentModel.DefaultEvent("RowSelected")>
Public Class azDataGridViw
    ''' <summary>
    ''' Backing value of SelectionColor. It starts as the empty Color, whose Name is "0", so the
    ''' first read replaces it with the settings color.
    ''' </summary>
    Private SelectionColorValue As Color
    <Category("Appearance"), DefaultValue("True"), Description("رنگ انتخاب")>
    Public Property SelectionColor() As Color
        Get
            ' An unset value, or the named color Black, falls back to
            ' AccToolsSettings.ListSelectionBackColor. The fallback is stored, so later reads
            ' return it directly.
            If SelectionColorValue.Name = "0" OrElse
             SelectionColorValue.Name = "Black" Then
                SelectionColorValue = AccToolsSettings.ListSelectionBackColor
            End If
            Return SelectionColorValue
        End Get
        Set(ByVal value As Color)
            ' Only the named Black is taken as "use the settings color"; a black built with
            ' Color.FromArgb has a hex Name and is kept as given.
            If value.Name = "Black" Then
                value = AccToolsSettings.ListSelectionBackColor
            End If
            SelectionColorValue = value
        End Set
    End Property
    ''' <summary>
    ''' Every export method checks this flag, and so do the Ctrl+S and Ctrl+Alt+Shift shortcuts;
    ''' when it is False they return False or do nothing.
    ''' </summary>
    Private EnabledExportValue As Boolean = True
    <Category("Appearance"), DefaultValue("True"), Description("آيا امكان ارسال به اكسل (توليد فايل اكسل) وجود داشته باشد؟")>
    Public Property EnabledExport() As Boolean
        Get
            Return EnabledExportValue
        End Get
        Set(ByVal value As Boolean)
            EnabledExportValue = value
        End Set
    End Property

    ''' <summary>
    ''' When False, SaveLocalSetting writes nothing; loading the saved layout is not affected.
    ''' </summary>
    Property DoSaveSetting As Boolean = True
    Property AutoSaveSelected As Boolean = False
    ''' <summary>
    ''' Data column whose value identifies a row in the .Chks marks file written by SaveSelected and
    ''' read by LoadSelected.
    ''' </summary>
    Property IDField As String = "ID"
    ''' <summary>
    ''' Row count above which SelectAll and ReverseSelected show a progress message.
    ''' </summary>
    Private ReadOnly Property ListItemsShowMessage As Integer = 200

    ''' <summary>
    ''' Row count above which SelectAll and ReverseSelected unbind the DataSource while they change
    ''' marks, and bind the same source back afterwards.
    ''' </summary>
    Public ReadOnly Property ListItemsDataSource As Integer = 1000

    ''' <summary>
    ''' When False, the SelectRow overloads do not raise RowSelected. SelectAll clears it for its
    ''' loop and restores it afterwards.
    ''' </summary>
    Public Property GenRowSelectedEvent As Boolean = True
    ''' <summary>
    ''' Shared font for the marked-row count drawn in the mark column header; every grid uses this
    ''' one instance.
    ''' </summary>
    Shared CountFont As Object = New Font("B Yekan", 17, FontStyle.Regular, GraphicsUnit.Pixel)
    ''' <summary>
    ''' Right-to-left layout for the count text; DrawHeaderIcon sets its Alignment to Center before
    ''' each draw.
    ''' </summary>
    Shared CountFormat As StringFormat = New StringFormat(StringFormatFlags.DirectionRightToLeft Or StringFormatFlags.FitBlackBox)
    ''' <summary>
    ''' Raised after a single row's mark changes. After SelectAll, UnSelectAll and ReverseSelected
    ''' it is raised with Nothing as the event data.
    ''' </summary>
    Public Event RowSelected As AccGridRowSelectedHandler
    ''' <summary>
    ''' Event data of RowSelected: Row is the data row whose mark was handled, and Action is the
    ''' mark it held before. Action is False when ForceTrue leaves an already-marked row unchanged.
    ''' </summary>
    <DebuggerStepThrough()>
    Public Class AccGridRowSelectedEvent
        Inherits EventArgs
        Private eventRow As DataRow
        Private eventAction As Boolean

        Public Sub New(ByVal row As DataRow, ByVal Action As Boolean)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = Action
        End Sub

        Public ReadOnly Property Row As DataRow
            Get
                Return eventRow
            End Get
        End Property

        Public ReadOnly Property Action As Boolean
            Get
                Return eventAction
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Raised by ProcessKeyDown for the Enter key with the sender and key data it received; the key
    ''' is then marked handled.
    ''' </summary>
    Public Event EnterPressed As AccGridEnterHandler
    ''' <summary>
    ''' Backing value of the قابل_انتخاب property. When it is False, Ctrl+click, check-box clicks,
    ''' Insert, numpad * and the Space combinations do not mark rows.
    ''' </summary>
    Private Varقابل_انتخاب As Boolean = True
    ''' <summary>
    ''' Set once OnCreateControl has applied the saved layout. The width and display-index handlers
    ''' only save the layout after this.
    ''' </summary>
    Private IsInitialized As Boolean = False
    ''' <summary>
    ''' VirtualMode and double buffering are set before the base creates the control.
    ''' RefreshSettings then loads the saved layout and the styles.
    ''' </summary>
    Protected Overrides Sub OnCreateControl()
        Me.DoubleBuffered = True
        VirtualMode = True
        MyBase.OnCreateControl()
        RefreshSettings()
        ' Set last: loading the layout changes widths and display indexes, which fires the change
        ' handlers, and a save at that point would rewrite the file while it is still being read.
        IsInitialized = True
    End Sub

    ''' <summary>
    ''' Reads Grids\&lt;grid name&gt;-&lt;form name&gt;.mma under the startup folder. The file holds
    ''' a "Start" line, then one tab-separated line per column (name, header, width, display index),
    ''' then an "End" line.
    ''' </summary>
    Private Sub LoadLocalSetting()
        Try
            Dim path As String = Application.StartupPath + "\Grids\"
            ' With no Grids folder there is no saved layout; this method creates nothing.
            If Not Directory.Exists(path) Then
                Exit Sub
            End If
            path += "\" + Name + "-" + FindForm.Name + ".mma"

            If Not File.Exists(path) Then Exit Sub

            ' Read as UTF-16 (Encoding.Unicode), the encoding SaveLocalSetting writes.
            Using FileStreamReader = New StreamReader(path, System.Text.Encoding.Unicode)
                ' A file that does not begin with "Start" is ignored as a whole.
                If Not FileStreamReader.ReadLine() = "Start" Then Exit Sub
                While Not FileStreamReader.EndOfStream
                    Dim line As String = FileStreamReader.ReadLine()
                    If line = "End" Then Exit Sub
                    Dim C As DataGridViewColumn
                    Dim items As String() = line.Split(vbTab)
                    ' Lines without exactly four fields are skipped, so a header text that holds a
                    ' tab makes its line unusable.
                    If items.Length = 4 Then
                        ' Columns are found by Name; a saved column that the grid no longer has is
                        ' skipped.
                        C = Me.Columns(items(0))
                        If C IsNot Nothing Then
                            ' Each field is parsed again for the assignment. A non-numeric width
                            ' or index throws, and the catch ends the load with the columns set so
                            ' far kept.
                            If Not C.Width = Integer.Parse(items(2)) Then C.Width = Integer.Parse(items(2))
                            If Not C.DisplayIndex = Integer.Parse(items(3)) Then C.DisplayIndex = Integer.Parse(items(3))
                        End If
                    End If
                End While
            End Using
            ' Reached only when the file ends without an "End" line, because an "End" line leaves
            ' the sub inside the loop.
            SelectionColor = AccToolsSettings.ListSelectionBackColor
        Catch ex As Exception
            ' Errors go to Common.ReportErrors under this method's name; the grid keeps whatever
            ' layout was applied before the error.
            Common.ReportErrors(ex, "LoadLocalSetting", True)
        End Try
    End Sub
    ''' <summary>
    ''' Name of the Boolean data column that holds each row's mark. It starts as "Selected", and
    ''' FindSelectedField only picks another name while this is empty.
    ''' </summary>
    Private SelectedField As String = "Selected"
    Private OnSortValue As String
    ''' <summary>
    ''' Merges the bound rows' marks into Grids\&lt;grid&gt;-&lt;DbName&gt;-&lt;form&gt;.Chks. Each
    ''' entry is an ID led by CR-LF, optionally followed by two tabs and an ARGB color. A marked row
    ''' missing from the file is appended, an unmarked row found in it is cut out, and entries for
    ''' rows not in the view are left alone.
    ''' </summary>
    Public Sub SaveSelected(DbName As String)
        Try
            Dim FolderPath As String = Application.StartupPath + "\Grids\"
            If Not Directory.Exists(FolderPath) Then
                Directory.CreateDirectory(FolderPath)
            End If
            ' Cleared after the try block, so an error still restores the cursor.
            Me.UseWaitCursor = True
            FolderPath = $"{FolderPath}\{Name}-{DbName}-{FindForm.Name}.Chks"
            Dim content As String = String.Empty
            If IO.File.Exists(FolderPath) Then

                Using sr = New StreamReader(FolderPath, Encoding.Unicode)
                    content = sr.ReadToEnd
                End Using

            End If
            ' A new or empty file starts as one CR-LF. Every entry, the first included, can then
            ' be found by searching for a leading CR-LF.
            If content.Length <= 0 Then
                content = vbCrLf
            End If
            Dim lIndex As Integer
            Dim dv = GetDV()
            If dv IsNot Nothing Then
                If dv.Count > 0 Then
                    For Each drv As DataRowView In dv
                        ' For ID 12 this looks for CR-LF "12" CR-LF, then for CR-LF "12" plus two
                        ' tabs, the form used when a color is stored. The leading CR-LF keeps 12
                        ' from matching inside 112.
                        lIndex = content.IndexOf(vbCrLf & drv.Row(IDField) & vbCrLf)
                        If lIndex < 0 Then
                            lIndex = content.IndexOf(vbCrLf & drv.Row(IDField) & vbTab & vbTab)
                        End If
                        If drv.Row(SelectedField) = True Then
                            If lIndex < 0 Then
                                content &= drv.Row(IDField)
                                ' A color is stored only when SelectionColorField is set and the
                                ' row's value differs from the settings selection color's ARGB;
                                ' otherwise the bare ID is written.
                                If SelectionColorField <> String.Empty AndAlso
                                    drv.Row(SelectionColorField) <> AccToolsSettings.ListSelectionBackColor.ToArgb() Then
                                    content &= vbTab & vbTab & drv.Row(SelectionColorField)
                                End If
                                ' The closing CR-LF of each appended entry also serves as the
                                ' leading CR-LF of the next one.
                                content &= vbCrLf
                            End If
                        Else
                            If lIndex >= 0 Then
                                ' Removes an entry that carries a color. For
                                ' "\r\n5\r\n12\t\t255\r\n", lIndex is 3, the first 5 characters
                                ' are kept and "12\t\t255\r\n" is dropped, which leaves
                                ' "\r\n5\r\n".
                                If lIndex = content.IndexOf(vbCrLf & drv.Row(IDField) & vbTab & vbTab) Then
                                    Dim nIndex As Integer = content.IndexOf(vbCrLf, lIndex + 3)
                                    If nIndex > 0 Then
                                        ' At the very start of the text, everything from the
                                        ' entry's closing CR-LF onward is kept, so the file still
                                        ' begins with CR-LF.
                                        If lIndex = 0 Then
                                            content = content.Substring(nIndex)
                                        Else
                                            content = content.Substring(0, lIndex + 2) & content.Substring(nIndex + 2)
                                        End If
                                    End If
                                Else
                                    ' Removes a bare entry at the start. For "\r\n12\r\n7\r\n",
                                    ' the pattern is 6 characters long, so Substring(4) keeps
                                    ' "\r\n7\r\n".
                                    If lIndex = 0 Then
                                        content = content.Substring(CStr(vbCrLf & drv.Row(IDField) & vbCrLf).Length - 2)
                                    Else
                                        ' Keeps the text up to and including the entry's leading
                                        ' CR-LF, then the text after its closing CR-LF. For
                                        ' "\r\n5\r\n12\r\n", lIndex is 3, which keeps "\r\n5\r\n"
                                        ' and nothing after it.
                                        content = content.Substring(0, lIndex + 2) & content.Substring(lIndex + CStr(vbCrLf & drv.Row(IDField) & vbCrLf).Length)
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            ' The whole merged text replaces the file, in UTF-16 like the layout file.
            Using sw = New StreamWriter(FolderPath, False, System.Text.Encoding.Unicode)
                sw.Write(content)
            End Using
        Catch ex As Exception
            Common.ReportErrors(ex, "SaveSelected", True)
        End Try
        Me.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Marks each bound row whose IDField value matches an entry in the .Chks file written by
    ''' SaveSelected; rows that are not listed keep their current mark. The first line is read and
    ''' discarded, as it is the empty line before the first CR-LF-led entry.
    ''' </summary>
    Public Sub LoadSelected(DBName As String)
        Try
            Dim FolderPath As String = Application.StartupPath + "\Grids\"
            If Not Directory.Exists(FolderPath) Then Exit Sub
            FolderPath = $"{FolderPath}\{Name}-{DBName}-{FindForm.Name}.Chks"
            If Not File.Exists(FolderPath) Then
                Exit Sub
            End If
            WaitMessage.Show("در حال بازخوانی...", "")
            Dim c_Color As Integer
            Dim dv = GetDV()
            Using sr As StreamReader = New StreamReader(FolderPath, Encoding.Unicode)
                ' dv(0) needs a bound view with at least one row; with none, this throws and the
                ' catch reports it.
                Dim CanEditBackColor As Boolean = dv(0).Row.Table.Columns.Contains("BackColor")
                Dim ln As String = sr.ReadLine
                While Not sr.EndOfStream
                    ln = sr.ReadLine
                    ' For an entry of "12", two tabs and "255", the number becomes the grid's
                    ' SelectionColor and the line is cut to "12". A line that begins with the tabs
                    ' (index 0) is left whole.
                    Dim index As Integer = ln.IndexOf(vbTab & vbTab)
                    If index > 0 Then
                        If Integer.TryParse(ln.Substring(index + 2), c_Color) Then
                            SelectionColor = Color.FromArgb(c_Color)
                            ln = ln.Substring(0, index)
                        End If
                    End If
                    ' Each line scans the view from the start and stops at the first match, so n
                    ' lines over m rows take up to n×m comparisons.
                    For Each drv As DataRowView In dv
                        ' The values are compared late-bound, so a numeric ID of 12 matches the
                        ' text "12".
                        If drv.Row(IDField) = ln Then
                            drv.Row(SelectedField) = True
                            If CanEditBackColor Then
                                ' The mark was set True just above, so this always writes
                                ' SelectionColor's ARGB into BackColor.
                                If Not CBool(drv.Row(SelectedField)) Then

                                    drv.Row("BackColor") = DBNull.Value
                                Else
                                    drv.Row("BackColor") = SelectionColor.ToArgb()
                                End If
                            End If
                            Exit For
                        End If
                    Next
                End While
            End Using
        Catch ex As Exception
            Common.ReportErrors(ex, "LoadSelected", True)
        End Try
        ' Early exits before WaitMessage.Show skip this line. Once Show has run, both success and
        ' errors reach it.
        WaitMessage.Hide()
    End Sub
    ''' <summary>
    ''' Deletes this grid's .Chks file for DBName after a Yes/No question through DalsaTor.Show; the
    ''' marks in the bound rows are not changed.
    ''' </summary>
    Public Sub ClearSelected(DBName As String)
        If DalsaTor.Show("با این عمل، وضعیت انتخاب‌های این لیست در این سیستم(کلاینت) حذف می‌شوند." & vbCrLf & vbCrLf &
                        "<B><RED>آیا می‌خواهید ادامه دهید؟</RED></B>", "دقت نمایید", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        Try
            Me.UseWaitCursor = True
            Dim FilePath As String = Application.StartupPath + "\Grids\"
            If Not Directory.Exists(FilePath) Then Exit Sub
            FilePath = $"{FilePath}\{Name}-{DBName}-{FindForm.Name}.Chks"
            If Not File.Exists(FilePath) Then Exit Sub
            File.Delete(FilePath)
        Catch ex As Exception
            Common.ReportErrors(ex, "ClearSelected", True)
        Finally
            ' The Finally also runs on the early Exit Sub paths, so the wait cursor is cleared
            ' however the method leaves.
            Me.UseWaitCursor = False
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites the whole .mma file that LoadLocalSetting reads, one line per column in collection
    ''' order.
    ''' </summary>
    Private Sub SaveLocalSetting()
        If Not DoSaveSetting Then Return
        Try
            Dim FolderPath As String = Application.StartupPath + "\Grids\"
            ' The folder is created here so that the first save works; LoadLocalSetting never
            ' creates it.
            If Not Directory.Exists(FolderPath) Then
                Directory.CreateDirectory(FolderPath)
            End If
            FolderPath += "\" + Name + "-" + FindForm.Name + ".mma"
            Using sw As StreamWriter = New StreamWriter(FolderPath, False, System.Text.Encoding.Unicode)
                sw.WriteLine("Start")
                ' The header text is written too, but LoadLocalSetting only uses the name, width
                ' and display index.
                For Each C As DataGridViewColumn In Columns
                    sw.WriteLine(C.Name + vbTab + C.HeaderText + vbTab + C.Width.ToString() + vbTab + C.DisplayIndex.ToString())
                Next
                sw.WriteLine("End")
            End Using
        Catch ex As Exception
            Common.ReportErrors(ex, "SaveLocalSetting", True)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the saved layout, then applies the colors and fonts from AccToolsSettings with the
    ''' grid unbound, and rebinds the same DataSource and DataMember at the end. Does nothing in the
    ''' designer.
    ''' </summary>
    Public Sub RefreshSettings()
        If DesignMode Then Return
        LoadLocalSetting()
        ' Kept so the grid can be bound again to exactly the same source and member after styling.
        Dim TmpDataSource As Object = DataSource
        Dim TmpDataMember As String = DataMember
        DataSource = Nothing
        ' Custom header colors only show when header visual styles are off.
        EnableHeadersVisualStyles = False
        If AllowUserToOrderColumns = False Then AllowUserToOrderColumns = True
        ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Raised
        ColumnHeadersDefaultCellStyle.BackColor = AccToolsSettings.ListHeaderBackColor
        ColumnHeadersDefaultCellStyle.ForeColor = AccToolsSettings.ListHeaderForeColor
        ' Compared by reference: the font is only assigned when the style does not already hold
        ' the settings instance.
        If Not ColumnHeadersDefaultCellStyle.Font Is AccToolsSettings.ListHeaderFont Then _
         ColumnHeadersDefaultCellStyle.Font = AccToolsSettings.ListHeaderFont

        DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
        DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
        If Not DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then _
        DefaultCellStyle.Font = AccToolsSettings.ListBodyFont
        ' Rows as high as the body font asks, as the default height is for the default font:
        ' Mono draws no text line that does not fit whole in its cell, and Persian text, drawn in
        ' a fallback font, needs a taller line than digits.
        RowTemplate.Height = DefaultCellStyle.Font.Height + 9

        AlternatingRowsDefaultCellStyle.BackColor = AccToolsSettings.ListAlternationgBackColor
        BackgroundColor = AccToolsSettings.ListBackgroundColor
        GridColor = AccToolsSettings.ListGridLineColor

        ' The grid's cell selection uses a fixed light sky blue; SelectionColor is only for marked
        ' rows.
        DefaultCellStyle.SelectionBackColor = Color.LightSkyBlue
        DefaultCellStyle.SelectionForeColor = Color.FromName("0")

        ' Each column's own style gets the settings colors and uses ListLocationColor as its
        ' selection back color, which overrides the grid-wide light sky blue for that column's
        ' cells.
        For Each C As DataGridViewColumn In Columns
            If Not C.DefaultCellStyle Is DefaultCellStyle Then
                C.DefaultCellStyle.SelectionBackColor = AccToolsSettings.ListLocationColor
                C.DefaultCellStyle.BackColor = AccToolsSettings.ListBackColor
                C.DefaultCellStyle.ForeColor = AccToolsSettings.ListForeColor
                ' A column font left as Nothing stays unset, so it keeps inheriting the grid's
                ' body font.
                If Not C.DefaultCellStyle.Font Is Nothing AndAlso
                Not C.DefaultCellStyle.Font Is AccToolsSettings.ListBodyFont Then _
                C.DefaultCellStyle.Font = AccToolsSettings.ListBodyFont
            End If
        Next
        DataSource = TmpDataSource
        DataMember = TmpDataMember
    End Sub

    ''' <summary>
    ''' Counts grid rows whose bound mark is True, so only rows the grid holds are counted. A DBNull
    ''' mark is written back as False along the way, which edits the data.
    ''' </summary>
    Public ReadOnly Property SelectedCount As Integer
        Get
            Dim result As Integer = 0
            ' SelectedField starts as "Selected", so this lookup only runs while it is empty;
            ' "NONE" means the table has no mark column.
            If SelectedField = String.Empty Then
                FindSelectedField()
                If SelectedField = "NONE" Then Return 0
            End If
            For Each R As DataGridViewRow In Rows
                Dim Row As DataRowView
                Try
                    Row = TryCast(R.DataBoundItem, DataRowView)
                Catch ex As Exception
                    Continue For
                End Try
                ' Rows with no DataRowView behind them are not counted.
                If Row Is Nothing Then Continue For
                If Row(SelectedField) Is DBNull.Value Then Row(SelectedField) = False
                If Row(SelectedField) Then
                    result += 1
                End If
            Next
            Return result
        End Get
    End Property
    ''' <summary>
    ''' True as soon as one grid row's mark is True; DBNull counts as unmarked. Any exception during
    ''' the walk gives False.
    ''' </summary>
    Public ReadOnly Property IsAnySelected As Boolean
        Get
            Try
                If SelectedField = String.Empty Then
                    FindSelectedField()
                    If SelectedField = "NONE" Then Return False
                End If

                For Each R As DataGridViewRow In Rows
                    Dim Row As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                    If Not IsDBNull(Row(SelectedField)) AndAlso CBool(Row(SelectedField)) Then Return True
                Next
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Get
    End Property
    ''' <summary>
    ''' True as soon as one grid row is unmarked or DBNull. Any exception gives True, so
    ''' DrawHeaderIcon then shows the "not all marked" icons.
    ''' </summary>
    Public ReadOnly Property IsAnyUnSelected As Boolean
        Get
            Try
                If SelectedField = String.Empty Then
                    FindSelectedField()
                    If SelectedField = "NONE" Then Return False
                End If

                For Each R As DataGridViewRow In Rows
                    Dim Row As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                    If IsDBNull(Row(SelectedField)) OrElse Not CBool(Row(SelectedField)) Then Return True
                Next
                Return False
            Catch ex As Exception
                Return True
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Sets each grid row's back color from its mark (SelectionColor when marked, none otherwise)
    ''' and returns how many rows are marked. An exception stops the walk and returns the count
    ''' reached so far.
    ''' </summary>
    Public Function ResetSelectedColor() As Integer
        Dim result As Integer = 0
        Try
            If SelectedField = String.Empty Then
                FindSelectedField()
                If SelectedField = "NONE" Then Return 0
            End If

            For Each R As DataGridViewRow In Rows
                Dim Row As DataRowView = TryCast(R.DataBoundItem, DataRowView)
                If Not IsDBNull(Row(SelectedField)) AndAlso CBool(Row(SelectedField)) Then
                    result += 1
                    R.DefaultCellStyle.BackColor = SelectionColor
                Else
                    ' Nothing is Color.Empty, so the row inherits the grid's plain or alternating
                    ' back color again.
                    R.DefaultCellStyle.BackColor = Nothing
                End If
            Next
            Return result
        Catch ex As Exception
            Return result
        End Try
    End Function

    ''' <summary>
    ''' Index of the current cell's row, or -1 when there is no current cell. Setting it moves to
    ''' FirstColumn of that row; an index out of range clears the current cell.
    ''' </summary>
    Public Property CurrentRowIndex As Integer
        Get
            If CurrentCell Is Nothing Then Return -1
            Return CurrentCell.RowIndex
        End Get
        Set(value As Integer)
            If value >= 0 AndAlso Rows.Count > value Then
                ' Setting CurrentCell scrolls the row into view and raises the grid's row enter
                ' events.
                CurrentCell = Rows.Item(value).Cells.Item(FirstColumn)
            Else
                CurrentCell = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Asks for an .xml file name, then writes through the file-name overload. It returns True
    ''' whenever export is enabled, even if the dialog is cancelled or the write reports False.
    ''' </summary>
    Public Function ExportXML(TableName As String, VisibleOnly As Boolean, SelectFields As Boolean, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Using DlgBox As SaveFileDialog = New SaveFileDialog
            DlgBox.InitialDirectory = Application.StartupPath
            DlgBox.OverwritePrompt = True
            DlgBox.CheckFileExists = False
            DlgBox.CheckPathExists = True
            DlgBox.RestoreDirectory = True
            DlgBox.Title =
             "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."

            ' Characters not allowed in Windows file names become spaces, so "Sales 1/2" suggests
            ' "Sales 1 2.xml".
            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").
             Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            DlgBox.FileName = TableName & ".xml"
            DlgBox.DefaultExt = "xml"
            DlgBox.Filter =
                "XML files (*.XML)|*.xml"

            DlgBox.AddExtension = True

            If DlgBox.ShowDialog() = DialogResult.OK Then
                ' The cleaned TableName also names the export table, and so the element written
                ' for each row.
                If DlgBox.FileName <> String.Empty Then ExportXML(DlgBox.FileName, TableName, VisibleOnly, SelectFields, SelectedRows)
            End If
        End Using
        Return True
    End Function

    ''' <summary>Asks for a file and writes the shown columns to it as an Excel sheet.</summary>
    Public Function ExcelExport() As Boolean
        ' Uses the grid's Name as the suggested file name. Only shown columns are exported, and
        ' only marked rows when any row is marked.
        Return ExportExcel(Name, True)
    End Function

    ''' <summary>
    ''' Shows only the rows that hold Text: in the column the grid is sorted on when OnSorted is
    ''' set (in any shown column while it is not sorted), otherwise in any shown column. An empty
    ''' Text shows every row again.
    ''' </summary>
    Public Sub RowsFilter(ByVal Text As String, ByVal OnSorted As Boolean)
        Dim dv As DataView = GetDV()
        If dv Is Nothing Then Return
        ' Quotes are doubled and the LIKE wildcards taken as plain characters.
        Text = Text.Trim.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
        Dim Parts As New List(Of String)
        For Each col As DataGridViewColumn In Columns
            ' Columns whose DataPropertyName is not in the view's table, such as unbound columns,
            ' take no part in the filter.
            If col.Visible AndAlso dv.Table.Columns.Contains(col.DataPropertyName) AndAlso (Not OnSorted OrElse SortedColumn Is Nothing OrElse col Is SortedColumn) Then
                ' For column Name and the text 50%, the part reads CONVERT([Name],
                ' 'System.String') LIKE '%50[%]%', so the percent sign is matched literally.
                Parts.Add("CONVERT([" & col.DataPropertyName & "], 'System.String') LIKE '%" & Text & "%'")
            End If
        Next
        ' The filter is set on the bound view itself, so the grid shows only the matching rows; an
        ' empty filter shows every row.
        dv.RowFilter = If(Text.Length = 0 OrElse Parts.Count = 0, "", String.Join(" OR ", Parts))
    End Sub

    ''' <summary>
    ''' Asks for an .xls name, then writes through the file-name overload, which opens the file
    ''' afterwards.
    ''' </summary>
    Public Function ExportExcel(TableName As String, VisibleOnly As Boolean, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Using DlgBox As SaveFileDialog = New SaveFileDialog

            DlgBox.InitialDirectory = Application.StartupPath
            DlgBox.OverwritePrompt = True
            DlgBox.CheckFileExists = False
            DlgBox.CheckPathExists = True
            DlgBox.RestoreDirectory = True
            DlgBox.Title =
             "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."

            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").
             Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            DlgBox.FileName = TableName & ".xls"
            DlgBox.DefaultExt = "xls"
            DlgBox.Filter =
                "XLS files (*.XLS)|*.xls"

            DlgBox.AddExtension = True

            If DlgBox.ShowDialog() = DialogResult.OK Then
                ' ShiftKeyDown is read as the dialog closes: holding Shift lets the user pick the
                ' fields in a dialog.
                If DlgBox.FileName <> String.Empty Then ExportExcel(DlgBox.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown, True, SelectedRows)
            End If
            DlgBox.Dispose()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Same flow as ExportExcel, for a .csv file, again with Shift held at the dialog's close
    ''' selecting fields.
    ''' </summary>
    Public Function ExportCSV(TableName As String, VisibleOnly As Boolean, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Using DlgBox As SaveFileDialog = New SaveFileDialog

            DlgBox.InitialDirectory = Application.StartupPath
            DlgBox.OverwritePrompt = True
            DlgBox.CheckFileExists = False
            DlgBox.CheckPathExists = True
            DlgBox.RestoreDirectory = True
            DlgBox.Title =
             "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."

            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").
             Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            DlgBox.FileName = TableName & ".CSV"
            DlgBox.DefaultExt = "CSV"
            DlgBox.Filter =
                "CSV (Comma Delimited) files (*.CSV)|*.csv"

            DlgBox.AddExtension = True

            If DlgBox.ShowDialog() = DialogResult.OK Then
                If DlgBox.FileName <> String.Empty Then ExportCSV(DlgBox.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown, SelectedRows)
            End If
            DlgBox.Dispose()
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Offers XML and Excel in one dialog, with Excel preselected. The filter chosen, not the typed
    ''' extension, decides the format.
    ''' </summary>
    Public Function Export(TableName As String, Optional VisibleOnly As Boolean = True, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Using DlgBox As SaveFileDialog = New SaveFileDialog

            DlgBox.InitialDirectory = Application.StartupPath
            DlgBox.OverwritePrompt = True
            DlgBox.CheckFileExists = False
            DlgBox.CheckPathExists = True
            DlgBox.RestoreDirectory = True
            DlgBox.Title =
             "تعيين فايل براي ذخيره اطلاعات نمايش داده شده."

            TableName = TableName.Replace("/", " ").Replace("\", " ").Replace(":", " ").Replace("*", " ").
             Replace("?", " ").Replace("""", " ").Replace("<", " ").Replace(">", " ").Replace("|", " ")
            DlgBox.FileName = TableName & ".xls"
            DlgBox.DefaultExt = "xls"
            DlgBox.Filter =
                "XML files (*.XML)|*.xml" +
                "|Excel files (*.XLS)|*.xls"
            ' FilterIndex is 1-based, so 2 is the Excel entry.
            DlgBox.FilterIndex = 2

            DlgBox.AddExtension = True

            If DlgBox.ShowDialog() = DialogResult.OK Then
                If DlgBox.FileName <> String.Empty Then
                    If DlgBox.FilterIndex = 1 Then
                        ExportXML(DlgBox.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown, SelectedRows)
                    Else
                        ExportExcel(DlgBox.FileName, TableName, VisibleOnly, My.Computer.Keyboard.ShiftKeyDown, True, SelectedRows)
                    End If
                End If
            End If
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Name of a data column that holds each row's own ARGB mark color; empty means every marked
    ''' row uses SelectionColor. Read by SaveSelected and SetSelectRowsColor.
    ''' </summary>
    Public Property SelectionColorField As String = String.Empty

    ''' <summary>
    ''' Picks the mark column from the first bound row's table: "Selected", else "Entekhab", else
    ''' "NONE". It only picks while SelectedField is empty, and returns whether a mark column is
    ''' known; it also returns False when there are no rows or the first row is unbound.
    ''' </summary>
    Public Function FindSelectedField() As Boolean
        If Rows.Count <= 0 Then Return False
        If Rows(0).DataBoundItem Is Nothing Then Return False
        If SelectedField = String.Empty AndAlso Rows.Count > 0 Then
            If (CType(Rows(0).DataBoundItem, DataRowView)).Row.Table.Columns.Contains("Selected") Then
                SelectedField = "Selected"
            ElseIf (CType(Rows(0).DataBoundItem, DataRowView)).Row.Table.Columns.Contains("Entekhab") Then
                SelectedField = "Entekhab"
            Else
                SelectedField = "NONE"
            End If
        End If
        Return SelectedField <> "NONE"
    End Function

    ''' <summary>
    ''' Builds a detached DataTable named Name from the bound view. Its columns are either picked in
    ''' SelectFieldsForExport or taken from the grid's shown columns in display order, and its rows
    ''' come from the view. The caller owns the result and disposes it. Returns Nothing when export
    ''' is off, no view is bound, or the field dialog is cancelled.
    ''' </summary>
    Private Function CreateTableForExport(Name As String, VisibleOnly As Boolean,
                                  SelectFields As Boolean, SelectedRows As Boolean) As DataTable
        If Not EnabledExportValue Then Return Nothing
        ' Maps each export column, by position, to the source data column it copies. VB array
        ' bounds are inclusive, so it holds 1001 entries.
        Dim SortColummLookForList(1000) As String
        Dim TempDataAdapter As DataTable = New DataTable(Name)
        Dim ColsCount As Integer = 0
        Dim dv = GetDV()
        If dv Is Nothing Then
            DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Return Nothing
        End If
        If SelectFields Then
            Dim OrgColNamesData As String = String.Empty
            Dim Searched As Boolean = False

            For Each column As DataColumn In dv.Table.Columns
                Searched = False
                For Each vis_col As DataGridViewColumn In Me.Columns
                    If vis_col.DataPropertyName = column.ColumnName AndAlso
                    vis_col.HeaderText.Trim.Length > 1 Then
                        ' Each entry is ";header:1:ordinal" for a shown column and
                        ' ";header:2:ordinal" for a hidden one, for example ";Amount:1:3". Data
                        ' columns with no grid column, or whose header is shorter than two
                        ' characters, are listed by data name as hidden.
                        OrgColNamesData &= ";" & vis_col.HeaderText & IIf(vis_col.Visible, ":1:", ":2:") & column.Ordinal.ToString
                        Searched = True
                        Exit For
                    End If
                Next
                If Not Searched Then OrgColNamesData &= ";" & column.ColumnName & ":2:" & column.Ordinal.ToString
            Next

            Using dlgBox As New Tools.UC.SelectFieldsForExport(OrgColNamesData)
                If dlgBox.ShowDialog = DialogResult.OK Then

                    For Each column As DataColumn In dv.Table.Columns
                        ' After 1001 columns, a message is shown and the remaining columns are
                        ' left out.
                        If ColsCount >= SortColummLookForList.Length Then
                            DalsaTor.Show("تعداد ستونهای قابل قبول حداکثر «" & SortColummLookForList.Length.ToString & "» است.")
                            Exit For
                        End If
                        If dlgBox.IsSelected(column.Ordinal) Then
                            Try
                                ' A duplicate header makes Columns.Add throw, and the column is
                                ' then added with ColsCount appended: a second "Amount" at
                                ' position 4 becomes "Amount4".
                                TempDataAdapter.Columns.Add(dlgBox.ColName(column.Ordinal), column.DataType)
                            Catch ex As Exception
                                TempDataAdapter.Columns.Add(dlgBox.ColName(column.Ordinal) & ColsCount.ToString, column.DataType)
                            End Try
                            SortColummLookForList(ColsCount) = column.ColumnName
                            ColsCount += 1
                        End If
                    Next
                Else
                    Return Nothing
                End If
            End Using
        Else
            ' Only visible columns are walked, ordered by DisplayIndex, so the export follows the
            ' order the user sees.
            For Each col As DataGridViewColumn In Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex)
                ' The trim is applied to the grid column itself, so it also changes the header
                ' shown in the grid.
                col.HeaderText = col.HeaderText.Trim
                If Not VisibleOnly OrElse col.Visible Then
                    ' Columns with no header, and the mark column, are added with an empty name,
                    ' which DataTable replaces with Column1, Column2 and so on. They hold their
                    ' position while the rows are filled and are removed at the end.
                    If col.HeaderText.Trim.Length = 0 OrElse col.Name = SelectedField Then
                        ' An unbound column, or one with no value type, is exported as String.
                        If col.DataPropertyName = String.Empty Or col.ValueType Is Nothing Then
                            TempDataAdapter.Columns.Add(String.Empty, Type.GetType("System.String"))
                        Else
                            TempDataAdapter.Columns.Add(String.Empty, col.ValueType)
                        End If
                        SortColummLookForList(ColsCount) = col.DataPropertyName
                        ColsCount += 1
                    Else
                        If col.ValueType Is Nothing Then
                            TempDataAdapter.Columns.Add(col.HeaderText, Type.GetType("System.String"))
                        Else
                            TempDataAdapter.Columns.Add(col.HeaderText, col.ValueType)
                        End If

                        SortColummLookForList(ColsCount) = col.DataPropertyName
                        ColsCount += 1
                    End If
                End If
            Next
        End If
        ' One value array, sized to the export columns, is refilled for each row.
        ' DataRowCollection.Add copies the values into a new row.
        Dim Objects(ColsCount - 1) As Object
        ' SelectedCheck True means every row is exported. With SelectedRows True, three of ten
        ' rows marked and no Shift, it is False and only the three marked rows are copied; with
        ' none marked it is True and all ten go.
        Dim SelectedCheck As Boolean = Not SelectedRows
        If SelectedRows Then
            ' Only Shift alone counts here; Shift with Ctrl does not export every row.
            SelectedCheck = ModifierKeys = Keys.Shift OrElse Not IsAnySelected
        End If
        For Each drv As DataRowView In dv
            ' The view's uncommitted new row is never exported.
            If drv.IsNew Then Continue For
            If Not SelectedCheck Then

                ' A view without the mark column exports every row, even when only marked rows
                ' were asked for.
                If dv.Table.Columns.Contains(SelectedField) Then
                    If IsDBNull(drv(SelectedField)) Then Continue For
                    If Not CBool(drv(SelectedField)) Then Continue For
                End If
            End If
            For i As Integer = 0 To ColsCount - 1
                If dv.Table.Columns.Contains(SortColummLookForList(i)) Then
                    Objects(i) = drv(SortColummLookForList(i))
                End If
            Next
            TempDataAdapter.Rows.Add(Objects)
        Next
        Objects = Nothing
        ' Walked from the end, so removing a column does not shift the ones still to be checked.
        For i As Integer = TempDataAdapter.Columns.Count - 1 To 0 Step -1
            If TempDataAdapter.Columns(i).ColumnName.StartsWith("Column") Then _
             TempDataAdapter.Columns.Remove(TempDataAdapter.Columns.Item(i))
        Next

        Return TempDataAdapter
    End Function
    ''' <summary>
    ''' Writes the export table as indented UTF-8 XML without a schema, then reports the row count.
    ''' Returns False when the table cannot be built. A write error is not caught here, so it
    ''' reaches the caller after the wait message is hidden.
    ''' </summary>
    Public Function ExportXML(FileName As String, TableName As String, VisibleOnly As Boolean,
     SelectFields As Boolean, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim TempDataAdapter As DataTable =
         CreateTableForExport(TableName, VisibleOnly, SelectFields, SelectedRows)
        If TempDataAdapter Is Nothing Then Return False
        Using writer As XmlTextWriter =
            New XmlTextWriter(FileName, System.Text.Encoding.UTF8)
            writer.Formatting = Xml.Formatting.Indented
            Try
                WaitMessage.Show("در حال ایجاد فایل " & vbCr & FileName, "")
                ' IgnoreSchema writes only the data: one element per row, named after the table,
                ' with one child element per column.
                TempDataAdapter.WriteXml(writer, XmlWriteMode.IgnoreSchema, False)
            Finally
                WaitMessage.Hide()
            End Try
            writer.Close()
        End Using
        DalsaTor.Show("تعداد «" & TempDataAdapter.Rows.Count & "» سطر با موفقيت ذخيره شد.")
        ' The table is emptied and disposed here, since this method built it and nothing else
        ' holds it.
        TempDataAdapter.Clear()
        TempDataAdapter.Columns.Clear()
        TempDataAdapter.Dispose()
        TempDataAdapter = Nothing
        Return True
    End Function

    Private Function DotNetType2ExcelType(DotNetType As Type, Len As Integer) As String
        If Len = -1 Then Len = 4000
        Dim TypeName As String = DotNetType.Name
        Select Case TypeName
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
    ''' Saves the export table as an .xls file through Spire.DataExport's CellExport. ExportStart is
    ''' raised before the table is built and ExportEnd after. Returns False only when export is off
    ''' or the table cannot be built; a save error is shown and reported, and the method still
    ''' returns True.
    ''' </summary>
    Public Function ExportExcel(FileName As String, TableName As String, VisibleOnly As Boolean,
            SelectFields As Boolean, Optional OpenAfterExport As Boolean = True, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim XlsExport_1 As Spire.DataExport.XLS.CellExport =
            New Spire.DataExport.XLS.CellExport()

        ' With OpenAfterExport set, the exporter is asked to open the file once it is saved.
        XlsExport_1.ActionAfterExport = IIf(OpenAfterExport, ActionType.OpenView, ActionType.None)
        XlsExport_1.AutoFitColWidth = True
        ' Set number format for CultureInfo
        XlsExport_1.Culture = CultureInfo.GetCultureInfo(CultureInfo.GetCultureInfo("en").LCID)

        ' Set number format for Excel cells
        XlsExport_1.DataFormats.CultureName = CultureInfo.GetCultureInfo("en").Name
        ' The group separators come from the current thread's culture. Under a culture that groups
        ' with ",", Integer becomes "#,###,##0", so 1234567 shows as 1,234,567.
        With System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat
            XlsExport_1.DataFormats.Currency = "#" & .CurrencyGroupSeparator & "###" & .CurrencyGroupSeparator & "##0.00"
            XlsExport_1.DataFormats.Float = "#" & .NumberGroupSeparator & "###" & .NumberGroupSeparator & "##0.00"
            XlsExport_1.DataFormats.Integer = "#" & .NumberGroupSeparator & "###" & .NumberGroupSeparator & "##0"
        End With
        ' Dates and times use a fixed numeric 24-hour pattern, whatever the culture.
        XlsExport_1.DataFormats.DateTime = "yyyy-M-d H:mm"
        XlsExport_1.DataFormats.Time = "H:mm"


        XlsExport_1.SheetOptions.AggregateFormat.Font.Name = "B Koodak Bold"
        XlsExport_1.SheetOptions.CustomDataFormat.Font.Name = "B Koodak Bold"
        XlsExport_1.SheetOptions.DefaultFont.Name = "Arial"
        XlsExport_1.SheetOptions.FooterFormat.Font.Name = "B Titr"
        XlsExport_1.SheetOptions.HeaderFormat.Font.Name = "B Titr"
        XlsExport_1.SheetOptions.HyperlinkFormat.Font.Color =
                    Global.Spire.DataExport.XLS.CellColor.Blue
        XlsExport_1.SheetOptions.HyperlinkFormat.Font.Name = "B Trafic"
        XlsExport_1.SheetOptions.HyperlinkFormat.Font.Underline =
            Global.Spire.DataExport.XLS.XlsFontUnderline.Single
        XlsExport_1.SheetOptions.NoteFormat.Alignment.Horizontal =
            Global.Spire.DataExport.XLS.HorizontalAlignment.Left
        XlsExport_1.SheetOptions.NoteFormat.Alignment.Vertical =
            Global.Spire.DataExport.XLS.VerticalAlignment.Top
        XlsExport_1.SheetOptions.NoteFormat.Font.Bold = True
        XlsExport_1.SheetOptions.NoteFormat.Font.Name = "Tahoma"
        XlsExport_1.SheetOptions.NoteFormat.Font.Size = 8.0!
        XlsExport_1.SheetOptions.TitlesFormat.Font.Bold = True
        XlsExport_1.SheetOptions.TitlesFormat.Font.Name = "B Titr"

        ' The form may name the sheet and add rows of its own before the table is built.
        Dim ExportArgs As New ExcelExportEvent
        RaiseEvent ExportStart(Me, ExportArgs)
        ' An empty ExcelTitle keeps the name that came from the file dialog.
        If ExportArgs.ExcelTitle <> "" Then TableName = ExportArgs.ExcelTitle
        Dim TempDataAdapter As DataTable =
            CreateTableForExport(TableName, VisibleOnly, SelectFields, SelectedRows)
        If TempDataAdapter Is Nothing Then
            ' ExportEnd is raised on this path too, so each ExportStart handled here is matched by
            ' an end.
            RaiseEvent ExportEnd(Me, ExportArgs)
            Return False
        End If

        XlsExport_1.FileName = FileName
        XlsExport_1.DataSource = ExportSource.DataTable
        XlsExport_1.DataTable = TempDataAdapter
        ' The inner catch shows and reports save errors. The outer Finally disposes the exporter
        ' and the table, hides the wait message and raises ExportEnd in every case.
        Try
            Try
                WaitMessage.Show("در حال ایجاد فایل " & vbCr & FileName, "")
                XlsExport_1.SaveToFile()
            Catch ex As Exception
                azExceptionShow.Show(ex, String.Empty, String.Empty)
                Common.ReportErrors(ex, "LoadLocalSetting", True)
            End Try
        Finally
            XlsExport_1.Dispose()
            XlsExport_1 = Nothing
            TempDataAdapter.Clear()
            TempDataAdapter.Columns.Clear()
            TempDataAdapter.Dispose()
            TempDataAdapter = Nothing
            WaitMessage.Hide()
            RaiseEvent ExportEnd(Me, ExportArgs)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Data of ExportStart and ExportEnd, raised around an Excel export: ExcelTitle, when set at
    ''' the start, names the exported sheet.
    ''' </summary>
    Public Class ExcelExportEvent
        Inherits EventArgs
        Public Property ExcelTitle As String = ""
    End Class
    ''' <summary>
    ''' Only the file-name ExportExcel raises these two events; the XML and CSV exports raise
    ''' neither.
    ''' </summary>
    Public Event ExportStart(ByVal sender As Object, ByVal e As ExcelExportEvent)
    Public Event ExportEnd(ByVal sender As Object, ByVal e As ExcelExportEvent)

    ''' <summary>
    ''' Writes the export table as UTF-8 comma-separated text: a line of quoted column names, then
    ''' one line per row. String columns are quoted with their quotes doubled, and other types are
    ''' written with ToString in the current culture.
    ''' </summary>
    Public Function ExportCSV(FileName As String, TableName As String, VisibleOnly As Boolean, SelectFields As Boolean, Optional SelectedRows As Boolean = True) As Boolean
        If Not EnabledExportValue Then Return False
        Dim TempDataAdapter As DataTable =
            CreateTableForExport(TableName, VisibleOnly, SelectFields, SelectedRows)
        If TempDataAdapter Is Nothing Then Return False
        Dim TextWriter As System.IO.TextWriter = Nothing
        Try
            Try
                WaitMessage.Show("در حال ایجاد فایل " & vbCr & FileName, "")
                ' Encoding.UTF8 makes the StreamWriter start the file with a byte-order mark.
                TextWriter = New StreamWriter(FileName, False, Encoding.UTF8)
                For Each Col As DataColumn In TempDataAdapter.Columns
                    TextWriter.Write(""""c)
                    TextWriter.Write(Col.ColumnName.ToString())
                    TextWriter.Write(""""c)
                    ' No comma follows the last column, so a three-column line reads a,b,c.
                    If Col.Ordinal < TempDataAdapter.Columns.Count - 1 Then
                        TextWriter.Write(","c)
                    End If
                Next
                TextWriter.WriteLine()

                For Each Row As DataRow In TempDataAdapter.Rows
                    For Each Col As DataColumn In TempDataAdapter.Columns
                        If Col.DataType Is GetType(String) Then TextWriter.Write(""""c)
                        ' The text He said "hi" is written as "He said ""hi""".
                        If Col.DataType Is GetType(String) Then TextWriter.Write(Row(Col).ToString().Replace("""", """""")) Else TextWriter.Write(Row(Col).ToString())
                        If Col.DataType Is GetType(String) Then TextWriter.Write(""""c)
                        If Col.Ordinal < TempDataAdapter.Columns.Count - 1 Then
                            TextWriter.Write(","c)
                        End If
                    Next
                    TextWriter.WriteLine()
                Next
            Catch ex As Exception
                azExceptionShow.Show(ex, String.Empty, String.Empty)
                Common.ReportErrors(ex, "LoadLocalSetting", True)
            End Try
        Finally
            TempDataAdapter.Clear()
            TempDataAdapter.Columns.Clear()
            TempDataAdapter.Dispose()
            TempDataAdapter = Nothing
            ' Closing flushes the text. It is closed even after an error, which keeps whatever had
            ' been written.
            If TextWriter IsNot Nothing Then TextWriter.Close()
            WaitMessage.Hide()
        End Try
        Return True
    End Function

    <Category("Appearance"), Description("آيا امكان انتخاب داده شود؟")>
    Private Property قابل_انتخاب() As Boolean
        Get
            Return Varقابل_انتخاب
        End Get
        Set(ByVal value As Boolean)
            Varقابل_انتخاب = value
        End Set
    End Property
    Dim VarHasIDField As Boolean = False
    ''' <summary>
    ''' When set, GridRow matches rows by their "ID" column alone; otherwise it compares every
    ''' column.
    ''' </summary>
    <Category("Appearance"), Description("آيا فيلد ID يكتا دارد؟")>
    Public Property HasIDField() As Boolean
        Get
            Return VarHasIDField
        End Get
        Set(ByVal value As Boolean)
            VarHasIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Finds the grid row bound to a data row equal to Row: by "ID" when HasIDField is set,
    ''' otherwise column by column. Returns Nothing when no row matches or on an error, which
    ''' azExceptionShow shows.
    ''' </summary>
    Public Function GridRow(Row As DataRow) As DataGridViewRow
        Try
            If VarHasIDField Then
                For Each R As DataGridViewRow In Rows
                    ' Both IDs go through CLng, so 7 and 7.0 match; a null ID on either side never
                    ' matches.
                    If (Not Row.IsNull("ID") AndAlso Not CType(R.DataBoundItem, DataRowView).Row.IsNull("ID")) AndAlso
             CLng(CType(R.DataBoundItem, DataRowView).Row("ID")) = CLng(Row("ID")) Then Return R
                Next
            Else
                For Each R As DataGridViewRow In Rows
                    Dim i As Integer = 0
                    For i = 0 To Row.Table.Columns.Count - 1
                        ' A column only counts as different when both values are non-null and
                        ' unequal, so a DBNull on either side matches. The first difference ends
                        ' the inner loop early.
                        If (Not Row.IsNull(i) AndAlso Not CType(R.DataBoundItem, DataRowView).Row.IsNull(i)) AndAlso
                            CType(R.DataBoundItem, DataRowView).Row(i) <> Row(i) Then Exit For
                    Next
                    ' i reaches the column count only when the loop ran through without Exit For,
                    ' meaning every column matched; with 3 columns a full run leaves i at 3.
                    If i = Row.Table.Columns.Count Then Return R
                Next
            End If
        Catch ex As Exception
            azExceptionShow.Show(ex, String.Empty, String.Empty)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Uses the grid's own row selection (SelectedRows), not the data mark that IsSelected reads.
    ''' </summary>
    Public Function IsSelectedRow(RowIndex As Integer) As Boolean
        Return SelectedRows.Contains(Rows(RowIndex))
    End Function
    ''' <summary>
    ''' Reads the data mark of the row at RowIndex, or returns False when the table has no mark
    ''' column. CBool throws on a DBNull mark.
    ''' </summary>
    Public Function IsSelected(RowIndex As Integer) As Boolean
        Dim Row As DataRow =
        (CType(Rows(RowIndex).DataBoundItem, DataRowView)).Row

        If Row.Table.Columns.Contains(SelectedField) Then
            Return CBool(Row(SelectedField))
        End If
        Return False
    End Function

    ''' <summary>
    ''' Cached result of FirstColumn, -1 until found. Nothing in this class resets it, so later
    ''' column changes keep the first answer.
    ''' </summary>
    Private _FirstColumn As Integer = -1
    ''' <summary>
    ''' Returns the first column in collection order (not display order) that is visible, wider than
    ''' zero and has a non-blank header. While none qualifies, it stays -1 and the search is
    ''' repeated on the next call.
    ''' </summary>
    Function FirstColumn() As Integer
        If _FirstColumn < 0 Then
            For Each C As DataGridViewColumn In Columns
                If C.Width > 0 AndAlso C.Visible AndAlso C.HeaderText.Trim.Length > 0 Then
                    _FirstColumn = C.Index
                    Exit For
                End If
            Next
        End If
        FirstColumn = _FirstColumn
    End Function
    ''' <summary>
    ''' Makes that row current at FirstColumn; an index out of range throws.
    ''' </summary>
    Public Sub [Select](RowIndex As Integer)
        CurrentCell = Rows.Item(RowIndex).Cells(FirstColumn)
    End Sub
    ''' <summary>Gives the grid the focus, as Control.Select does.</summary>
    Public Sub [Select]()
        MyBase.Select()
    End Sub
    ''' <summary>
    ''' Toggles the mark of the bound row at RowIndex (with ForceTrue, only sets it) through the
    ''' DataRow overload.
    ''' </summary>
    Public Sub SelectRow(RowIndex As Integer, ForceTrue As Boolean)
        If DesignMode Then Return
        If Rows.Count <= 0 Then Return
        SelectRow(CType(Rows(RowIndex).DataBoundItem, DataRowView), ForceTrue)
    End Sub
    ''' <summary>
    ''' Makes each bound grid row's back color follow its mark. An unmarked or DBNull row gets no
    ''' color. A marked row gets its own color from SelectionColorField when that column is set,
    ''' non-null and not 1, and SelectionColor otherwise. A color is only assigned when it differs
    ''' from the current one.
    ''' </summary>
    Public Sub SetSelectRowsColor()
        For Each row As DataGridViewRow In Rows
            If row.DataBoundItem Is Nothing Then Continue For
            If CType(row.DataBoundItem, DataRowView).Row.IsNull(SelectedField) OrElse
              Not CBool(CType(row.DataBoundItem, DataRowView).Row(SelectedField)) Then
                If row.DefaultCellStyle.BackColor <> Nothing Then row.DefaultCellStyle.BackColor = Nothing
            Else
                If (SelectionColorField <> String.Empty AndAlso
                  Not CType(row.DataBoundItem, DataRowView).Row.IsNull(SelectionColorField)) AndAlso
                  CType(row.DataBoundItem, DataRowView).Row(SelectionColorField) <> 1 Then
                    If row.DefaultCellStyle.BackColor.ToArgb() <>
                        CType(row.DataBoundItem, DataRowView).Row(SelectionColorField) Then
                        row.DefaultCellStyle.BackColor = Color.FromArgb(CType(row.DataBoundItem, DataRowView).Row(SelectionColorField))
                    End If
                Else
                    If row.DefaultCellStyle.BackColor <> SelectionColor Then row.DefaultCellStyle.BackColor = SelectionColor

                End If
            End If

        Next
    End Sub
    ''' <summary>
    ''' Unwraps the DataRowView and marks through the DataRow overload.
    ''' </summary>
    Public Sub SelectRow(Row As DataRowView, ForceTrue As Boolean)
        SelectRow(Row.Row, ForceTrue)
    End Sub
    ''' <summary>
    ''' Toggles Row's mark; with ForceTrue, an already-marked row is left as it is. It then colors
    ''' the matching grid row, redraws the header and raises RowSelected with the old mark. Does
    ''' nothing in the designer, on an empty grid, or when the table has no mark column.
    ''' </summary>
    Public Sub SelectRow(Row As DataRow, ForceTrue As Boolean)
        If DesignMode Then Return
        If Rows.Count <= 0 Then Return
        Dim OldValue As Boolean = False
        If Row.Table.Columns.Contains(SelectedField) Then
            If Not IsDBNull(Row(SelectedField)) Then OldValue = Row(SelectedField)
            ' ForceTrue on a marked row changes nothing and reports Action False. On an unmarked
            ' row it falls through to the toggle and marks the row.
            If ForceTrue AndAlso OldValue Then
                OldValue = False
            Else
                Row(SelectedField) = Not OldValue
                Row.EndEdit()
            End If
            If Not CBool(Row(SelectedField)) Then
                ' Row must be shown in the grid: when GridRow returns Nothing, this line throws.
                GridRow(Row).DefaultCellStyle.BackColor = Nothing
            Else
                GridRow(Row).DefaultCellStyle.BackColor = SelectionColor
            End If
            DrawHeaderIcon()
            If GenRowSelectedEvent Then RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(Row, OldValue))
        End If
    End Sub
    ''' <summary>
    ''' Makes current the grid row of the first view row that matches a DataTable.Select filter such
    ''' as "ID = 12", and returns how many view rows match. Returns 0 when no row matches or its
    ''' grid row cannot be found.
    ''' </summary>
    Public Function ActivateRow(Filter As String) As Integer
        Dim dv As DataView = GetDV()
        If dv Is Nothing Then
            DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
            Return 0
        End If
        ' ToTable copies only the rows the view shows, in view order. The copies are new rows, so
        ' GridRow matches them back by value.
        Dim dt As DataTable = dv.ToTable
        Dim Rs As DataRow() = dt.Select(Filter)
        If Rs.Length > 0 Then
            Dim GR = GridRow(Rs(0))
            If GR IsNot Nothing Then
                CurrentCell = GR.Cells(FirstColumn)
                Return Rs.Length
            End If
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Toggles the current row's mark and keeps a BackColor data column in step, then sets the
    ''' row's back color, redraws the header and raises RowSelected.
    ''' </summary>
    Sub SelectRow()
        If Rows.Count <= 0 Then Return
        Dim r As DataGridViewRow =
        CurrentRow
        If r Is Nothing Then Return
        Dim R2 As DataRowView = CType(r.DataBoundItem, DataRowView)
        If R2 Is Nothing Then Return
        If R2.Row.Table.Columns.Contains(SelectedField) Then
            Dim OldValue As Boolean = False
            ' A DBNull mark is first written as False, so it toggles to True.
            If IsDBNull(R2(SelectedField)) Then R2(SelectedField) = False
            OldValue = R2(SelectedField)
            R2(SelectedField) = Not OldValue
            If R2.Row.Table.Columns.Contains("BackColor") Then
                If Not CBool(R2(SelectedField)) Then
                    R2("BackColor") = DBNull.Value

                Else
                    R2("BackColor") = SelectionColor.ToArgb()

                End If
            End If
            ' EndEdit commits both the mark and the BackColor edit before the row is recolored.
            R2.EndEdit()
            If Not CBool(R2(SelectedField)) Then
                r.DefaultCellStyle.BackColor = Nothing
            Else
                r.DefaultCellStyle.BackColor = SelectionColor
            End If
            DrawHeaderIcon()
            If GenRowSelectedEvent Then RaiseEvent RowSelected(Me, New AccGridRowSelectedEvent(R2.Row, OldValue))
        End If
    End Sub
    ''' <summary>
    ''' The base runs first, so the clicked row is already current when SelectRow toggles it.
    ''' Ctrl+click on a cell, or any click on a check-box column cell, marks or unmarks the row.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        If DesignMode Then Return
        Try
            MyBase.OnMouseDown(e)
            If Varقابل_انتخاب Then
                Dim HI As HitTestInfo = HitTest(e.X, e.Y)
                If HI.Type = DataGridViewHitTestType.Cell Then
                    ' ModifierKeys must be Control alone, so Ctrl+Shift+click does not mark.
                    If ModifierKeys = Keys.Control Or Columns(HI.ColumnIndex).GetType Is GetType(DataGridViewCheckBoxColumn) Then
                        SelectRow()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors are shown through azExceptionShow with a title and text of their own.
            azExceptionShow.Show(ex, "توجه", "لطفا چند لحظه صبر كنيد تا ليست حساب‌ها بروز شود")
        End Try
    End Sub
    ''' <summary>
    ''' When the grid can take focus, it sets the selection fore color to the entered row's fore
    ''' color, so a selected row keeps its text color.
    ''' </summary>
    Protected Overrides Sub OnRowEnter(e As DataGridViewCellEventArgs)
        If CanFocus Then
            ' A row without a fore color (ARGB 0) gives black, as Windows draws it; Mono would
            ' draw it transparent.
            Dim Fore As Color = Color.FromArgb(255, Rows(e.RowIndex).DefaultCellStyle.ForeColor)
            ' Assigned only when the color actually changes.
            If DefaultCellStyle.SelectionForeColor.ToArgb() <> Fore.ToArgb() Then
                DefaultCellStyle.SelectionForeColor = Fore
            End If
        End If
        MyBase.OnRowEnter(e)
    End Sub
    ''' <summary>
    ''' True while the pointer was last over the mark column header, so the plain icon is redrawn
    ''' once when the pointer leaves.
    ''' </summary>
    Dim IsOverSellbox As Boolean = False
    ''' <summary>
    ''' Only acts when the first shown column is the mark column. The test uses the whole header
    ''' cell with strict bounds, so the edge pixels count as outside.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(e As System.Windows.Forms.MouseEventArgs)
        If FirstDisplayedCell IsNot Nothing Then
            If Rows.Count > 0 AndAlso Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = SelectedField Then
                Dim rec As Rectangle =
             GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)

                If rec.Left < e.Location.X AndAlso rec.Right > e.Location.X AndAlso
              rec.Top < e.Location.Y AndAlso rec.Bottom > e.Location.Y Then
                    DrawHeaderIcon(, True)
                    IsOverSellbox = True
                ElseIf IsOverSellbox Then
                    DrawHeaderIcon(, False)
                    IsOverSellbox = False
                End If

            End If
        End If
        MyBase.OnMouseMove(e)
    End Sub
    ''' <summary>
    ''' Draws the mark column header. While the pointer is on it, a state icon is drawn.
    ''' Otherwise it draws the count of marked rows, or repaints the plain header when nothing
    ''' is marked. A Graphics it creates itself is disposed at the end.
    ''' </summary>
    Public Sub DrawHeaderIcon(Optional gr As Graphics = Nothing, Optional Over As Boolean = False)
        If Rows.Count <= 0 Then Return
        Try
            ' An exception while reading the first row's DataBoundItem skips the drawing.
            If Rows(0).DataBoundItem Is Nothing Then Return
        Catch ex As Exception

            Return
        End Try
        Dim Create As Boolean = False
        If gr Is Nothing Then
            ' A Graphics from CreateGraphics draws directly on the screen outside the paint cycle,
            ' so the next full paint can cover what it drew.
            gr = CreateGraphics()
            Create = True
        End If
        If FirstDisplayedCell IsNot Nothing Then
            ' Only the first shown column is considered, and only when it is bound to the mark
            ' column.
            If Rows.Count > 0 AndAlso Columns(FirstDisplayedCell.ColumnIndex).DataPropertyName = SelectedField Then
                Dim rec As Rectangle =
             GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                ' The icon area is 16 by 16, centered in the header: a header 40 wide at X 0 puts
                ' the icon at X 12. A header smaller than 16 keeps its own size.
                Dim size As Integer = 16
                If rec.Width > size Then
                    rec.X += (rec.Width - size) / 2
                    rec.Width = size
                End If
                If rec.Height > size Then
                    rec.Y += (rec.Height - size) / 2
                    rec.Height = size
                End If
                If rec.Contains(PointToClient(MousePosition)) Then
                    ' The three icon states are some marked, all marked and none marked; Over
                    ' picks the highlighted variant of each.
                    If IsAnySelected AndAlso IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azSomeOkOver2, rec)
                        Else
                            gr.DrawIcon(My.Resources.azSomeOk2, rec)
                        End If
                    ElseIf Not IsAnyUnSelected Then
                        If Over Then
                            gr.DrawIcon(My.Resources.azOkOver, rec)

                        Else
                            gr.DrawIcon(My.Resources.azOk, rec)

                        End If
                    Else
                        If Over Then
                            gr.DrawIcon(My.Resources.azSelBoxOver, rec)

                        Else
                            gr.DrawIcon(My.Resources.azSelBox, rec)
                        End If
                    End If
                Else
                    If IsAnySelected Then
                        Dim cSelected As Integer = SelectedCount
                        ' The count goes in the whole header cell, inset by 5 pixels on each side,
                        ' so a 60 by 30 header gives a 50 by 20 box.
                        rec = GetCellDisplayRectangle(FirstDisplayedCell.ColumnIndex, -1, True)
                        rec.X += 5
                        rec.Y += 5
                        rec.Width -= 10
                        rec.Height -= 10
                        gr.FillRectangle(Brushes.LightSkyBlue, rec)
                        CountFormat.Alignment = StringAlignment.Center
                        Try
                            ' The text is measured unscaled. The origin then moves to the top
                            ' center of the box, and the text is stretched to fill the box.
                            Dim textSize As SizeF = gr.MeasureString(SelectedCount.ToString, CountFont)
                            gr.TranslateTransform(rec.Left + (rec.Width / 2), rec.Top)
                            ' The width scale is held between 0.5 and 2: a box 50 wide with text
                            ' 20 wide gives 2.5, which is cut to 2. The height scale is the box
                            ' height over the text height, plus 0.2.
                            Dim widthScale As Double = rec.Width / textSize.Width
                            If widthScale > 2 Then widthScale = 2
                            If widthScale < 0.5 Then widthScale = 0.5
                            gr.ScaleTransform(widthScale, rec.Height / textSize.Height + 0.2)
                            gr.DrawString(SelectedCount.ToString, CountFont, Brushes.Black, PointF.Empty, CountFormat)
                        Catch Ex As Exception
                            Common.ReportErrors(Ex, "DrawIcon", True)
                        End Try
                    Else
                        ' With nothing marked, a slightly larger area around the icon is
                        ' invalidated, so the base repaints the plain header. SkipMyPaint stops
                        ' that paint from drawing the icon back.
                        rec.X -= 4
                        rec.Y -= 2
                        rec.Width += 10
                        rec.Height += 4
                        SkipMyPaint = True
                        Invalidate(rec)
                    End If
                End If
            End If
        End If
        If Create Then
            gr.Dispose()
        End If
    End Sub
    Dim SkipMyPaint As Boolean = False
    ''' <summary>
    ''' After the base paint, it draws the header icon or count, then copies the ForeColor and
    ''' BackColor data columns, when present and not null, into each visible row's style. A paint
    ''' requested with SkipMyPaint set does only the base paint, and only once.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pe As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(pe)
        If SkipMyPaint Then
            SkipMyPaint = False
        Else
            ' An empty clip area has nothing to draw.
            If pe.ClipRectangle.Width = 0 OrElse pe.ClipRectangle.Height = 0 Then Exit Sub
            DrawHeaderIcon(pe.Graphics, False)
            ' Errors in this walk are swallowed and end it; the base paint has already run.
            Try
                For Each Row As DataGridViewRow In Rows
                    If Row.Visible Then
                        Dim drv As DataRowView = TryCast(Row.DataBoundItem, DataRowView)
                        If drv IsNot Nothing Then
                            ' The color columns are found by Caption, not ColumnName, and the
                            ' search is repeated for every row.
                            For i As Integer = 0 To drv.Row.Table.Columns.Count - 1
                                If drv.Row.Table.Columns(i).Caption = "ForeColor" Then foreColorCol = i
                                If drv.Row.Table.Columns(i).Caption = "BackColor" Then backColorCol = i
                            Next
                            If foreColorCol >= 0 AndAlso Not drv.Row.IsNull(foreColorCol) Then _
                             Row.DefaultCellStyle.ForeColor = Color.FromArgb(drv.Item(foreColorCol))
                            If backColorCol >= 0 AndAlso Not drv.Row.IsNull(backColorCol) Then _
                             Row.DefaultCellStyle.BackColor = Color.FromArgb(drv.Item(backColorCol))
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Indexes of the data columns captioned BackColor and ForeColor, found in OnPaint and reset to
    ''' -1 on each data source change.
    ''' </summary>
    Dim backColorCol As Integer
    Dim foreColorCol As Integer
    Dim ColorSearched As Boolean = False
    ''' <summary>
    ''' Resolves the DataView behind the grid. Accepted sources are a DataView, a DataTable (its
    ''' DefaultView), a DataSet table named by DataMember, or any of these wrapped in a
    ''' BindingSource. Anything else, and the designer, give Nothing.
    ''' </summary>
    Private Function GetDV() As DataView
        If DesignMode Then Return Nothing

        If Not DataSource Is Nothing Then
            If TypeOf DataSource Is DataView Then
                ' The bound view itself is returned, so a RowFilter set on it changes what the
                ' grid shows.
                Return CType(DataSource, DataView)
            ElseIf TypeOf DataSource Is DataTable Then
                Return CType(DataSource, DataTable).DefaultView
            ElseIf TypeOf DataSource Is DataSet Then
                With CType(DataSource, DataSet)
                    ' A DataSet with no DataMember gives Nothing. Inside a BindingSource, the
                    ' grid's DataMember is tried first, then the BindingSource's.
                    If DataMember.Length > 0 Then
                        Return .Tables(DataMember).DefaultView
                    End If
                End With
            ElseIf TypeOf DataSource Is BindingSource Then
                With CType(DataSource, BindingSource)
                    If TypeOf (.DataSource) Is DataView Then
                        Return CType(.DataSource, DataView)
                    ElseIf TypeOf (.DataSource) Is DataTable Then
                        Return CType(.DataSource, DataTable).DefaultView
                    ElseIf TypeOf (.DataSource) Is DataSet Then
                        Dim tblName As String = DataMember
                        If tblName.Length <= 0 Then tblName = .DataMember
                        If tblName.Length > 0 Then
                            Return CType(.DataSource, DataSet).Tables(tblName).DefaultView
                        End If
                    End If
                End With
            End If
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Forgets the old source's color column indexes before the base rebinds.
    ''' </summary>
    Protected Overrides Sub OnDataSourceChanged(e As EventArgs)
        backColorCol = -1
        foreColorCol = -1
        ColorSearched = False
        MyBase.OnDataSourceChanged(e)
    End Sub
    ''' <summary>
    ''' Marks every row of the bound view and writes SelectionColor into a BackColor data column
    ''' when there is one. It then recolors the rows, redraws the header and raises RowSelected with
    ''' no event data. Rows hidden by the view's filter are not marked.
    ''' </summary>
    Public Sub SelectAll()
        If DesignMode Then Return
        If Rows.Count <= 0 Then
            Exit Sub
        End If
        ' The first grid row must be bound to a DataRowView, since the mark column is looked up on
        ' its table.
        If (CType(Rows(0).DataBoundItem, DataRowView)).Row.Table.Columns.Contains(SelectedField) Then
            Dim wm As ProgressWaitMessage = Nothing
            If RowCount > ListItemsShowMessage Then
                wm = New ProgressWaitMessage("در حال انتخاب همه")
                wm.Minimum = 0
                wm.Show()
                wm.Value = 0
                wm.Maximum = Rows.Count
                wm.Refresh()
            End If
            ' Any error in this block is swallowed; the recolor, header drawing and event below
            ' still run.
            Try
                SuspendLayout()
                ' Needs a Parent; the parent's layout is held until the matching ResumeLayout.
                Parent.SuspendLayout()
                Dim Temp As Boolean = GenRowSelectedEvent
                ' Held back during the loop and restored afterwards; one RowSelected is raised at
                ' the end.
                GenRowSelectedEvent = False
                Dim DS As Object = DataSource
                Dim dv = GetDV()
                ' Above 1000 rows the grid is unbound during the loop, and DS restores the same
                ' source afterwards.
                If RowCount > ListItemsDataSource Then DataSource = Nothing
                If dv IsNot Nothing Then
                    If dv.Count > 0 Then
                        Dim CanEditBackColor As Boolean = dv(0).Row.Table.Columns.Contains("BackColor")
                        For Each drv As DataRowView In dv
                            drv.Row(SelectedField) = True
                            If CanEditBackColor Then
                                ' The mark was just set True, so this always writes
                                ' SelectionColor's ARGB.
                                If Not CBool(drv.Row(SelectedField)) Then
                                    drv.Row("BackColor") = DBNull.Value

                                Else
                                    drv.Row("BackColor") = SelectionColor.ToArgb()

                                End If
                            End If
                        Next
                    End If
                End If
                ' Rebinds only when the source was taken away, so a grid below the limit is not
                ' rebound.
                If DataSource Is Nothing Then DataSource = DS
                ResumeLayout()
                Parent.ResumeLayout()
                GenRowSelectedEvent = Temp
            Catch ex As Exception
            End Try
            SetSelectRowsColor()
            If wm IsNot Nothing Then wm.Hide()
            If wm IsNot Nothing Then wm.Dispose()
            wm = Nothing
            DrawHeaderIcon()
            ' e is Nothing here; RowSelected handlers must allow for that after bulk changes.
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Clears the mark, and any BackColor value, of every marked row in the bound view, committing
    ''' each row. It then recolors, redraws the header and raises RowSelected with no event data.
    ''' </summary>
    Public Sub UnSelectAll()
        If DesignMode Then Return
        If Rows.Count <= 0 Then
            Exit Sub
        End If
        If (CType(Rows(0).DataBoundItem, DataRowView)).Row.Table.Columns.Contains(SelectedField) Then
            Dim dv As DataView = GetDV()
            If dv Is Nothing Then
                DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                Exit Sub
            End If
            Dim wm As ProgressWaitMessage = Nothing
            ' Above 20 rows a progress message appears and advances once per row.
            If dv.Count > 20 Then
                wm = New ProgressWaitMessage("در حال عدم انتخاب همه انتخاب شده‌ها")
                wm.Minimum = 0
                wm.Show()
                wm.Value = 0
                wm.Maximum = Rows.Count
                wm.Refresh()
            End If
            Try
                Dim EnabledBackColorField As Boolean =
                   dv.Table.Columns.Contains("BackColor")
                Dim Tmp As Boolean = GenRowSelectedEvent
                For Each drv As DataRowView In dv
                    If wm IsNot Nothing Then wm.AddOne()
                    ' Only marked rows are edited; unmarked and DBNull rows are left untouched.
                    If Not IsDBNull(drv.Row(SelectedField)) AndAlso CBool(drv.Row(SelectedField)) Then
                        drv.Row(SelectedField) = False
                        If EnabledBackColorField Then drv("BackColor") = DBNull.Value
                        drv.EndEdit()
                    End If
                Next
                GenRowSelectedEvent = Tmp
            Catch ex As Exception
            End Try
            SetSelectRowsColor()
            If wm IsNot Nothing Then wm.Hide()
            If wm IsNot Nothing Then wm.Dispose()
            wm = Nothing
            DrawHeaderIcon()
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Flips each view row's mark, with DBNull counting as unmarked, keeps a BackColor data column
    ''' in step and commits each row. Above 200 rows a progress message is shown; above 1000 the
    ''' grid is unbound during the loop.
    ''' </summary>
    Public Sub ReverseSelected()
        If DesignMode Then Return
        If Rows.Count <= 0 Then
            Exit Sub
        End If
        If (CType(Rows(0).DataBoundItem, DataRowView)).Row.Table.Columns.Contains(SelectedField) Then
            Dim dv As DataView = GetDV()
            If dv Is Nothing Then
                DorraTia.DalsaTor.Show("امكان انجام اين عمليات در ليست نمايش داده شده وجود ندارد", "وضعيت پيش بيني نشده")
                Exit Sub
            End If

            Dim wm As ProgressWaitMessage = Nothing
            If dv.Count > ListItemsShowMessage Then
                wm = New ProgressWaitMessage("در حال معكوس‌سازی انتخاب‌ها")
                wm.Minimum = 0
                wm.Show()
                wm.Value = 0
                wm.Maximum = Rows.Count
                wm.Refresh()
            End If
            Dim EnabledBackColorField As Boolean =
                 dv.Table.Columns.Contains("BackColor")
            Me.SuspendLayout()
            Dim Tmp As Boolean = GenRowSelectedEvent
            Dim DS As Object = DataSource
            If dv.Count > ListItemsDataSource Then DataSource = Nothing
            For Each drv As DataRowView In dv
                If wm IsNot Nothing Then wm.AddOne()
                ' For example, marks of True, False and DBNull become False, True and True.
                If drv.Row(SelectedField) IsNot DBNull.Value AndAlso CBool(drv.Row(SelectedField)) Then
                    drv.Row(SelectedField) = False
                Else
                    drv.Row(SelectedField) = True
                End If
                If EnabledBackColorField Then
                    If Not CBool(drv.Row(SelectedField)) Then
                        drv.Row("BackColor") = DBNull.Value

                    Else
                        drv.Row("BackColor") = SelectionColor.ToArgb()

                    End If
                End If
                drv.EndEdit()
            Next
            If DataSource Is Nothing Then DataSource = DS
            GenRowSelectedEvent = Tmp
            Me.ResumeLayout()
            SetSelectRowsColor()
            If wm IsNot Nothing Then
                wm.Hide()
                wm.Dispose()
                wm = Nothing
            End If
            DrawHeaderIcon()
            RaiseEvent RowSelected(Me, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Key handling used both by the grid's own KeyDown and by forms that forward keys to it. It
    ''' covers marking, row moves, Enter, export and the saved-marks shortcuts. A key already
    ''' handled, an empty grid and the designer are ignored. With ProcessNavigation False the arrow
    ''' keys are left to the grid, though PageUp and PageDown are still handled.
    ''' </summary>
    Public Sub ProcessKeyDown(Sender As Object, ke As KeyEventArgs, Optional ProcessNavigation As Boolean = True)
        If DesignMode Then Return
        If Rows.Count <= 0 Then Return
        If ke.Handled Then Return
        Select Case ke.KeyCode
            ' Insert toggles the current row and moves down one row; Shift+Insert goes on for up
            ' to 10 more rows, stopping at the last row.
            Case Keys.Insert
                If Varقابل_انتخاب Then
                    SelectRow()
                    ke.Handled = True
                    If CurrentRowIndex < Rows.Count - 1 Then CurrentRowIndex += 1
                    If ke.Shift Then
                        For I As Integer = 1 To 10
                            SelectRow()
                            If CurrentRowIndex < Rows.Count - 1 Then
                                CurrentRowIndex += 1
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            ' Numpad * flips all marks; with Shift it clears them, and with Ctrl it marks all.
            Case Keys.Multiply
                If Varقابل_انتخاب Then
                    If ke.Shift Then
                        UnSelectAll()
                    ElseIf ke.Control Then
                        SelectAll()
                    Else
                        ReverseSelected()
                    End If
                    ke.Handled = True
                End If
            ' Space alone is left to the grid. Ctrl+Alt+Space flips all marks, Alt+Space clears
            ' them and Ctrl+Space marks all.
            Case Keys.Space
                If Varقابل_انتخاب Then

                    If ke.Alt AndAlso ke.Control Then
                        ReverseSelected()
                        ke.Handled = True
                    ElseIf ke.Alt Then
                        UnSelectAll()
                        ke.Handled = True
                    ElseIf ke.Control Then
                        SelectAll()
                        ke.Handled = True
                    End If
                End If

            ' Up moves one row, or five with Shift, only in single-select mode. Shift+Up from row
            ' 7 goes to row 2; from row 3 it moves one row, to 2.
            Case Keys.Up
                If ProcessNavigation Then
                    If Not MultiSelect Then
                        If ke.Shift AndAlso CurrentRowIndex >= 5 Then
                            CurrentRowIndex -= 5
                        ElseIf CurrentRowIndex > 0 Then
                            CurrentRowIndex -= 1
                        End If
                        ke.Handled = True
                    End If
                End If
            Case Keys.Down
                If ProcessNavigation Then
                    If Not MultiSelect Then
                        ' Shift+Down moves five rows, capped at the last row: from row 8 of 10 it
                        ' goes to row 9.
                        If ke.Shift AndAlso CurrentRowIndex < Rows.Count Then
                            CurrentRowIndex = Math.Min(CurrentRowIndex + 5, Rows.Count - 1)
                        Else
                            If CurrentRowIndex < Rows.Count - 1 Then
                                CurrentRowIndex += 1
                            End If
                        End If
                        ke.Handled = True
                    End If
                End If
            ' Ctrl+PageDown clears the selection and goes to the last row. PageDown alone moves
            ' one screen less one row: with 20 rows shown, row 10 of 100 goes to 29, while row 85
            ' goes to 99.
            Case Keys.PageDown
                If Not MultiSelect Then
                    If ke.Modifiers = Keys.Control Then
                        ClearSelection()
                        CurrentRowIndex = Rows.Count - 1
                    Else
                        If CurrentRowIndex <= Rows.Count - DisplayedRowCount(False) Then
                            CurrentRowIndex += DisplayedRowCount(False) - 1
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
                        If CurrentRowIndex >= DisplayedRowCount(False) Then
                            CurrentRowIndex -= (DisplayedRowCount(False) - 1)
                        Else
                            CurrentRowIndex = 0
                        End If
                    End If
                    ke.Handled = True
                End If
            Case Keys.Left
                If ProcessNavigation Then
                    ' ProcessDialogKey moves the current cell the way the grid does for that arrow
                    ' key.
                    MyBase.ProcessDialogKey(Keys.Left)
                End If
            Case Keys.Right
                If ProcessNavigation Then
                    MyBase.ProcessDialogKey(Keys.Right)
                End If
            Case Keys.Enter
                RaiseEvent EnterPressed(Sender, ke)
                ke.Handled = True
            ' Fires when Shift goes down while Ctrl and Alt are held. It exports with the form's
            ' caption as the suggested name.
            Case Keys.ShiftKey
                If EnabledExportValue Then
                    If ke.Modifiers = (Keys.Shift Or Keys.Control Or Keys.Alt) Then
                        Export(FindForm.Text)
                        ke.Handled = True
                    End If
                End If
            Case Keys.S
                If EnabledExportValue Then
                    ' Ctrl+S also exports, but leaves the key unhandled, so it still reaches other
                    ' handlers.
                    If ke.Modifiers = Keys.Control Then
                        Export(FindForm.Text)
                    End If
                End If

            ' Ctrl+Alt+0 clears, Alt+0 loads and Ctrl+0 saves the marks file. The file is keyed by
            ' the main connection's database name with the current user's ID appended.
            Case Keys.D0
                If ke.Modifiers = (Keys.Control Or Keys.Alt) Then
                    ClearSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
                    ke.Handled = True
                ElseIf ke.Modifiers = Keys.Alt Then
                    LoadSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
                    ke.Handled = True
                ElseIf ke.Modifiers = Keys.Control Then
                    SaveSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
                    ke.Handled = True
                End If

        End Select
    End Sub

    ''' <summary>
    ''' The grid's own KeyDown passes ProcessNavigation False, so the arrow keys keep the grid's own
    ''' handling.
    ''' </summary>
    Public Sub azDataGridViw_KeyDown(sender As Object, ke As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ProcessKeyDown(sender, ke, False)
    End Sub

    ''' <summary>
    ''' Each change rewrites the whole .mma file. Changes made before IsInitialized come from
    ''' loading the layout and are not saved.
    ''' </summary>
    Public Sub azDataGridViw_ColumnWidthChanged(sender As Object, ke As System.Windows.Forms.DataGridViewColumnEventArgs) Handles MyBase.ColumnWidthChanged
        If IsInitialized Then SaveLocalSetting()
    End Sub

    Public Sub azDataGridViw_ColumnDisplayIndexChanged(sender As Object, ke As System.Windows.Forms.DataGridViewColumnEventArgs) Handles MyBase.ColumnDisplayIndexChanged
        If IsInitialized Then SaveLocalSetting()
    End Sub

#Region "Move"
    ''' <summary>
    ''' Makes current the first grid row, from the top, whose mark is True, and returns its index,
    ''' or -1 when none is marked. Every row must be bound to a DataRowView.
    ''' </summary>
    Public Function MoveFirstSelected() As Integer
        For Each R As DataGridViewRow In Rows
            If CType(R.DataBoundItem, DataRowView).Row.Table.Columns.Contains(SelectedField) AndAlso
          CType(R.DataBoundItem, DataRowView).Row(SelectedField) Then
                CurrentCell = R.Cells(FirstColumn)
                Return R.Index
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' The same search as MoveFirstSelected, from the last row upward.
    ''' </summary>
    Public Function MoveLastSelected() As Integer
        For i As Integer = Rows.Count - 1 To 0 Step -1
            Dim R As DataGridViewRow = Rows(i)
            If CType(R.DataBoundItem, DataRowView).Row.Table.Columns.Contains(SelectedField) AndAlso
          CType(R.DataBoundItem, DataRowView).Row(SelectedField) Then
                CurrentCell = R.Cells(FirstColumn)
                Return R.Index
            End If
        Next
        Return -1
    End Function
    ''' <summary>
    ''' Searches the rows below the current one. With no current row (-1), the search starts at row
    ''' 0.
    ''' </summary>
    Public Function MoveNextSelected() As Integer
        If Rows.Count > 0 Then
            For i As Integer = CurrentRowIndex + 1 To Rows.Count - 1
                Dim R As DataGridViewRow = Rows(i)
                If CType(R.DataBoundItem, DataRowView).Row.Table.Columns.Contains(SelectedField) AndAlso
              CType(R.DataBoundItem, DataRowView).Row(SelectedField) Then
                    CurrentCell = R.Cells(FirstColumn)
                    Return R.Index
                End If
            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Searches the rows above the current one. With no current row the loop does not run and -1 is
    ''' returned.
    ''' </summary>
    Public Function MovePrevSelected() As Integer
        If Rows.Count > 0 Then
            For i As Integer = CurrentRowIndex - 1 To 0 Step -1
                Dim R As DataGridViewRow = Rows(i)
                If CType(R.DataBoundItem, DataRowView).Row.Table.Columns.Contains(SelectedField) AndAlso
              CType(R.DataBoundItem, DataRowView).Row(SelectedField) Then
                    CurrentCell = R.Cells(FirstColumn)
                    Return R.Index
                End If

            Next
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Makes the first row current at whichever of its first three cells is visible first, and
    ''' returns the current row index. When none of the three is visible, the current row is left as
    ''' it was.
    ''' </summary>
    Public Function MoveFirst() As Integer
        If Rows.Count > 0 Then
            If Rows(0).Cells.Count > 0 Then
                If Rows(0).Cells(0).Visible Then
                    CurrentCell = Rows(0).Cells(0)
                ElseIf Rows(0).Cells.Count > 1 AndAlso Rows(0).Cells(1).Visible Then
                    CurrentCell = Rows(0).Cells(1)
                ElseIf Rows(0).Cells.Count > 2 AndAlso Rows(0).Cells(2).Visible Then
                    CurrentCell = Rows(0).Cells(2)
                End If
            Else
                CurrentRowIndex = 0

            End If
            Return CurrentRowIndex
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Moves to the last row at FirstColumn and returns its index, or -1 on an empty grid.
    ''' </summary>
    Public Function MoveLast() As Integer
        If Rows.Count > 0 Then
            CurrentRowIndex = Rows.Count - 1
            Return CurrentRowIndex
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Returns the new index, or -1 at the last row. With no current row it moves to row 0.
    ''' </summary>
    Public Function MoveNext() As Integer
        If Rows.Count - 1 > CurrentRowIndex Then
            CurrentRowIndex += 1
            Return CurrentRowIndex
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Returns -1 at the first row or when there is no current row.
    ''' </summary>
    Public Function MovePrev() As Integer
        If CurrentRowIndex > 0 Then
            CurrentRowIndex -= 1
            Return CurrentRowIndex
        End If
        Return -1
    End Function
    ''' <summary>
    ''' Keys.Next is the PageDown key code and Keys.Prior is PageUp; both are handled by the grid's
    ''' own key processing.
    ''' </summary>
    Public Sub MoveNextPage()
        ProcessDataGridViewKey(New KeyEventArgs(Keys.Next))

    End Sub
    Public Sub MovePrevPage()
        ProcessDataGridViewKey(New KeyEventArgs(Keys.Prior))
    End Sub
#End Region

#Region "Test"
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Export("test.xml", "آزمايش")

    End Sub
#End Region

    ''' <summary>
    ''' While a cell is edited, grouping is taken out of its column's format: "#,##0" loses ",#" and
    ''' becomes "##0", so the editor shows digits without separators.
    ''' </summary>
    Private Sub Me_CellBeginEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles MyBase.CellBeginEdit
        If Columns(e.ColumnIndex).DefaultCellStyle.Format.Contains(",") Then
            EditCellFormat = Columns(e.ColumnIndex).DefaultCellStyle.Format
            Columns(e.ColumnIndex).DefaultCellStyle.Format = EditCellFormat.Replace(",#", String.Empty)
        End If
    End Sub

    Private Sub Me_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MyBase.CellEndEdit

    End Sub
    ''' <summary>
    ''' The column's format as it was before CellBeginEdit stripped its grouping.
    ''' </summary>
    Dim EditCellFormat As String = String.Empty
    Private X As Short = 0
    ''' <summary>
    ''' Handles the grid's DataError event so that no default error dialog appears. It shows the
    ''' error in a TimeMessage and puts a fallback value in the cell by type: today for dates, 0 for
    ''' Boolean, the cell's Tag or else 0 for Byte, and an empty string for other non-numeric types.
    ''' </summary>
    Private Sub me_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Me.DataError
        ' Static, so it lasts between calls: a new error in the same column as the last one is
        ' ignored, even on another row, until an error comes in another column.
        Static LastInvalidColumn As Integer = -1
        If e.ColumnIndex = LastInvalidColumn Then
            Exit Sub
        End If
        LastInvalidColumn = e.ColumnIndex
        ' Holding Shift suppresses both the message and the fallback value.
        If My.Computer.Keyboard.ShiftKeyDown Then
            Exit Sub
        End If
        Dim Msg As String = e.Exception.Message
        Dim FontSize As Single = 16
        Dim X As New TimeMessage
        ' The known messages are matched by their exact English text, so they are only recognized
        ' when the framework reports in English.
        If Msg = "Input string was not in a correct format." Then
            Msg = "مقدار داده شده (" & Rows.Item(e.RowIndex).Cells(e.ColumnIndex).Value & ") قابل قبول نيست (برای ستون " & Columns(e.ColumnIndex).HeaderText & ")"
        ElseIf Msg = "Value was either too large or too small for a Decimal." Then
            Msg = "مقدار داده شده (" & Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ") بيش از اندازه بزرگ يا كوچك(منفي) است."
            FontSize = 16
        ElseIf Msg.Contains("value is not valid") Then
            Msg = Msg.Replace("value is not valid", "مقدار داده شده (" & Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ") قابل قبول نيست (برای ستون " & Columns(e.ColumnIndex).HeaderText & ")")
            FontSize = 16
        Else
            Msg = "مقدار داده شده قابل قبول نيست" & vbCrLf & Msg
            FontSize = 16
        End If
        ' An error with no column index shows nothing and sets no value.
        If e.ColumnIndex < 0 Then
            Exit Sub
        End If
        X.Show(2, Msg, FontSize)
        ' Numeric columns get no fallback value; the cell keeps what it holds.
        If Columns(e.ColumnIndex).ValueType Is GetType(Decimal) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(Int64) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(Int32) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(Int16) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(Double) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(UInt64) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(UInt32) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(UInt16) OrElse
        Columns(e.ColumnIndex).ValueType Is GetType(UInteger) Then
        ElseIf Columns(e.ColumnIndex).ValueType Is GetType(Date) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Now.Date
        ElseIf Columns(e.ColumnIndex).ValueType Is GetType(Boolean) Then
            Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
        ElseIf Columns(e.ColumnIndex).ValueType Is GetType(Byte) Then
            If Rows(e.RowIndex).Cells(e.ColumnIndex).Tag IsNot Nothing Then
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Rows(e.RowIndex).Cells(e.ColumnIndex).Tag
            Else
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
            End If
        Else
            If e.RowIndex < Rows.Count Then
                Rows(e.RowIndex).Cells(e.ColumnIndex).Value = String.Empty

            End If
        End If

    End Sub
    ''' <summary>
    ''' A click on the mark column's header flips all marks, Shift+click clears them and Ctrl+click
    ''' marks all. The base is not called then, so no sort happens; other headers keep the base
    ''' behavior.
    ''' </summary>
    Protected Overrides Sub OnColumnHeaderMouseClick(e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        If Columns.Count > 0 AndAlso e.ColumnIndex >= 0 AndAlso Columns(e.ColumnIndex).DataPropertyName = SelectedField Then
            If ModifierKeys = Keys.Shift Then
                UnSelectAll()
            ElseIf ModifierKeys = Keys.Control Then
                SelectAll()
            Else
                ReverseSelected()
            End If
        Else
            MyBase.OnColumnHeaderMouseClick(e)
        End If
    End Sub

    ''' <summary>
    ''' Handler signatures for EnterPressed and RowSelected.
    ''' </summary>
    Public Delegate Sub AccGridEnterHandler(sender As Object, e As KeyEventArgs)
    Public Delegate Sub AccGridRowSelectedHandler(sender As Object, e As AccGridRowSelectedEvent)
    Public Delegate Sub SortHandler(sender As Object, NewSort As String)

End Class
