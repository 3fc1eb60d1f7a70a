' A popup window that lists distinct title values read from database tables, narrows the list as
' text is typed, and raises RowSelected with the chosen title. Show fills the shared dtQuickList
' table only when asked to reload or when it is empty. It then binds the grid and shows the window
' if any rows exist. The Filter property and the txtTitle handler both narrow the list by setting
' the table's default-view RowFilter on the NoSpace column. Double-click, OK and Enter all report
' the first column of the current view row.
Imports DorraTia.Language
Imports SharedData

Public Class QuickListTextBoxWindow

    Public Delegate Sub AccRowSelectedHandler(ByVal sender As Object, ByVal e As QuickListSelectedEvent)

    Public Event RowSelected As AccRowSelectedHandler

    Private ValidRowSelected As Boolean

    Public Sub Show(ByVal Conn As SqlClient.SqlConnection, ByVal TableName As String, ByVal TitleFiled As String, ByVal MinLen As Integer, ByVal Reload As Boolean, _
                    ByVal AltTableName As String, Optional ByVal Filter As String = "")

        ' The cached list is reused across calls unless Reload is set, so the queries run once per
        ' empty table.
        If Reload OrElse DsoQuickList.dtQuickList.Count <= 0 Then

            Dim T As Long = Now.Ticks
            ' With no connection the method returns before the RowCount check, so the window is
            ' not shown.
            If Conn Is Nothing Then Return

            Dim Cmd As New SqlClient.SqlCommand
            Dim Dr As SqlClient.SqlDataReader

            If Not (TableName = "") Then
                'ايتم هاي تكراري كه حداقل يك بار در جدول استفاده شده باشند را واكشي مي نمايد.
                Cmd.CommandText = "select * from (select Count(*) as Freq, " & TitleFiled & " from " & TableName & " WITH(NOLOCK) "
                ' The filter is placed inside the inner query before GROUP BY, so only matching
                ' rows are counted and listed. Freq is selected but never read below.
                If Filter.Trim <> "" Then
                    Cmd.CommandText &= " WHERE " & Filter
                End If

                Cmd.CommandText &= " group by " & TitleFiled & ")t order by " & TitleFiled

                Cmd.Connection = Conn
                Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
                Try

                    Conn.Open()

                    Dr = Cmd.ExecuteReader

                    ' Clearing happens only after ExecuteReader succeeds, so a failed query leaves
                    ' the previous rows in place.
                    DsoQuickList.dtQuickList.Clear()
                    While Dr.Read

                        If Not (TypeOf (Dr.Item(TitleFiled)) Is DBNull) Then
                            Try
                                Dim S As String = CStr(Dr.Item(TitleFiled))
                                ' MinLen is tested on the raw database text, before normalization
                                ' and trimming.
                                If S.Length < MinLen Then
                                    Continue While
                                End If
                                S = StandardText(S, False, AppConfig.Global.ChangeDigitShapes).Trim
                                Dim NoSpaceString As String = RemoveSpace(S)
                                ' Titles that share the same RemoveSpace form are kept once, and
                                ' the first one in sort order wins. FindByNoSpace implies NoSpace
                                ' is the table key, so a duplicate would otherwise make Rows.Add
                                ' throw.
                                If Not DsoQuickList.dtQuickList.FindByNoSpace(NoSpaceString) Is Nothing Then
                                    Continue While
                                End If
                                Dim dr1 As AccWinData.dsQuickList.dtQuickListRow = CType(DsoQuickList.dtQuickList.NewRow, AccWinData.dsQuickList.dtQuickListRow)
                                ' The value order assumes the table's columns are Title, then
                                ' NoSpace.
                                dr1.ItemArray = New Object() {S, NoSpaceString}
                                DsoQuickList.dtQuickList.Rows.Add(dr1)
                            Catch ex As Exception

                            End Try
                        End If

                    End While

                Finally

                    Conn.Close()

                End Try

            End If

            ' This block runs even when TableName is empty. In that case the table was not
            ' cleared, and these rows are merged into whatever it already holds.
            If Not AltTableName = "" Then

                ' TitleFiled is aliased to Title, and the stored NoSpace is read as is, so these
                ' rows match the table's column names.
                Cmd.CommandText = "select " & TitleFiled & " as Title, NoSpace from " & AltTableName & " WITH(NOLOCK) where Selected=1 order by " & TitleFiled

                Cmd.Connection = Conn

                Try
                    ' The connection is closed first so that Open cannot fail on a connection left
                    ' open.
                    If Conn.State <> ConnectionState.Closed Then Conn.Close()
                    Conn.Open()
                    ' OverwriteChanges replaces the values of any existing row with the same key
                    ' instead of adding a second copy.
                    DsoQuickList.dtQuickList.Load(Cmd.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                Finally
                    Conn.Close()
                End Try

            End If
            DsoQuickList.dtQuickList.DefaultView.Sort = "Title"

            ' DataMember is cleared before DataSource is set, so the grid binds straight to the
            ' table.
            grdMainNoAutoSize.DataMember = ""
            grdMainNoAutoSize.DataSource = DsoQuickList.dtQuickList
        End If

        ' This check also runs when nothing was reloaded, so an empty cached list never shows the
        ' window.
        If grdMainNoAutoSize.RowCount > 0 Then
            MyBase.Show()
        End If

    End Sub

    Private Sub QuickListTextBoxWindow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    Public Property Filter() As String
        Get
            Return Me._Filter
        End Get
        Set(ByVal value As String)
            Me._Filter = value
            ' This setter passes False where the text handler passes Not cbSearchAnyWhere.Checked,
            ' so the checkbox has no effect here.
            DsoQuickList.dtQuickList.DefaultView.RowFilter = DorraTia.Language.MakeFilterString("NoSpace", StandardText(Me._Filter, True, AppConfig.Global.ChangeDigitShapes), False, AppConfig.Global.SearchSeparator, False)
        End Set
    End Property

    ''' <summary>
    ''' Counts consecutive edits that left no rows. Only the first two beep; for example, three
    ''' failing keystrokes give two beeps, and any match resets the count.
    ''' </summary>
    Public BeepCount As Integer = 0
    Dim BypassKey As Boolean = False
    Dim _Filter As String = ""

    Private Sub txtTitle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged

        ' Tag holds the last text that was processed, so unchanged text is skipped. A Nothing Tag
        ' compares equal to "", so an empty box is skipped at first.
        If txtTitle.Text = CStr(txtTitle.Tag) Then Return

        Try

            DsoQuickList.dtQuickList.DefaultView.RowFilter = DorraTia.Language.MakeFilterString("NoSpace", _
                                                                                       StandardText(txtTitle.Text, True, AppConfig.Global.ChangeDigitShapes), _
                                                                                       Not cbSearchAnyWhere.Checked, _
                                                                                       AppConfig.Global.SearchSeparator, _
                                                                                       False)

            If DsoQuickList.dtQuickList.DefaultView.Count <= 0 Then
                ValidRowSelected = False
                BeepCount += 1
                If BeepCount < 3 Then
                    DorraTia.Tools.MultiBeep()
                End If
            Else
                ValidRowSelected = True
                BeepCount = 0

                ' Making the first row current gives OK and Enter a row to report.
                If grdMainNoAutoSize.CurrentRowIndex = -1 Then grdMainNoAutoSize.CurrentRowIndex = 0

            End If
            ' Tag is only updated on success, so text that failed is retried the next time it is
            ' entered.
            txtTitle.Tag = txtTitle.Text

        Catch ex As Exception
            DorraTia.azExceptionShow.Show(ex, "", "متن وارد شده براي جستجو قابل قبول نيست." & vbCrLf & "در صورتيكه متن وارد شده براي جستجو صحيح است، اين مورد را گزارش نماييد." & vbCrLf & "متن وارد شده:" & txtTitle.Text)
            Common.ReportErrors(ex, "", True)
            ' Clearing the text re-enters this handler with "", which resets the filter unless Tag
            ' is already "".
            txtTitle.Text = ""
            Exit Sub
        End Try

    End Sub

    Public Sub Up()

        grdMainNoAutoSize.MovePrev()

    End Sub

    Public Sub Down()

        grdMainNoAutoSize.MoveNext()

    End Sub

    Public Sub PageDown()
        grdMainNoAutoSize.MoveNextPage()
    End Sub

    Public Sub PageUp()
        grdMainNoAutoSize.MovePrevPage()
    End Sub


    Public Function GetSelected() As String
        If Not (grdMainNoAutoSize.CurrentRow Is Nothing) Then
            Return CType((CType(grdMainNoAutoSize.CurrentRow.DataBoundItem, DataRowView))("Title"), String)
        Else
            Return String.Empty
        End If

    End Function

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        ' Calls from other senders skip the hit test and report the current row directly.
        If sender Is grdMainNoAutoSize Then
            Dim HT As DataGridView.HitTestInfo = grdMainNoAutoSize.HitTest(grdMainNoAutoSize.PointToClient(Control.MousePosition).X, grdMainNoAutoSize.PointToClient(Control.MousePosition).Y)
            ' The column check uses ToLower, so it ignores case. Double-clicks outside a cell, or
            ' on a column bound to "selected", are ignored.
            If HT.Type <> DataGridViewHitTestType.Cell OrElse _
                grdMainNoAutoSize.Columns(HT.ColumnIndex).DataPropertyName.ToLower = "selected" Then Return
        End If

        If grdMainNoAutoSize.CurrentRowIndex >= 0 Then
            ' CurrentRowIndex is used as an index into DefaultView, which relies on the grid
            ' showing that view's sort and filter order. Item(0) is Title.
            RaiseEvent RowSelected(Me, _
                                   New QuickListSelectedEvent(CStr(DsoQuickList.dtQuickList.DefaultView.Item(grdMainNoAutoSize.CurrentRowIndex).Item(0)), True))
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If grdMainNoAutoSize.CurrentRowIndex >= 0 Then
            RaiseEvent RowSelected(Me, New QuickListSelectedEvent(CStr(DsoQuickList.dtQuickList.DefaultView.Item(grdMainNoAutoSize.CurrentRowIndex).Item(0)), True))
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Carries the chosen title and an Action flag. Every raiser in this class passes True.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class QuickListSelectedEvent
        Inherits EventArgs

        Private eventTitle As String
        Private eventAction As Boolean

        Public Sub New(ByVal row As String, ByVal Action As Boolean)
            eventTitle = row
            eventAction = Action
        End Sub

        Public ReadOnly Property Title() As String
            Get
                Return eventTitle
            End Get
        End Property

        Public ReadOnly Property Action() As Boolean
            Get
                Return eventAction
            End Get
        End Property

    End Class


    Private Sub grdMain_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        ' Enter goes through the OK handler, so both raise the same event for the same row.
        btnOk_Click(sender, Nothing)
    End Sub


End Class
