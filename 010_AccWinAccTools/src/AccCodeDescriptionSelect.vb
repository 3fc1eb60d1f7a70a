' A pick-list form shows a CodeDescription table in grdMain through the table's DataView and
' narrows it as the user types in txtTitle. Text starting with a digit is matched against Code,
' and other text against TitleNoSpace through the Language helpers. Depending on
' AccListFilterAsSearching, the typed text either replaces the view's RowFilter or only moves the
' grid cursor to the first match. The filter present at Load is kept in InitialFilter and is
' combined with, or restored over, search filters. Double-clicking a data cell raises RowSelected
' and closes the form, while FindByText gives a lookup that needs no interaction.
Imports AccWinData
Imports DorraTia
<CLSCompliant(True)> _
Public Class AccCodeDescriptionSelect

#Region "Events Properties Methods"
    <DebuggerStepThrough()> _
    Public Class AccCodeDescriptionRowSelectEvent
        Inherits EventArgs

        ''' <summary>
        ''' The row handed to RowSelected handlers; Action is whatever the raiser passes, and the
        ''' double-click path passes True.
        ''' </summary>
        Private eventRow As dsApplication.CodeDescriptionRow
        Private eventAction As Boolean
        Public Sub New(ByVal row As dsApplication.CodeDescriptionRow, ByVal Action As Boolean)
            MyBase.New()
            eventRow = row
            eventAction = Action
        End Sub



        Public ReadOnly Property Row() As dsApplication.CodeDescriptionRow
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

    Public Delegate Sub AccCodeDescriptionRowSelectHandler(ByVal sender As Object, ByVal e As AccCodeDescriptionRowSelectEvent)

    ''' <summary>
    ''' Raised only from grdMain_DoubleClick, just before Close, so handlers run while the form is
    ''' still open.
    ''' </summary>
    Public Event RowSelected As AccCodeDescriptionRowSelectHandler

    ''' <summary>
    ''' The view's RowFilter captured at Load; search filters are ANDed with it and clearing the
    ''' search text restores it, while an empty value means no base filter.
    ''' </summary>
    Private InitialFilter As String = ""
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting Cancel before Close lets a caller that showed the form modally tell this exit
        ' apart from a selection.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Binding DefaultView means the sort and filter changes the search handler makes on
    ''' DefaultView act on the very view the grid displays.
    ''' </summary>
    Public Sub New(ByVal DataRow As dsApplication.CodeDescriptionDataTable)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        grdMain.DataSource = DataRow.DefaultView
    End Sub

   
    ''' <summary>
    ''' The getter casts DataSource to DataView and returns its table, so it relies on the grid
    ''' having been bound through this class.
    ''' </summary>
    Public Property DataSource() As dsApplication.CodeDescriptionDataTable
        Get
            If Not (grdMain.DataSource Is Nothing) Then
                Return CType(CType(grdMain.DataSource, DataView).Table, dsApplication.CodeDescriptionDataTable)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal Value As dsApplication.CodeDescriptionDataTable)
            If Not (Value Is Nothing) Then
                grdMain.DataSource = Value.DefaultView
            Else
                grdMain.DataSource = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' txtTitle.Tag holds the last accepted text, and a change that equals it is treated like empty
    ''' text, which resets the filter; this also covers the re-entry caused when this handler puts
    ''' Tag back into Text.
    ''' </summary>
    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        If Me.DesignMode = True Then Exit Sub
        Dim RowFilter As String

        Dim dvTemp As DataView = CType(grdMain.DataSource, DataView)
        If dvTemp Is Nothing Then Exit Sub
        Dim dsTemp As dsApplication.CodeDescriptionDataTable = CType(dvTemp.Table, dsApplication.CodeDescriptionDataTable)
        If dsTemp Is Nothing Then Exit Sub

        If Not txtTitle.Text = String.Empty AndAlso Not txtTitle.Text = CType(txtTitle.Tag, String) Then

            ' A leading digit means a code search: for "12" the filter is "Code like '12%'", or
            ' "Code like '%12%'" when SearchAnywhere is on, with single quotes doubled to stay
            ' inside the literal.
            If IsNumeric(txtTitle.Text.Substring(0, 1)) Then
                dsTemp.DefaultView.Sort = "Code"
                If SharedData.AppConfig.AccList.SearchAnywhere Then
                    RowFilter = "Code like '%" & txtTitle.Text.Replace("'", "''") & "%'"
                Else
                    RowFilter = "Code like '" & txtTitle.Text.Replace("'", "''") & "%'"
                End If
            Else
                dsTemp.DefaultView.Sort = "TitleNoSpace"
                RowFilter = Language.MakeFilterString("TitleNoSpace", Language.StandardText(txtTitle.Text, True, SharedData.AppConfig.Global.ChangeDigitShapes), Not SharedData.AppConfig.AccList.SearchAnywhere, SharedData.AppConfig.Global.SearchSeparator, False)
            End If

            ' Filter mode keeps the base filter in parentheses, so InitialFilter "Active=1" and
            ' input "12" give "(Active=1) AND (Code like '12%')".
            If SharedData.AppConfig.Global.AccListFilterAsSearching Then
                If InitialFilter.Trim.Length > 0 Then
                    dsTemp.DefaultView.RowFilter = "(" & InitialFilter & ") AND (" & RowFilter & ")"
                Else
                    dsTemp.DefaultView.RowFilter = RowFilter
                End If
            Else
                ' Navigation mode selects matches from the whole table, then uses Find on the
                ' sorted view to get each match's position and keeps the smallest, so the cursor
                ' lands on the topmost visible match; Find returns -1 for rows the view's filter
                ' hides.
                Dim Rows() As dsApplication.CodeDescriptionRow = CType(dsTemp.Select(RowFilter, dsTemp.DefaultView.Sort), dsApplication.CodeDescriptionRow())
                If Rows.Length > 0 Then
                    txtTitle.BackColor = System.Drawing.SystemColors.Window
                    Dim I As Integer
                    Dim First As Integer = Integer.MaxValue

                    Dim TR As dsApplication.CodeDescriptionRow

                    If dsTemp.DefaultView.Sort = "TitleNoSpace" Then
                        For Each TR In Rows
                            I = dsTemp.DefaultView.Find(TR("TitleNoSpace"))
                            If I >= 0 AndAlso I < First Then First = I
                        Next
                        dsTemp.DefaultView.Sort = "TitleNoSpace"
                    Else
                        For Each TR In Rows
                            I = dsTemp.DefaultView.Find(TR("Code"))
                            If I >= 0 AndAlso I < First Then First = I
                        Next
                    End If

                    ' First is still Integer.MaxValue when no match is visible in the view, and
                    ' then the grid cursor is cleared instead.
                    If First < dsTemp.DefaultView.Count Then
                        grdMain.CurrentRowIndex = First
                        TR = CType(dsTemp.DefaultView.Item(First).Row, dsApplication.CodeDescriptionRow)
                    Else
                        grdMain.CurrentRowIndex = -1
                    End If
                End If

                ' On no match the text reverts to the last accepted value, the caret is moved no
                ' earlier than its end, and a beep signals the rejected keystroke.
                If Rows.Length <= 0 OrElse grdMain.CurrentRowIndex = -1 Then
                    Dim T As String = Convert.ToString(txtTitle.Tag)
                    If txtTitle.SelectionStart < T.Length Then txtTitle.SelectionStart = T.Length
                    If Not txtTitle.Text = T Then txtTitle.Text = T
                    DorraTia.Tools.MultiBeep()
                End If
            End If
        Else
            ' Empty input, or input equal to the previous text, puts the view back to the
            ' load-time filter.
            dsTemp.DefaultView.RowFilter = InitialFilter
        End If
        txtTitle.Tag = txtTitle.Text
    End Sub

    ''' <summary>
    ''' Returns a row only when exactly one row matches; zero or several matches give Nothing. The
    ''' search uses the same digit rule as typing but runs over the whole table, ignoring the view's
    ''' filter, with the text trimmed and escaped through AccSelect.EscapeLikeValue.
    ''' </summary>
    Public Function FindByText(ByVal Text As String) As dsApplication.CodeDescriptionRow
        If Me.DesignMode = True Then Return Nothing
        Dim dvTemp As DataView = CType(grdMain.DataSource, DataView)
        If dvTemp Is Nothing Then Return Nothing
        Dim dsTemp As dsApplication.CodeDescriptionDataTable = CType(dvTemp.Table, dsApplication.CodeDescriptionDataTable)
        If dsTemp Is Nothing Then Return Nothing

        Text = Text.Trim
        If Not Text = String.Empty Then

            Dim Rows() As dsApplication.CodeDescriptionRow

            If IsNumeric(Text.Substring(0, 1)) Then
                If SharedData.AppConfig.AccList.SearchAnywhere Then
                    Rows = CType(dsTemp.Select("Code like '%" & AccSelect.EscapeLikeValue(Text) & "%'", "Code"), dsApplication.CodeDescriptionRow())
                Else
                    Rows = CType(dsTemp.Select("Code like '" & AccSelect.EscapeLikeValue(Text) & "%'", "Code"), dsApplication.CodeDescriptionRow())
                End If
            Else
                Rows = CType(dsTemp.Select(Language.MakeFilterString("TitleNoSpace", Language.StandardText(Text, True, SharedData.AppConfig.Global.ChangeDigitShapes), Not SharedData.AppConfig.AccList.SearchAnywhere, SharedData.AppConfig.Global.SearchSeparator, False), "TitleNoSpace"), dsApplication.CodeDescriptionRow())
            End If

            If Rows.Length = 1 Then Return Rows(0)

        End If
        Return Nothing
    End Function


    ''' <summary>
    ''' Up, Down, PageUp and PageDown are thin wrappers that let callers move the grid cursor
    ''' without touching grdMain.
    ''' </summary>
    Public Sub Up()
        grdMain.MovePrev()
    End Sub

    Public Sub Down()
        grdMain.MoveNext()
    End Sub

    Public Sub PageDown()
        grdMain.MoveNextPage()
    End Sub

    Public Sub PageUp()
        grdMain.MovePrevPage()
    End Sub

    ''' <summary>
    ''' The getter goes from the current grid row's DataBoundItem, as a DataRowView, back to its
    ''' table row. The setter activates the row whose Code equals value.Code trimmed, or clears the
    ''' current cell for Nothing.
    ''' </summary>
    Public Property SelectedRow() As dsApplication.CodeDescriptionRow
        Get
            If Not grdMain.CurrentRow Is Nothing AndAlso Not grdMain.CurrentRow.DataBoundItem Is Nothing Then

                Return CType(CType(grdMain.CurrentRow.DataBoundItem, DataRowView).Row, dsApplication.CodeDescriptionRow)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As dsApplication.CodeDescriptionRow)
            If value IsNot Nothing Then
                grdMain.ActivateRow("Code='" & value.Code.Trim & "'")
            Else
                grdMain.CurrentCell = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' The hit test reads the current mouse position rather than the event arguments; double clicks
    ''' off a cell, or on a column bound to "selected", exit without choosing a row.
    ''' </summary>
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMain.DoubleClick
        If Me.DesignMode = True Then Exit Sub

        Dim newRow As dsApplication.CodeDescriptionRow
        If sender Is grdMain Then
            Dim hit As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(Control.MousePosition).X, grdMain.PointToClient(Control.MousePosition).Y)
            If hit.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(hit.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If

        newRow = SelectedRow
        If newRow IsNot Nothing Then
            RaiseEvent RowSelected(Me, New AccCodeDescriptionRowSelectEvent(newRow, True))
            Me.Close()
        End If
    End Sub


    ''' <summary>
    ''' The setting is shared, so ticking the box changes SearchAnywhere for every later search;
    ''' changes while the form is not visible are not written back.
    ''' </summary>
    Private Sub cbSearchAnyWhere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSearchAnyWhere.CheckedChanged
        If Me.DesignMode = True OrElse Me.Visible = False Then Exit Sub
        SharedData.AppConfig.AccList.SearchAnywhere = cbSearchAnyWhere.Checked
    End Sub

    Private Sub AccCodeDescriptionSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller's RowFilter must be set on the view before the form loads for it to become
        ' the base filter that searches build on.
        If Not grdMain.DataSource Is Nothing Then InitialFilter = CType(grdMain.DataSource, DataView).RowFilter
        cbSearchAnyWhere.Checked = SharedData.AppConfig.AccList.SearchAnywhere
    End Sub
#End Region

End Class
