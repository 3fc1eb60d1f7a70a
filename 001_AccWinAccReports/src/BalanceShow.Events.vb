' Drives the trial balance window once a BalancePanel has set it up. Show stores the panel; Load
' applies the saved column widths and calls ReloadBalance, which loads the table, rebinds the grid
' and recomputes both the totals and the marked sums. Totals count only top-level rows up to the
' current row, so they follow the cursor and the sort. Marks come from the Insert key, the
' select-all buttons or the search dialog, and RowSelected keeps their sums, added one row at a
' time or recounted in full. The ledger and goods book drill-downs, as well as printing, take
' their dates and ranges from the stored panel.
Imports AccWin.AccTools
Imports AccWinData.dsReports
Imports DorraTia

''' <summary>
''' Showing, totals, marking and drill-down of the trial balance window.
''' </summary>
Partial Public Class BalanceShow

    ''' <summary>
    ''' Opens the trial balance of the settings chosen on a BalancePanel.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As BalancePanel)
        ' Must be set before MyBase.Show raises Load, since ReloadBalance, printing and
        ' drill-downs all read the panel.
        _BalanceForm = ParentForm
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' Handler for the goods book windows that btnGoods_Click opens.
    ''' </summary>
    Private Sub frmBalanceShow_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    Private Sub BalanceShow_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
        ' Zero means no saved width. All six amount columns share one width, which FormClosing
        ' saves from dgcDebit.
        If My.Settings.NumberColumnWidth > 0 Then
            For Each c As DataGridViewColumn In New DataGridViewColumn() {dgcFirstDebit, dgcFirstCredit, dgcDebit, dgcCredit, dgcRemDebit, dgcRemCredit}
                c.Width = CInt(My.Settings.NumberColumnWidth)
            Next
        End If
        If My.Settings.AccCodeColumnWidth > 0 Then dgcCode.Width = My.Settings.AccCodeColumnWidth
        ReloadBalance()
    End Sub

    Private Sub ReloadBalance()
        Cursor = Cursors.WaitCursor
        lblComputing.Visible = True
        ' Refresh paints the label at once, since the load that follows runs on the UI thread
        ' before control returns to the message loop.
        lblComputing.Refresh()
        ' Without combined reports the panel lists no units: the balance is of the open company.
        If Not AccToolsSettings.UseCombinedReports AndAlso _BalanceForm.pnlList.Controls.Count = 0 Then _BalanceForm.pnlList.Controls.Add(New CheckBox With {.Tag = SharedData.MainConnection.Database, .Checked = True})
        LoadBalanceData()
        ' LoadBalanceData detaches the grid while it fills the table.
        grdMainNoAutoSize.DataSource = dsMain.AccBalanceReport
        lblComputing.Visible = False
        ' At first the totals cover every row of the view; CurrentCellChanged later limits them to
        ' the rows up to the current one.
        ComputeSums(dsMain.AccBalanceReport.DefaultView.Count - 1)
        ' Nothing asks for a full recount of the marked sums, which the freshly loaded table
        ' needs.
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Totals of the top-level accounts shown, up to row LastIndex; lower levels are already in
    ''' their parents' figures. Rows read from AccBalanceReport carry no Level: they lie below
    ''' the headings added for them.
    ''' </summary>
    Private Sub ComputeSums(ByVal LastIndex As Integer)
        ' The view, so the rows are counted in the order and under the filter that the grid shows.
        Dim View As DataView = dsMain.AccBalanceReport.DefaultView
        ' The first pass finds the smallest Level, and a null Level counts as Short.MaxValue, so
        ' with no Levels at all every row is top level. Levels 1, 1, 2 and null give TopLevel 1,
        ' and only the two level-1 rows are summed.
        Dim TopLevel As Integer = Integer.MaxValue
        For Each rv As DataRowView In View
            TopLevel = Math.Min(TopLevel, If(rv.Row.IsNull("Level"), Short.MaxValue, CInt(rv("Level"))))
        Next
        Dim Debit, Credit, RemDebit, RemCredit As Decimal, Items As Integer
        ' Math.Min keeps LastIndex inside the view; an empty view passes -1 and nothing is summed.
        For i As Integer = 0 To Math.Min(LastIndex, View.Count - 1)
            Dim r As AccBalanceReportRow = CType(View(i).Row, AccBalanceReportRow)
            If If(r.IsNull("Level"), Short.MaxValue, CInt(r.Level)) <> TopLevel Then Continue For
            Debit += r.Debit : Credit += r.Credit : RemDebit += r.RemDebit : RemCredit += r.RemCredit : Items += 1
        Next
        lblDebitSum.Value = Debit : lblCreditSum.Value = Credit
        lblDebitRemSum.Value = RemDebit : lblCreditRemSum.Value = RemCredit
        ' The net remainder goes on one side only: RemDebit 500 and RemCredit 200 show 300 as
        ' debit and 0 as credit.
        lblDebitRem.Value = Math.Max(RemDebit - RemCredit, 0) : lblCreditRem.Value = Math.Max(RemCredit - RemDebit, 0)
        lblItem.Text = Items.ToString
    End Sub

    Private Sub BalanceShow_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub BalanceShow_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The width of dgcDebit stands for all six amount columns at the next Load.
        My.Settings.NumberColumnWidth = dgcDebit.Width
        My.Settings.AccCodeColumnWidth = dgcCode.Width
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The ledger panel and the search dialog live as long as this window.
    ''' </summary>
    Private Sub BalanceShow_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        frmLedgerPanel.Dispose()
        frmSearch.Dispose()
    End Sub

    Private Sub BindingNavigator1_RefreshItems(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigator1.RefreshItems
        ' The move buttons step through marked rows through the grid, so they are re-enabled
        ' whatever the navigator set from its binding position.
        BindingNavigatorMoveFirstItem.Enabled = True
        BindingNavigatorMovePreviousItem.Enabled = True
        BindingNavigatorMoveNextItem.Enabled = True
        BindingNavigatorMoveLastItem.Enabled = True
        BindingNavigatorCountItem.Enabled = True
    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        grdMainNoAutoSize.MoveFirstSelected()
    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveLastItem.Click
        grdMainNoAutoSize.MoveLastSelected()
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveNextItem.Click
        grdMainNoAutoSize.MoveNextSelected()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        grdMainNoAutoSize.MovePrevSelected()
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    ''' <summary>
    ''' The current row, or Nothing when the list is empty.
    ''' </summary>
    Private Function CurrentBalanceRow() As AccBalanceReportRow
        ' CurrentRowIndex counts rows of the sorted and filtered view, so the row is read from
        ' DefaultView.
        If dsMain.AccBalanceReport.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Return Nothing
        Return CType(dsMain.AccBalanceReport.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccBalanceReportRow)
    End Function

    ''' <summary>
    ''' Opens the goods book of the current account over the balance's dates.
    ''' </summary>
    Private Sub btnGoods_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoods.Click, miGoods.Click
        Dim r As AccBalanceReportRow = CurrentBalanceRow()
        If r Is Nothing Then Exit Sub
        ' The trimmed code is looked up in the shared account list; an unknown code opens nothing.
        Dim Acc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(r.AccCode.Trim, False)
        If Acc Is Nothing Then Exit Sub
        ' A new panel and window are made on each click. The panel is not shown here: it holds the
        ' account and dates and is handed to frm.Show.
        Dim Panel As New WarehousePanel With {.MdiParent = MdiParent}
        Panel.SetDefaults()
        ' The account is given by its four level IDs, zero for the levels it lacks.
        Panel.acAccount.SetSelected(Acc.TotalID, Acc.ControlID, Acc.DetailID1, Acc.DetailID2)
        Panel.txtDateFrom.DateValue = _BalanceForm.txtDateFrom.DateValue
        Panel.txtDateTo.DateValue = _BalanceForm.txtDateTo.DateValue
        Dim frm As New WarehouseShow With {.MdiParent = MdiParent}
        AddHandler frm.ShowDocument, AddressOf frmBalanceShow_ShowDocument
        frm.Show(Panel)
    End Sub

    ''' <summary>
    ''' Printing is done by the panel, which tells continuous printing from the sender's name.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click, btnPrintContinues.Click
        ' The current sort and the description box go along, so the printout follows the screen
        ' order.
        _BalanceForm.PrintReport(sender, dsMain.AccBalanceReport.DefaultView.Sort, txtDescrition.Text)
    End Sub

    Private Sub btnReload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReload.Click, btnReload2.Click
        ReloadBalance()
        grdMainNoAutoSize.Focus()
    End Sub

    ''' <summary>
    ''' Marks the accounts that match the search dialog; marks already set stay.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click, miSearch.Click
        ' The dialog is reused between searches; anything but OK leaves the marks as they were.
        If frmSearch.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' 0=0 is always true, so each condition can be appended with AND.
        Dim Filter As String = "0=0"
        Dim Title As String = Language.StandardText(frmSearch.txtTitle.Text.Trim, , SharedData.AppConfig.Global.ChangeDigitShapes).Replace("'", "''")
        ' cbSearchFromStart drops the leading wildcard: abc gives Title LIKE 'abc%' instead of
        ' '%abc%'.
        If Title <> String.Empty Then Filter &= " AND Title LIKE '" & If(frmSearch.cbSearchFromStart.Checked, "", "%") & Title & "%'"
        ' Each entry holds the check box, two columns and the low and high boxes; a row matches
        ' when either column lies in the range.
        For Each Range As Object() In New Object()() {New Object() {frmSearch.cbByValue, "Debit", "Credit", frmSearch.txtValueFrom, frmSearch.txtValueTo},
                                                      New Object() {frmSearch.cbByRem, "RemDebit", "RemCredit", frmSearch.txtRemFrom, frmSearch.txtRemTo}}
            If Not CType(Range(0), CheckBox).Checked Then Continue For
            ' The invariant culture writes the decimal point as a dot, the form the DataTable
            ' expression parser reads, for example 1500.5.
            Dim Low As String = CDec(CType(Range(3), AccCurrency).Value).ToString(Globalization.CultureInfo.InvariantCulture)
            Dim High As String = CDec(CType(Range(4), AccCurrency).Value).ToString(Globalization.CultureInfo.InvariantCulture)
            ' From 1000 to 5000 on values adds " AND ((Debit >= 1000 AND Debit <= 5000) OR (Credit
            ' >= 1000 AND Credit <= 5000))".
            Filter &= String.Format(" AND (({0} >= {2} AND {0} <= {3}) OR ({1} >= {2} AND {1} <= {3}))", Range(1), Range(2), Low, High)
        Next
        ' Select runs on the table, so rows hidden by the view's filter are marked too; marks are
        ' only ever set here, never cleared.
        For Each r As AccBalanceReportRow In dsMain.AccBalanceReport.Select(Filter)
            r.Selected = True
        Next
        ' A full recount, since many rows may have changed at once.
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click, miSelect.Click
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectAll.Click
        grdMainNoAutoSize.SelectAll()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnselectAll.Click, btnUnselectAll2.Click
        grdMainNoAutoSize.UnSelectAll()
    End Sub

    ''' <summary>
    ''' Opens the ledger of the current account at its own level over the balance's range.
    ''' </summary>
    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowDoc.Click, miShowDoc.Click, miShowLedger.Click
        Dim r As AccBalanceReportRow = CurrentBalanceRow()
        If r Is Nothing Then Exit Sub
        Dim Acc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(r.AccCode.Trim, False)
        If Acc Is Nothing Then Exit Sub
        With frmLedgerPanel
            ' The account's own level: rows the balance reads carry no Level.
            .Type = If(Acc.DetailID2 > 0, AccTypes.BookType.DetailBook1, If(Acc.DetailID1 > 0, AccTypes.BookType.DetailBook, If(Acc.ControlID > 0, AccTypes.BookType.TransferBook, AccTypes.BookType.TotalBook)))
            .acAccount.SelectedRow = Acc
            .txtDateFrom.DateValue = _BalanceForm.txtDateFrom.DateValue
            .txtDateTo.DateValue = _BalanceForm.txtDateTo.DateValue
            ' Besides the dates, the document range and the choice between number and date are
            ' passed on.
            .txtDocFrom.Value = _BalanceForm.txtDocFrom.Value
            .txtDocTo.Value = _BalanceForm.txtDocTo.Value
            .rbByDocNo.IsChecked = _BalanceForm.rbByDocNo.IsChecked
            .rbByDate.IsChecked = Not _BalanceForm.rbByDocNo.IsChecked
            .MdiParent = MdiParent
            .ShowReport()
        End With
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowSelected.Click
        ' Toggles between marked rows only and all rows; the button text names what the next click
        ' will show.
        If dsMain.AccBalanceReport.DefaultView.RowFilter = String.Empty Then
            dsMain.AccBalanceReport.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            dsMain.AccBalanceReport.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub btnShowSellfactor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowSellfactor.Click
        lvShowSellfactor.Visible = Not lvShowSellfactor.Visible
    End Sub

    ''' <summary>
    ''' Item 0 checks the ten invoice kinds (1 to 10), item 11 clears them; the kinds checked are
    ''' kept as bits in lblShowSellfactorFlags, with item 12 as bit 1024.
    ''' </summary>
    Private Sub lvShowSellfactor_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles lvShowSellfactor.ItemChecked
        ' Needs 13 items: 0 for all, 1 to 10 for the kinds, 11 for none, 12 for the extra flag.
        If lvShowSellfactor.Items.Count < 13 Then Exit Sub
        If e.Item.Index = 0 AndAlso e.Item.Checked Then
            For i As Integer = 1 To 10 : lvShowSellfactor.Items(i).Checked = True : Next
            lvShowSellfactor.Items(11).Checked = False
        ElseIf e.Item.Index = 11 AndAlso e.Item.Checked Then
            For i As Integer = 0 To 10 : lvShowSellfactor.Items(i).Checked = False : Next
        ElseIf e.Item.Checked AndAlso e.Item.Index < 11 Then
            lvShowSellfactor.Items(11).Checked = False
        ElseIf e.Item.Index < 11 Then
            lvShowSellfactor.Items(0).Checked = False
        End If
        ' Item i sets bit i-1: items 1 and 3 checked give 1 Or 4 = 5; all ten give 1023.
        Dim Flag As Integer = 0
        For i As Integer = 1 To 10
            If lvShowSellfactor.Items(i).Checked Then Flag = Flag Or (1 << (i - 1))
        Next
        ' Setting Checked here raises ItemChecked again when the state changes; the nested call
        ' works out the same flags.
        If Flag = 0 Then
            lvShowSellfactor.Items(11).Checked = True
        ElseIf Flag = 1023 Then
            lvShowSellfactor.Items(0).Checked = True
        Else
            lvShowSellfactor.Items(11).Checked = False
            lvShowSellfactor.Items(0).Checked = False
        End If
        ' Item 12 lies outside all and none: all ten kinds plus item 12 give 1023 Or 1024 = 2047.
        If lvShowSellfactor.Items(12).Checked Then Flag = Flag Or &H400
        lblShowSellfactorFlags.Text = Flag.ToString
    End Sub

    Private Sub lblShowSellfactorFlags_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblShowSellfactorFlags.DoubleClick
        ' Each double-click switches the text between the back color and gold, hiding or showing
        ' the number.
        lblShowSellfactorFlags.ForeColor = If(lblShowSellfactorFlags.ForeColor = lblShowSellfactorFlags.BackColor, Color.Gold, lblShowSellfactorFlags.BackColor)
    End Sub

    Private Sub grdMainNoAutoSize_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.CurrentCellChanged
        ' Created skips calls made before the form exists; the totals run up to the current row,
        ' so moving down adds rows to them.
        If Created AndAlso grdMainNoAutoSize.CurrentRowIndex >= 0 Then ComputeSums(grdMainNoAutoSize.CurrentRowIndex)
    End Sub

    Private Sub grdMainNoAutoSize_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.Sorted
        ' Sorting changes which rows lie above the current one, so the totals are recomputed.
        grdMainNoAutoSize_CurrentCellChanged(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        Dim ht As DataGridView.HitTestInfo = grdMainNoAutoSize.HitTest(grdMainNoAutoSize.PointToClient(MousePosition).X, grdMainNoAutoSize.PointToClient(MousePosition).Y)
        ' A double-click in the Selected column only toggles the mark, and one outside a cell does
        ' nothing; any other cell opens the ledger.
        If ht.Type <> DataGridViewHitTestType.Cell OrElse grdMainNoAutoSize.Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_ExportStart(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportStart
        e.ExcelTitle = lblTitle.Text & " " & lblAccTitle.Text
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub grdMainNoAutoSize_ExportEnd(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportEnd
        Cursor = Cursors.Default
    End Sub

    Private Sub grdMainNoAutoSize_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles grdMainNoAutoSize.KeyPress
        ' A letter or digit moves to the search box and starts it with that character; Backspace
        ' empties it.
        If Char.IsLetterOrDigit(e.KeyChar) Then
            txtSearch.Focus()
            txtSearch.Text = e.KeyChar
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            txtSearch.Focus()
            txtSearch.Text = String.Empty
        End If
    End Sub

    Private Sub grdMainNoAutoSize_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles grdMainNoAutoSize.Paint
        ' Runs on every repaint, so the row buttons are enabled only while a current row exists.
        Dim HasRow As Boolean = CurrentBalanceRow() IsNot Nothing
        btnShowDoc.Enabled = HasRow
        btnSelect.Enabled = HasRow
        btnGoods.Enabled = HasRow
    End Sub

    ''' <summary>
    ''' Sums of the marked accounts; e is Nothing for a full recount, else one row changed
    ''' (Action True: it was marked and is now cleared).
    ''' </summary>
    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        If e Is Nothing Then
            lblSelDebitSum.Value = 0 : lblSelCreditSum.Value = 0
            For Each r As AccBalanceReportRow In dsMain.AccBalanceReport.Select("Selected")
                lblSelDebitSum.Value += r.RemDebit
                lblSelCreditSum.Value += r.RemCredit
            Next
        Else
            Dim r As AccBalanceReportRow = CType(e.Row, AccBalanceReportRow)
            ' Action True means the row was marked and is now cleared, so it is taken off: a sum
            ' of 300 less a row with RemDebit 100 leaves 200.
            Dim Sign As Integer = If(e.Action, -1, 1)
            lblSelDebitSum.Value += Sign * r.RemDebit
            lblSelCreditSum.Value += Sign * r.RemCredit
        End If
        lblSelDebitRem.Value = Math.Max(lblSelDebitSum.Value - lblSelCreditSum.Value, 0)
        lblSelCreditRem.Value = Math.Max(lblSelCreditSum.Value - lblSelDebitSum.Value, 0)
        BindingNavigatorCountItem.Text = grdMainNoAutoSize.SelectedCount.ToString
        ' When the last mark is cleared the panel hides, and its VisibleChanged drops the
        ' marked-only filter.
        pnlSelectionSum.Visible = grdMainNoAutoSize.IsAnySelected
    End Sub

    Private Sub miSaveExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miSaveExcel.Click
        grdMainNoAutoSize.ExcelExport()
    End Sub

    Private Sub miShowFull_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miShowFull.Click
        ' pnlUp always follows pnlDown; the menu text names the mode the next click switches to.
        pnlDown.Visible = Not pnlDown.Visible
        pnlUp.Visible = pnlDown.Visible
        miShowFull.Text = If(pnlDown.Visible, "نمایش تمام صفحه لیست", "نمایش عادی لیست")
    End Sub

    ''' <summary>
    ''' Hiding the sums also drops the marked-only filter.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pnlSelectionSum.VisibleChanged
        If Not pnlSelectionSum.Visible Then
            dsMain.AccBalanceReport.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged, txtSearch2.TextChanged
        ' sender is an Object, so Text and OnSorted are late bound and resolved on whichever
        ' search box raised the event.
        grdMainNoAutoSize.RowsFilter(sender.Text, sender.OnSorted)
    End Sub
End Class
