' Handles the electronic ledger form's events for choosing a period, reloading, marking rows,
' searching, exporting and moving between marked rows. The period radio buttons, cbMah and
' cbDateSync all go through SyncDates, which rewrites the date boxes only while cbDateSync is
' checked. The view's row filter toggles between _EndDateFilter and the marked-only "Selected"
' filter. btnShowSelected_Click and pnlSelectionSum_VisibleChanged both keep btnShowSelected's
' caption in step with that filter. The navigator buttons step through the marked rows of
' grdMainNoAutoSize instead of the binding position.
Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' Period choice, reload, marking, search and export of the electronic ledger.
''' </summary>
Partial Public Class LedgerElectronic

    Private Sub LedgerElectronic_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The selection and size handlers run once with no sender so the panels start in step with
        ' the grid before any user action.
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
        grdMainNoAutoSize.SetSelectRowsColor()
        LedgerElectronic_SizeChanged(Nothing, Nothing)
    End Sub

    Private Sub LedgerElectronic_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The date column's width is kept for the next opening.
        My.Settings.DateColumnWidth = dgcDate.Width
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' With cbDateSync checked, the date range follows the period chosen: the whole year, a
    ''' season or the month in cbMah, of the year of the start date.
    ''' </summary>
    Private Sub SyncDates()
        If Not cbDateSync.Checked Then Exit Sub
        ' The year comes from the start date, so the chosen period lies in the year already shown.
        Dim Y As Integer = txtDateFrom.DateValue.Year
        ' rbAll keeps these defaults, the whole year, as does rbMah with no month chosen; only one
        ' radio button is checked, so at most one line below changes them.
        Dim FirstMonth As Integer = 1, Months As Integer = 12
        If rbBahar.IsChecked Then FirstMonth = 1 : Months = 3
        If rbTabestan.IsChecked Then FirstMonth = 4 : Months = 3
        If rbPaeez.IsChecked Then FirstMonth = 7 : Months = 3
        If rbZemestan.IsChecked Then FirstMonth = 10 : Months = 3
        If rbMah.IsChecked AndAlso cbMah.SelectedIndex >= 0 Then FirstMonth = cbMah.SelectedIndex + 1 : Months = 1
        ' The end is the day before the next period starts, so month lengths never need to be
        ' known. For rbZemestan, 10+3 = 13 > 12, so the next start is 1/1 of Y+1 and the end is
        ' the last day of month 12. For rbTabestan, the end is the day before Y/7/1.
        Dim NextStart As PersianDate = If(FirstMonth + Months > 12, New PersianDate(Y + 1, 1, 1), New PersianDate(Y, FirstMonth + Months, 1))
        txtDateFrom.DateValue = New PersianDate(Y, FirstMonth, 1)
        txtDateTo.DateValue = New PersianDate(NextStart.GeorgianValue.AddDays(-1))
    End Sub

    Private Sub rbPeriod_ToggleStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbAll.ToggleStateChanged, rbBahar.ToggleStateChanged, rbTabestan.ToggleStateChanged, rbPaeez.ToggleStateChanged, rbZemestan.ToggleStateChanged, rbMah.ToggleStateChanged
        cbMah.Enabled = rbMah.IsChecked
        SyncDates()
    End Sub

    Private Sub cbMah_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbMah.SelectedIndexChanged, cbDateSync.CheckedChanged
        SyncDates()
    End Sub

    ''' <summary>
    ''' A new grouping is loaded at once.
    ''' </summary>
    Private Sub cbBriefByDate_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbBriefByDate.SelectedIndexChanged
        ' Created keeps the reload from running while the form is still being built.
        If Created Then btnReload_Click(sender, e)
    End Sub

    Private Sub btnReload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReload.Click
        ' The sums run after the load so they see the new rows.
        LoadReport()
        SumUptoLocation()
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowSelected.Click
        ' Comparing the current filter with _EndDateFilter tells which view is showing.
        If dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter Then
            ' "Selected" keeps only rows whose Selected column is true.
            dsMain.AccDocumentGoods.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "نمای&ش همه"
        Else
            dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter
            btnShowSelected.Text = "نمایش انتخاب &شده‌ها"
        End If
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnselectAll.Click
        grdMainNoAutoSize.UnSelectAll()
    End Sub

    Private Sub btnTaxExportExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTaxExportExcel.Click
        grdMainNoAutoSize.ExportExcel("ElectronicBooks", True, grdMainNoAutoSize.IsAnySelected)
    End Sub

    Private Sub btnTaxExportCSV_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTaxExportCSV.Click
        grdMainNoAutoSize.ExportCSV("ElectronicBooks", True, grdMainNoAutoSize.IsAnySelected)
    End Sub

    Private Sub miCreateExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miCreateExcel.Click
        grdMainNoAutoSize.ExcelExport()
    End Sub

    Private Sub miExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miExit.Click
        Close()
    End Sub

    Private Sub miSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub miShowDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miShowFull_Click(ByVal sender As Object, ByVal e As EventArgs) Handles miShowFull.Click
        pnlDown.Visible = Not pnlDown.Visible
        pnlUp.Visible = pnlDown.Visible
        miShowFull.Text = If(pnlDown.Visible, "نمایش تمام صفحه لیست", "نمایش عادی لیست")
    End Sub

    ''' <summary>
    ''' Hiding the sums also drops the marked-only filter.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles pnlSelectionSum.VisibleChanged
        ' Returning to _EndDateFilter keeps the list from showing only marked rows once their sums
        ' are hidden.
        If Not pnlSelectionSum.Visible AndAlso dsMain.AccDocumentGoods.DefaultView.RowFilter <> _EndDateFilter Then
            dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter
            btnShowSelected.Text = "نمایش انتخاب &شده‌ها"
        End If
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtSearch.TextChanged
        ' sender is late-bound here; it is txtSearch, the only source of this event.
        grdMainNoAutoSize.RowsFilter(sender.Text, sender.OnSorted)
    End Sub

    Private Sub grdMainNoAutoSize_ExportStart(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportStart
        e.ExcelTitle = Text
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub BindingNavigator1_RefreshItems(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigator1.RefreshItems
        ' The buttons are enabled again after every refresh, because they move through marked
        ' rows, not the binding position the navigator judges them by.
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
End Class
