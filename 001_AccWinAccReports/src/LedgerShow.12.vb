Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' Grid, key and size handlers of the ledger window, as in its sibling LedgerElectronic, and the
''' Show forms the panels open it with.
''' </summary>
Partial Public Class LedgerShow

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMainNoAutoSize.Paint
        If dsMain.AccDocumentGoods.DefaultView.Count > 0 AndAlso CType(grdMainNoAutoSize, DataGridView).CurrentRow IsNot Nothing AndAlso grdMainNoAutoSize.CurrentRowIndex >= 0 Then
            ' Keeps the current row index from running past the number of rows in the view.
            If grdMainNoAutoSize.CurrentRowIndex > dsMain.AccDocumentGoods.DefaultView.Count Then grdMainNoAutoSize.CurrentRowIndex = dsMain.AccDocumentGoods.DefaultView.Count
            btnSelect.Enabled = True
            btnShowDoc.Enabled = True
        Else
            ' Print is only disabled here, never enabled. Select and Show Document follow whether
            ' a current row exists.
            btnPrint.Enabled = False
            btnSelect.Enabled = False
            btnShowDoc.Enabled = False
        End If
    End Sub

    Private Sub grdMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdMainNoAutoSize.KeyPress
        ' A letter or digit typed in the grid moves focus to the search box and starts the search
        ' with that character. Backspace clears the search.
        If Char.IsLetterOrDigit(e.KeyChar) Then
            txtSearch.Focus()
            txtSearch.Text = e.KeyChar
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            txtSearch.Focus()
            txtSearch.Text = String.Empty
        End If
    End Sub

    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.CurrentCellChanged
        ' The running sum is skipped until the form is created and visible, so it does not run
        ' while the form is loading.
        If Me.Created AndAlso Visible Then SumUptoLocation()
    End Sub

    Private Sub grdMain_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.Sorted
        ' Static, so it keeps the previous sort expression between Sorted events. The Shift
        ' handling below merges the new column with it.
        Static Dim q As String = ""
        Dim dr As dsReports.AccDocumentGoodsRow

        ' Old highlights must be cleared first. Otherwise rows balanced under the previous order
        ' would stay red.
        For Each dr In dsMain.AccDocumentGoods.Select("not ForeColor is null")
            dr.SetForeColorNull()
        Next
        If My.Computer.Keyboard.ShiftKeyDown Then
            'ثانوی هستیم: ابتدا مرتب شده است و شیفت نگه داشته می شود تا مجدد مرتب شود
            If q <> "" Then 'آیا مرتب کردن اول هست؟اگر شرط صحیح نباشد، مرتب کردن اول است و صرفا مرتب شده و شیفت چک می شود اما لزومی ندارد دوباره خطی بر جدول کشیده شود
                'اگر سورت ستون قبلی با ستون فعلی یکی نباشد اصلا کار کند
                If dsMain.AccDocumentGoods.DefaultView.Sort.IndexOf(q) < 0 Then
                    ' The clicked column is already one of the keys. Its direction is flipped in
                    ' place instead of adding it again.
                    If q.Contains(dsMain.AccDocumentGoods.DefaultView.Sort) Then
                        If q.Contains(", " & dsMain.AccDocumentGoods.DefaultView.Sort & ",") Then
                            'ستون فعلی(دو ستون) با ستون فعلی جابجا شود
                            dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(", " & dsMain.AccDocumentGoods.DefaultView.Sort & ",", " ," & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,")
                        ElseIf q.Contains(", " & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی(دوستون) با ستون فعلی جابجا شود
                            dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(", " & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,", ", " & dsMain.AccDocumentGoods.DefaultView.Sort & ",")
                        ElseIf q.Contains(dsMain.AccDocumentGoods.DefaultView.Sort & ",") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(dsMain.AccDocumentGoods.DefaultView.Sort & ",", dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,")
                        ElseIf q.Contains(dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,", dsMain.AccDocumentGoods.DefaultView.Sort & ",")
                        ElseIf q.EndsWith(", " & dsMain.AccDocumentGoods.DefaultView.Sort) Then
                            ' The column is the last key, so it toggles between ascending and
                            ' DESC.
                            If dsMain.AccDocumentGoods.DefaultView.Sort.EndsWith(" DESC") Then
                                dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(", " & dsMain.AccDocumentGoods.DefaultView.Sort, ", " & dsMain.AccDocumentGoods.DefaultView.Sort.Substring(0, dsMain.AccDocumentGoods.DefaultView.Sort.Length - 4))
                            Else
                                dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(", " & dsMain.AccDocumentGoods.DefaultView.Sort, ", " & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC")
                            End If
                        ElseIf q.EndsWith(", " & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            dsMain.AccDocumentGoods.DefaultView.Sort = q.Replace(", " & dsMain.AccDocumentGoods.DefaultView.Sort & " DESC,", ", " & dsMain.AccDocumentGoods.DefaultView.Sort)
                        End If
                    Else
                        ' With Ctrl, the clicked column becomes the primary key ahead of the
                        ' earlier keys. Without Ctrl, it is added as the lowest-priority key.
                        If My.Computer.Keyboard.CtrlKeyDown Then
                            dsMain.AccDocumentGoods.DefaultView.Sort &= ", " & q
                        Else
                            dsMain.AccDocumentGoods.DefaultView.Sort = q & ", " & dsMain.AccDocumentGoods.DefaultView.Sort
                        End If
                    End If
                End If
            End If
            ' The Shift hint is hidden while a combined sort is in progress. It is shown again
            ' after a plain single-column sort.
            lblShift.Visible = False
        Else
            lblShift.Visible = True
        End If

        q = dsMain.AccDocumentGoods.DefaultView.Sort
        ' [ItemID] is appended after q is saved, so q holds only the user's keys. ItemID is the
        ' final tie-breaker: rows with equal keys keep a fixed order, and the running-balance
        ' highlight does not change between identical sorts.
        If dsMain.AccDocumentGoods.DefaultView.Sort.IndexOf("[ItemID]") < 0 Then
            If dsMain.AccDocumentGoods.DefaultView.Sort = String.Empty Then
                dsMain.AccDocumentGoods.DefaultView.Sort &= "[ItemID]"
            Else
                dsMain.AccDocumentGoods.DefaultView.Sort &= ", [ItemID]"
            End If
        End If

        ' An empty view gives -1, so the loop below does not run.
        LastNumber = dsMain.AccDocumentGoods.DefaultView.Count - 1
        Dim sumCr As Long = 0
        Dim sumDb As Long = 0
        Dim LastDRRow As dsReports.AccDocumentGoodsRow = Nothing

        ' Debit and credit are summed in view order. A row turns red when the running debit equals
        ' the running credit, meaning the list balances up to that row. Example: debits 100, 0 and
        ' credits 0, 100 highlight only the second row. A leading row with zero debit and zero
        ' credit is also red, since 0 = 0.
        For i As Integer = 0 To LastNumber
            dr = dsMain.AccDocumentGoods.DefaultView(i).Row

            sumDb += dr.Debit
            sumCr += dr.Credit

            If sumCr = sumDb Then
                dr.ForeColor = Color.Red.ToArgb
            End If
        Next i

    End Sub

    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As AccWin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        ' With no event argument, the selection totals are rebuilt from every row whose Selected
        ' is true. Otherwise the totals are adjusted for one row only.
        If e Is Nothing Then
            'محاسبه مقدار اول
            Dim SumDebit As Decimal = 0
            Dim SumCredit As Decimal = 0
            Dim ItemDebit As Integer = 0
            Dim ItemCredit As Integer = 0
            For Each dr As dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods.Select("Selected")
                SumDebit += dr.Debit
                SumCredit += dr.Credit

                ' A row with both debit and credit counts on both sides. The total item count can
                ' then exceed the number of selected rows.
                If dr.Debit > 0 Then ItemDebit += 1
                If dr.Credit > 0 Then ItemCredit += 1
            Next

            lblSelDebitSum.Value = SumDebit
            lblSelCreditSum.Value = SumCredit
            lblSelDebitItem.Value = ItemDebit
            lblSelCreditItem.Value = ItemCredit
        Else
            Dim dr As dsReports.AccDocumentGoodsRow
            dr = e.Row
            ' A true Action takes the row out of the totals. A false Action adds it.
            If e.Action Then
                lblSelDebitSum.Value -= dr.Debit
                lblSelCreditSum.Value -= dr.Credit
                If dr.Debit > 0 Then
                    lblSelDebitItem.Value -= 1
                End If
                If dr.Credit > 0 Then
                    lblSelCreditItem.Value -= 1
                End If
            Else
                lblSelDebitSum.Value += dr.Debit
                lblSelCreditSum.Value += dr.Credit
                If dr.Debit > 0 Then
                    lblSelDebitItem.Value += 1
                End If
                If dr.Credit > 0 Then
                    lblSelCreditItem.Value += 1
                End If
            End If
        End If

        BindingNavigatorCountItem.Text = grdMainNoAutoSize.SelectedCount

        ' Only one remainder is nonzero. Example: debit 500 and credit 300 give debit remainder
        ' 200 and credit remainder 0. Equal sums give zero on both sides.
        If lblSelDebitSum.Value > lblSelCreditSum.Value Then
            lblSelDebitRem.Value = lblSelDebitSum.Value - lblSelCreditSum.Value
            lblSelCreditRem.Value = 0
        Else
            lblSelDebitRem.Value = 0
            lblSelCreditRem.Value = lblSelCreditSum.Value - lblSelDebitSum.Value
        End If

        lblSelTotalItem.Value = lblSelDebitItem.Value + lblSelCreditItem.Value
        ' The panel stays hidden while both selected sums are zero.
        pnlSelectionSum.Visible = lblSelDebitSum.Value + lblSelCreditSum.Value <> 0
    End Sub

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        If sender Is grdMainNoAutoSize Then
            ' Double-clicks outside a cell, or on the Selected checkbox column, do not open the
            ' document. Calls from any other sender open it directly.
            Dim ht As DataGridView.HitTestInfo = CType(grdMainNoAutoSize, DataGridView).HitTest(grdMainNoAutoSize.PointToClient(Control.MousePosition).X, grdMainNoAutoSize.PointToClient(Control.MousePosition).Y)
            If ht.Type <> DataGridViewHitTestType.Cell OrElse CType(grdMainNoAutoSize, DataGridView).Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub LedgerShow_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub btnShowDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        If AccTools.AccToolsSettings.UseCombinedReports Then Exit Sub
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRow Is Nothing OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub

        Dim CurrentRecord As dsReports.AccDocumentGoodsRow = CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, dsReports.AccDocumentGoodsRow)
        If CurrentRecord.ID <= 0 Then Exit Sub
        RaiseEvent ShowDocument(Me, New ShowDocEvent(CurrentRecord.ID, CurrentRecord.ItemID, ShowDocEvent.FormType.Documnet))
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintForm As New AccTools.PrinterOptions
        With PrintForm
            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .gbPrintRegion.Enabled = True
            .gbSortOn.Enabled = True
            Select Case AccTools.AccToolsSettings.ReportPaperOrient
                Case 1 : .Paper = AccTools.PrinterOptions.PaperType.Dok
                Case 2 : .Paper = AccTools.PrinterOptions.PaperType.A4
                Case 3 : .Paper = AccTools.PrinterOptions.PaperType.Lib
            End Select
            If pnlSelectionSum.Visible Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If
            Dim FixedRows As Boolean = False
            FixedRows = SharedData.AppConfig.Global.LedgerDailyRowsFixed
            If FixedRows Then
                .MultiLine = False
                Dim DailyRow As Integer = SharedData.AppConfig.Global.LedgerDailyRows
                If DailyRow < 20 Then .Paper = AccTools.PrinterOptions.PaperType.A4
            End If
            If SharedData.AppConfig.Global.BookShowRowInPage AndAlso .UseAlternate Then
                .UseAlternate = False
                .Note = "توجه: انتخاب همزمان «استفاده از زمینه متفاوت برای سطرهای زوج و فرد» و «نمایش ردیف در صفحه» مشکلاتی دارد. لذا گزینه مذکور از انتخاب خارج شده است."
            End If
            If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End With

        Dim FrmPrint As New LedgerPrint
        Dim ReportTitle As String = String.Empty
        Dim Filter1 As String = String.Empty
        Dim Filter2 As String = String.Empty
        Dim Filter3 As String = String.Empty
        Dim Filter4 As String = String.Empty
        If PrintForm.rbSortAsDefault.IsChecked Then dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
        FrmPrint.ShowReport(ReportTitle, dsMain.AccDocumentGoods, Filter1, Filter2, Filter3, Filter4, PrintForm, SumCreditPrev, SumDebitPrev, MdiParent, False, False, False, txtDescription.Text)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    Private Sub LedgerShow_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        ' Four equal columns share the space left of lblTotalItem after 150 pixels are held back.
        ' For example, Left = 750 gives (750 - 150) / 4 = 150. The "/" yields a Double that is
        ' rounded to Integer on assignment.
        Dim labelwidth As Integer = (lblTotalItem.Left - 150) / 4
        ' The width is clamped to 101..250, so narrow windows still get 101-pixel labels.
        If labelwidth > 250 Then labelwidth = 250
        If labelwidth < 101 Then labelwidth = 101
        ' Label20 holds the width that was last applied. Resizes that leave the column width
        ' unchanged skip both the relayout and the font check.
        If Label20.Width <> labelwidth Then
            Label20.Width = labelwidth
            Label21.Width = labelwidth
            Label22.Width = labelwidth
            Label23.Width = labelwidth
            lblDebitSum.Width = labelwidth
            lblCreditSum.Width = labelwidth
            lblDebitRem.Width = labelwidth
            lblCreditRem.Width = labelwidth
            lblSelDebitSum.Width = labelwidth
            lblSelCreditSum.Width = labelwidth
            lblSelDebitRem.Width = labelwidth
            lblSelCreditRem.Width = labelwidth
            ' A Static local keeps its value across calls for this form instance. It holds the
            ' largest sum already measured, starting at 0.
            Static mx As Decimal
            ' Text is measured only when a sum exceeds every earlier value. The font is only ever
            ' made smaller here, never larger.
            If lblDebitSum.Value > mx OrElse lblCreditSum.Value > mx Then
                Using gr = CreateGraphics()
                    Dim s1 = gr.MeasureString(lblDebitSum.Text, lblDebitSum.Font)
                    ' Both sums are measured with the debit font because that one font is then
                    ' given to all eight amount labels.
                    Dim s2 = gr.MeasureString(lblCreditSum.Text, lblDebitSum.Font)
                    If s1.Width > lblDebitSum.Width OrElse s2.Width > lblCreditSum.Width Then
                        ' Each pass takes 2 units off the size, in the font's own Unit, until both
                        ' sums fit their labels.
                        Do Until s1.Width <= lblDebitSum.Width AndAlso s2.Width <= lblCreditSum.Width
                            lblDebitSum.Font = New Drawing.Font(lblDebitSum.Font.FontFamily, lblDebitSum.Font.Size - 2, lblDebitSum.Font.Style, lblDebitSum.Font.Unit)
                            s1 = gr.MeasureString(lblDebitSum.Text, lblDebitSum.Font)
                            s2 = gr.MeasureString(lblCreditSum.Text, lblDebitSum.Font)
                        Loop
                        ' The reduced font is copied to each other amount label whose size
                        ' differs, so all the amounts match.
                        If lblCreditSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblCreditSum.Font = lblDebitSum.Font
                        End If
                        If lblDebitRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblDebitRem.Font = lblDebitSum.Font
                        End If
                        If lblCreditRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblCreditRem.Font = lblDebitSum.Font
                        End If
                        If lblSelDebitSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelDebitSum.Font = lblDebitSum.Font
                        End If
                        If lblSelCreditSum.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelCreditSum.Font = lblDebitSum.Font
                        End If
                        If lblSelDebitRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelDebitRem.Font = lblDebitSum.Font
                        End If
                        If lblSelCreditRem.Font.Size <> lblDebitSum.Font.Size Then
                            lblSelCreditRem.Font = lblDebitSum.Font
                        End If
                    End If
                End Using
            End If
            ' The maximum is recorded after measuring, so the next call compares against the
            ' values that now fit.
            If lblDebitSum.Value > mx Then mx = lblDebitSum.Value
            If lblCreditSum.Value > mx Then mx = lblCreditSum.Value
        End If
    End Sub

    ''' <summary>
    ''' Opens the ledger of the accounts chosen on a LedgerPanel; ShowFactorNum adds the invoice
    ''' numbers to the journal, PreSelectItems are marked once loaded.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As LedgerPanel, ByVal ShowFactorNum As Boolean, ByVal PreSelectItems As Long())
        _LedgerForm = ParentForm
        _ShowFactorNum = ShowFactorNum
        _PreSelectItems = PreSelectItems
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' Opens the lines that the voucher search on a DocSearchPanel finds.
    ''' </summary>
    Public Overloads Sub Show(ByVal SearchForm As DocSearchPanel, ByVal PreSelectItems As Long())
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
            p.Clear()
            Filter = "DocDate >= @DateFrom AND DocDate < @DateTo AND Number BETWEEN @NumberFrom AND @NumberTo" &
                     " AND UserNumber BETWEEN @UserFrom AND @UserTo AND (Debit BETWEEN @ValueFrom AND @ValueTo OR Credit BETWEEN @ValueFrom AND @ValueTo)"
            p.AddWithValue("@DateFrom", .txtDateFrom.DateValue.GeorgianValue.Date)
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
            Filter &= " AND Flags IN (" & If(Kinds = String.Empty, "-1", Kinds.Substring(1)) & ")"
            If .cbPermanent.IsChecked Then Filter &= " AND IsPermanent = 1"
            If .cbItemDescription.IsChecked Then
                Filter &= " AND Description LIKE @ItemDescription"
                p.AddWithValue("@ItemDescription", "%" & .txtItemDescription.Text.Trim & "%")
            End If
            If .cbAccDescription.IsChecked Then
                Filter &= " AND AccTitle LIKE @AccDescription"
                p.AddWithValue("@AccDescription", "%" & .txtAccDescription.Text.Trim & "%")
            End If
            If .cbDocDescription.IsChecked Then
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
            Dim Filter As String = "0=0"
            Dim Text As String = Language.StandardText(frm.txtDescription.Text.Trim, , SharedData.AppConfig.Global.ChangeDigitShapes).Replace("'", "''")
            If Text <> String.Empty Then Filter &= " AND Description LIKE '" & If(frm.cbSearchFromStart.IsChecked, "", "%") & Text & "%'"
            If frm.cbByNumber.IsChecked Then Filter &= " AND Number >= " & frm.txtNumFrom.Value & " AND Number <= " & frm.txtNumTo.Value
            If frm.cbByDate.IsChecked Then
                Filter &= " AND DocDate >= #" & frm.txtDateFrom.DateValue.GeorgianValue.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) &
                          "# AND DocDate < #" & frm.txtDateTo.DateValue.GeorgianValue.Date.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"
            End If
            If frm.cbByValue.IsChecked Then
                Dim Low As String = CDec(frm.txtValueFrom.Value).ToString(Globalization.CultureInfo.InvariantCulture)
                Dim High As String = CDec(frm.txtValueTo.Value).ToString(Globalization.CultureInfo.InvariantCulture)
                Filter &= " AND ((Debit >= " & Low & " AND Debit <= " & High & ") OR (Credit >= " & Low & " AND Credit <= " & High & "))"
            End If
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
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub
        Dim r As AccWinData.dsReports.AccDocumentGoodsRow = CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccWinData.dsReports.AccDocumentGoodsRow)
        Dim Panel As New WarehousePanel With {.MdiParent = MdiParent}
        Panel.SetDefaults()
        Panel.acAccount.SetSelected(r.TotalID, r.ControlID, r.DetailID1, r.DetailID2)
        If _LedgerForm IsNot Nothing Then
            Panel.txtDateFrom.DateValue = _LedgerForm.txtDateFrom.DateValue
            Panel.txtDateTo.DateValue = _LedgerForm.txtDateTo.DateValue
        End If
        Dim frm As New WarehouseShow With {.MdiParent = MdiParent}
        AddHandler frm.ShowDocument, AddressOf frmGoods_ShowDocument
        frm.Show(Panel)
    End Sub
End Class
