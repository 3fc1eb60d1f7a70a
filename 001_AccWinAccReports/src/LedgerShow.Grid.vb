' Ledger window event handlers that pass its loaded table dsMain.AccDocumentGoods, the grid and
' its labels to the shared LedgerGrid helpers for painting, sorting, selection sums, printing and
' label sizing. The two Show overloads record whether the window was opened from a LedgerPanel or
' a DocSearchPanel, and that choice steers later steps. ComputeDocSearchFilter turns the search
' panel into a parameterised WHERE clause on daDocumentGoods' select command. btnSearch_Click
' marks matching lines in the already loaded table through a DataTable filter expression.
' btnGoods_Click opens a goods book for the current line and relays its document requests through
' this window's ShowDocument event.
Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' Grid, key and size handlers of the ledger window, as in its sibling LedgerElectronic, and the
''' Show forms the panels open it with.
''' </summary>
Partial Public Class LedgerShow

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMainNoAutoSize.Paint
        LedgerGrid.GridPaint(dsMain.AccDocumentGoods, grdMainNoAutoSize, btnPrint, btnSelect, btnShowDoc)
    End Sub

    Private Sub grdMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdMainNoAutoSize.KeyPress
        LedgerGrid.GridKeyPress(e, txtSearch)
    End Sub

    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.CurrentCellChanged
        ' SumUptoLocation runs only once the window exists and is visible, so cell changes raised
        ' before then are ignored.
        If Me.Created AndAlso Visible Then SumUptoLocation()
    End Sub

    Private Sub grdMain_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.Sorted
        ' Static, so it keeps the previous sort expression between Sorted events. The Shift
        ' handling in LedgerGrid.SortAndMark merges the new column with it.
        Static Dim PrevSort As String = ""
        LedgerGrid.SortAndMark(dsMain.AccDocumentGoods, lblShift, PrevSort, LastNumber)
    End Sub

    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As AccWin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        ' btnSearch_Click also calls this with Nothing for sender and e to refresh the selection
        ' totals after it marks lines, so e can be Nothing here.
        LedgerGrid.SumSelected(dsMain.AccDocumentGoods, grdMainNoAutoSize, e, lblSelDebitSum, lblSelCreditSum, lblSelDebitItem, lblSelCreditItem,
                               lblSelDebitRem, lblSelCreditRem, lblSelTotalItem, pnlSelectionSum, BindingNavigatorCountItem)
    End Sub

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        ' The document opens only when LedgerGrid.DoubleClickOpens accepts the click, so the
        ' ShowDoc button and the double-click share one path.
        If LedgerGrid.DoubleClickOpens(sender, grdMainNoAutoSize) Then btnShowDoc_Click(sender, e)
    End Sub

    Private Sub LedgerShow_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub btnShowDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        Dim CurrentRecord As dsReports.AccDocumentGoodsRow = LedgerGrid.DocumentRow(dsMain.AccDocumentGoods, grdMainNoAutoSize)
        ' DocumentRow can give Nothing, for example when no line is current; nothing is raised
        ' then.
        If CurrentRecord Is Nothing Then Exit Sub
        ' The event carries both the voucher ID and the line's ItemID, so the listener can open
        ' the voucher at this line.
        RaiseEvent ShowDocument(Me, New ShowDocEvent(CurrentRecord.ID, CurrentRecord.ItemID, ShowDocEvent.FormType.Documnet))
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' The Select button sends an Insert key press to the grid, so the grid's own Insert
        ' handling does the marking and raises RowSelected.
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The balance brought forward and the typed description go with the print, so the report
        ' can start from the earlier period's sums.
        LedgerGrid.PrintLedger(dsMain.AccDocumentGoods, pnlSelectionSum, SumCreditPrev, SumDebitPrev, MdiParent, txtDescription.Text)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    Private Sub LedgerShow_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Static keeps MaxSum across SizeChanged events, and FitAmountLabels gets it by reference
        ' each time the window is resized.
        Static MaxSum As Decimal
        LedgerGrid.FitAmountLabels(Me, MaxSum, lblTotalItem, Label20, Label21, Label22, Label23, lblDebitSum, lblCreditSum, lblDebitRem, lblCreditRem,
                                   lblSelDebitSum, lblSelCreditSum, lblSelDebitRem, lblSelCreditRem)
    End Sub

    ''' <summary>
    ''' Opens the ledger of the accounts chosen on a LedgerPanel; ShowFactorNum adds the invoice
    ''' numbers to the journal, PreSelectItems are marked once loaded.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As LedgerPanel, ByVal ShowFactorNum As Boolean, ByVal PreSelectItems As Long())
        ' The fields are set before MyBase.Show, so they are already in place when Show raises the
        ' form's Load and Shown events.
        _LedgerForm = ParentForm
        _ShowFactorNum = ShowFactorNum
        _PreSelectItems = PreSelectItems
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' Opens the lines that the voucher search on a DocSearchPanel finds.
    ''' </summary>
    Public Overloads Sub Show(ByVal SearchForm As DocSearchPanel, ByVal PreSelectItems As Long())
        ' _LedgerForm is left unset here, so btnGoods_Click keeps the goods panel's default dates
        ' for a window opened from a search.
        _SearchForm = SearchForm
        _PreSelectItems = PreSelectItems
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' The WHERE text of the voucher search on _SearchForm, its values as parameters of
    ''' daDocumentGoods' command. A search has no earlier period, so Filter1 stays empty.
    ''' </summary>
    Private Sub ComputeDocSearchFilter(ByRef Filter As String, ByRef Filter1 As String)
        Filter1 = String.Empty
        With _SearchForm
            Dim p As SqlClient.SqlParameterCollection = daDocumentGoods.SelectCommand.Parameters
            ' Each call adds the same parameter names again, so the old ones are cleared first to
            ' avoid duplicates on the command.
            p.Clear()
            Filter = "DocDate >= @DateFrom AND DocDate < @DateTo AND Number BETWEEN @NumberFrom AND @NumberTo" &
                     " AND UserNumber BETWEEN @UserFrom AND @UserTo AND (Debit BETWEEN @ValueFrom AND @ValueTo OR Credit BETWEEN @ValueFrom AND @ValueTo)"
            p.AddWithValue("@DateFrom", .txtDateFrom.DateValue.GeorgianValue.Date)
            ' One day is added to the end date because the filter uses DocDate < @DateTo; this
            ' keeps every line of the last day, whatever its time.
            p.AddWithValue("@DateTo", .txtDateTo.DateValue.GeorgianValue.Date.AddDays(1))
            p.AddWithValue("@NumberFrom", CLng(.txtNumberFrom.Value)) : p.AddWithValue("@NumberTo", CLng(.txtNumberTo.Value))
            p.AddWithValue("@UserFrom", CLng(.txtUserFrom.Value)) : p.AddWithValue("@UserTo", CLng(.txtUserTo.Value))
            p.AddWithValue("@ValueFrom", CDec(.txtValueFrom.Value)) : p.AddWithValue("@ValueTo", CDec(.txtValueTo.Value))
            ' Voucher kinds by Flags: 0 note, 1 normal, 2 opening, 3 closing.
            Dim Kinds As String = String.Empty
            If .cbNote.IsChecked Then Kinds &= ",0"
            If .cbNormal.IsChecked Then Kinds &= ",1"
            If .cbInitial.IsChecked Then Kinds &= ",2"
            If .cbEnd.IsChecked Then Kinds &= ",3"
            ' With Note and Normal checked, Kinds is ",0,1" and the clause becomes Flags IN (0,1).
            ' With nothing checked it becomes IN (-1), which none of the four kinds uses, so no
            ' line is found.
            Filter &= " AND Flags IN (" & If(Kinds = String.Empty, "-1", Kinds.Substring(1)) & ")"
            If .cbPermanent.IsChecked Then Filter &= " AND IsPermanent = 1"
            If .cbItemDescription.IsChecked Then
                Filter &= " AND Description LIKE @ItemDescription"
                ' The search text is wrapped in % so it matches anywhere. It is passed as a
                ' parameter, so quotes in it need no escaping.
                p.AddWithValue("@ItemDescription", "%" & .txtItemDescription.Text.Trim & "%")
            End If
            If .cbAccDescription.IsChecked Then
                Filter &= " AND AccTitle LIKE @AccDescription"
                p.AddWithValue("@AccDescription", "%" & .txtAccDescription.Text.Trim & "%")
            End If
            If .cbDocDescription.IsChecked Then
                ' Voucher descriptions are held on AccDocHeader, so lines are matched through
                ' their header's ID. NOLOCK reads the header table without taking shared locks.
                Filter &= " AND ID IN (SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Description LIKE @DocDescription)"
                p.AddWithValue("@DocDescription", "%" & .txtDocDescription.Text.Trim & "%")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Marks the lines that match the search dialog; marks already set stay.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        Using frm As New LedgerSearch
            If frm.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' Starting with "0=0" lets every optional condition below be added with a plain "
            ' AND".
            Dim Filter As String = "0=0"
            ' The text is normalised by Language.StandardText with the digit-shape setting. Single
            ' quotes are doubled because the text is placed inside a quoted literal of a DataTable
            ' filter expression.
            Dim Text As String = Language.StandardText(frm.txtDescription.Text.Trim, , SharedData.AppConfig.Global.ChangeDigitShapes).Replace("'", "''")
            ' cbSearchFromStart drops the leading %, so "abc" gives LIKE 'abc%' (starts with)
            ' instead of '%abc%' (anywhere).
            If Text <> String.Empty Then Filter &= " AND Description LIKE '" & If(frm.cbSearchFromStart.IsChecked, "", "%") & Text & "%'"
            If frm.cbByNumber.IsChecked Then Filter &= " AND Number >= " & frm.txtNumFrom.Value & " AND Number <= " & frm.txtNumTo.Value
            If frm.cbByDate.IsChecked Then
                ' DataTable filter expressions take dates between # in month/day/year form, so the
                ' invariant culture is used; the end is the next day and the comparison is
                ' exclusive, as in ComputeDocSearchFilter.
                Filter &= " AND DocDate >= #" & frm.txtDateFrom.DateValue.GeorgianValue.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) &
                          "# AND DocDate < #" & frm.txtDateTo.DateValue.GeorgianValue.Date.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
            End If
            If frm.cbByValue.IsChecked Then
                ' Invariant formatting keeps "." as the decimal separator in the filter text
                ' whatever the user's culture, e.g. 1500.5 stays "1500.5".
                Dim Low As String = CDec(frm.txtValueFrom.Value).ToString(Globalization.CultureInfo.InvariantCulture)
                Dim High As String = CDec(frm.txtValueTo.Value).ToString(Globalization.CultureInfo.InvariantCulture)
                Filter &= " AND ((Debit >= " & Low & " AND Debit <= " & High & ") OR (Credit >= " & Low & " AND Credit <= " & High & "))"
            End If
            ' Matching lines are only ever set to Selected, never cleared, so marks from earlier
            ' searches or manual selection stay.
            For Each r As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods.Select(Filter)
                r.Selected = True
            Next
            grdMainNoAutoSize_RowSelected(Nothing, Nothing)
        End Using
    End Sub

    Private Sub frmGoods_ShowDocument(ByVal sender As Object, ByVal e As ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the goods book of the current line's account over the ledger's dates.
    ''' </summary>
    Private Sub btnGoods_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoods.Click
        ' An empty view or no current row would make the DefaultView lookup below fail, so the
        ' handler stops.
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub
        ' CurrentRowIndex counts rows of DefaultView, the sorted order the grid shows, so the row
        ' is read from the view and not from the table's Rows.
        Dim r As AccWinData.dsReports.AccDocumentGoodsRow = CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccWinData.dsReports.AccDocumentGoodsRow)
        Dim Panel As New WarehousePanel With {.MdiParent = MdiParent}
        Panel.SetDefaults()
        Panel.acAccount.SetSelected(r.TotalID, r.ControlID, r.DetailID1, r.DetailID2)
        ' Dates are copied only when the window came from a LedgerPanel; otherwise the values set
        ' by SetDefaults remain.
        If _LedgerForm IsNot Nothing Then
            Panel.txtDateFrom.DateValue = _LedgerForm.txtDateFrom.DateValue
            Panel.txtDateTo.DateValue = _LedgerForm.txtDateTo.DateValue
        End If
        Dim frm As New WarehouseShow With {.MdiParent = MdiParent}
        ' The goods book's document requests are raised again from this window, so whoever listens
        ' to the ledger also opens the documents picked there.
        AddHandler frm.ShowDocument, AddressOf frmGoods_ShowDocument
        frm.Show(Panel)
    End Sub
End Class
