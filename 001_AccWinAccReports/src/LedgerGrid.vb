Imports AccWin.AccTools
Imports AccWinData

''' <summary>
''' What LedgerElectronic and LedgerShow share about their ledger grid: the sort with Shift/Ctrl
''' and the red marking of balanced rows, the selection totals, the amount labels' widths and
''' font, the current document line and the print. Each form hands in its own table and controls.
''' </summary>
Friend Module LedgerGrid

    ''' <summary>
    ''' The body of the grid's Paint handler: the buttons that need a current row.
    ''' </summary>
    Sub GridPaint(ByVal Table As dsReports.AccDocumentGoodsDataTable, ByVal Grid As azDataGridViw, ByVal btnPrint As Telerik.WinControls.UI.RadButton,
                  ByVal btnSelect As Telerik.WinControls.UI.RadButton, ByVal btnShowDoc As Telerik.WinControls.UI.RadButton)
        If Table.DefaultView.Count > 0 AndAlso Grid.CurrentRow IsNot Nothing AndAlso Grid.CurrentRowIndex >= 0 Then
            ' Keeps the current row index from running past the number of rows in the view.
            If Grid.CurrentRowIndex > Table.DefaultView.Count Then Grid.CurrentRowIndex = Table.DefaultView.Count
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

    ''' <summary>
    ''' The body of the grid's KeyPress handler.
    ''' </summary>
    Sub GridKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal txtSearch As DorraTia.UcSearchBox)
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

    ''' <summary>
    ''' The body of the grid's Sorted handler. PrevSort is the handler's Static, the previous sort
    ''' expression; LastNumber gets the index of the view's last row.
    ''' </summary>
    Sub SortAndMark(ByVal Table As dsReports.AccDocumentGoodsDataTable, ByVal lblShift As Label, ByRef PrevSort As String, ByRef LastNumber As Long)
        Dim dr As dsReports.AccDocumentGoodsRow

        ' Old highlights must be cleared first. Otherwise rows balanced under the previous order
        ' would stay red.
        For Each dr In Table.Select("not ForeColor is null")
            dr.SetForeColorNull()
        Next
        If My.Computer.Keyboard.ShiftKeyDown Then
            'ثانوی هستیم: ابتدا مرتب شده است و شیفت نگه داشته می شود تا مجدد مرتب شود
            If PrevSort <> "" Then 'آیا مرتب کردن اول هست؟اگر شرط صحیح نباشد، مرتب کردن اول است و صرفا مرتب شده و شیفت چک می شود اما لزومی ندارد دوباره خطی بر جدول کشیده شود
                'اگر سورت ستون قبلی با ستون فعلی یکی نباشد اصلا کار کند
                If Table.DefaultView.Sort.IndexOf(PrevSort) < 0 Then
                    ' The clicked column is already one of the keys. Its direction is flipped in
                    ' place instead of adding it again.
                    If PrevSort.Contains(Table.DefaultView.Sort) Then
                        If PrevSort.Contains(", " & Table.DefaultView.Sort & ",") Then
                            'ستون فعلی(دو ستون) با ستون فعلی جابجا شود
                            Table.DefaultView.Sort = PrevSort.Replace(", " & Table.DefaultView.Sort & ",", " ," & Table.DefaultView.Sort & " DESC,")
                        ElseIf PrevSort.Contains(", " & Table.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی(دوستون) با ستون فعلی جابجا شود
                            Table.DefaultView.Sort = PrevSort.Replace(", " & Table.DefaultView.Sort & " DESC,", ", " & Table.DefaultView.Sort & ",")
                        ElseIf PrevSort.Contains(Table.DefaultView.Sort & ",") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            Table.DefaultView.Sort = PrevSort.Replace(Table.DefaultView.Sort & ",", Table.DefaultView.Sort & " DESC,")
                        ElseIf PrevSort.Contains(Table.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            Table.DefaultView.Sort = PrevSort.Replace(Table.DefaultView.Sort & " DESC,", Table.DefaultView.Sort & ",")
                        ElseIf PrevSort.EndsWith(", " & Table.DefaultView.Sort) Then
                            ' The column is the last key, so it toggles between ascending and
                            ' DESC.
                            If Table.DefaultView.Sort.EndsWith(" DESC") Then
                                Table.DefaultView.Sort = PrevSort.Replace(", " & Table.DefaultView.Sort, ", " & Table.DefaultView.Sort.Substring(0, Table.DefaultView.Sort.Length - 4))
                            Else
                                Table.DefaultView.Sort = PrevSort.Replace(", " & Table.DefaultView.Sort, ", " & Table.DefaultView.Sort & " DESC")
                            End If
                        ElseIf PrevSort.EndsWith(", " & Table.DefaultView.Sort & " DESC,") Then
                            'ستون فعلی با ستون فعلی جابجا شود
                            Table.DefaultView.Sort = PrevSort.Replace(", " & Table.DefaultView.Sort & " DESC,", ", " & Table.DefaultView.Sort)
                        End If
                    Else
                        ' With Ctrl, the clicked column becomes the primary key ahead of the
                        ' earlier keys. Without Ctrl, it is added as the lowest-priority key.
                        If My.Computer.Keyboard.CtrlKeyDown Then
                            Table.DefaultView.Sort &= ", " & PrevSort
                        Else
                            Table.DefaultView.Sort = PrevSort & ", " & Table.DefaultView.Sort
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

        PrevSort = Table.DefaultView.Sort
        ' [ItemID] is appended after PrevSort is saved, so PrevSort holds only the user's keys. ItemID is the
        ' final tie-breaker: rows with equal keys keep a fixed order, and the running-balance
        ' highlight does not change between identical sorts.
        If Table.DefaultView.Sort.IndexOf("[ItemID]") < 0 Then
            If Table.DefaultView.Sort = String.Empty Then
                Table.DefaultView.Sort &= "[ItemID]"
            Else
                Table.DefaultView.Sort &= ", [ItemID]"
            End If
        End If

        ' An empty view gives -1, so the loop below does not run.
        LastNumber = Table.DefaultView.Count - 1
        Dim sumCr As Long = 0
        Dim sumDb As Long = 0
        Dim LastDRRow As dsReports.AccDocumentGoodsRow = Nothing

        ' Debit and credit are summed in view order. A row turns red when the running debit equals
        ' the running credit, meaning the list balances up to that row. Example: debits 100, 0 and
        ' credits 0, 100 highlight only the second row. A leading row with zero debit and zero
        ' credit is also red, since 0 = 0.
        For i As Integer = 0 To LastNumber
            dr = Table.DefaultView(i).Row

            sumDb += dr.Debit
            sumCr += dr.Credit

            If sumCr = sumDb Then
                dr.ForeColor = Color.Red.ToArgb
            End If
        Next i

    End Sub

    ''' <summary>
    ''' The body of the grid's RowSelected handler: the totals of the selected rows.
    ''' </summary>
    Sub SumSelected(ByVal Table As dsReports.AccDocumentGoodsDataTable, ByVal Grid As azDataGridViw, ByVal e As azDataGridViw.AccGridRowSelectedEvent,
                    ByVal lblSelDebitSum As DorraTia.AccRialLabel, ByVal lblSelCreditSum As DorraTia.AccRialLabel,
                    ByVal lblSelDebitItem As DorraTia.AccRialLabel, ByVal lblSelCreditItem As DorraTia.AccRialLabel,
                    ByVal lblSelDebitRem As DorraTia.AccRialLabel, ByVal lblSelCreditRem As DorraTia.AccRialLabel,
                    ByVal lblSelTotalItem As DorraTia.AccRialLabel, ByVal pnlSelectionSum As Panel, ByVal BindingNavigatorCountItem As ToolStripLabel)
        ' With no event argument, the selection totals are rebuilt from every row whose Selected
        ' is true. Otherwise the totals are adjusted for one row only.
        If e Is Nothing Then
            'محاسبه مقدار اول
            Dim SumDebit As Decimal = 0
            Dim SumCredit As Decimal = 0
            Dim ItemDebit As Integer = 0
            Dim ItemCredit As Integer = 0
            For Each dr As dsReports.AccDocumentGoodsRow In Table.Select("Selected")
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

        BindingNavigatorCountItem.Text = Grid.SelectedCount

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

    ''' <summary>
    ''' The body of the form's SizeChanged handler. Owner is the form; MaxSum is the handler's Static.
    ''' </summary>
    Sub FitAmountLabels(ByVal Owner As Control, ByRef MaxSum As Decimal, ByVal lblTotalItem As Label,
                        ByVal Label20 As Label, ByVal Label21 As Label, ByVal Label22 As Label, ByVal Label23 As Label,
                        ByVal lblDebitSum As DorraTia.AccRialLabel, ByVal lblCreditSum As DorraTia.AccRialLabel,
                        ByVal lblDebitRem As DorraTia.AccRialLabel, ByVal lblCreditRem As DorraTia.AccRialLabel,
                        ByVal lblSelDebitSum As DorraTia.AccRialLabel, ByVal lblSelCreditSum As DorraTia.AccRialLabel,
                        ByVal lblSelDebitRem As DorraTia.AccRialLabel, ByVal lblSelCreditRem As DorraTia.AccRialLabel)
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
            ' Text is measured only when a sum exceeds every earlier value. The font is only ever
            ' made smaller here, never larger.
            If lblDebitSum.Value > MaxSum OrElse lblCreditSum.Value > MaxSum Then
                Using gr = Owner.CreateGraphics()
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
            If lblDebitSum.Value > MaxSum Then MaxSum = lblDebitSum.Value
            If lblCreditSum.Value > MaxSum Then MaxSum = lblCreditSum.Value
        End If
    End Sub

    ''' <summary>
    ''' Whether the grid's DoubleClick handler opens the current document.
    ''' </summary>
    Function DoubleClickOpens(ByVal sender As Object, ByVal Grid As azDataGridViw) As Boolean
        If sender Is Grid Then
            ' Double-clicks outside a cell, or on the Selected checkbox column, do not open the
            ' document. Calls from any other sender open it directly.
            Dim ht As DataGridView.HitTestInfo = Grid.HitTest(Grid.PointToClient(Control.MousePosition).X, Grid.PointToClient(Control.MousePosition).Y)
            If ht.Type <> DataGridViewHitTestType.Cell OrElse Grid.Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The current line of the grid whose voucher Show Document opens, or Nothing where there is
    ''' none to open.
    ''' </summary>
    Function DocumentRow(ByVal Table As dsReports.AccDocumentGoodsDataTable, ByVal Grid As azDataGridViw) As dsReports.AccDocumentGoodsRow
        If AccTools.AccToolsSettings.UseCombinedReports Then Return Nothing
        If Table.DefaultView.Count <= 0 OrElse Grid.CurrentRow Is Nothing OrElse Grid.CurrentRowIndex < 0 Then Return Nothing

        Dim CurrentRecord As dsReports.AccDocumentGoodsRow = CType(Table.DefaultView(Grid.CurrentRowIndex).Row, dsReports.AccDocumentGoodsRow)
        If CurrentRecord.ID <= 0 Then Return Nothing
        Return CurrentRecord
    End Function

    ''' <summary>
    ''' The body of the Print button: the printer options, then the ledger report of Table.
    ''' </summary>
    Sub PrintLedger(ByVal Table As dsReports.AccDocumentGoodsDataTable, ByVal pnlSelectionSum As Panel, ByVal SumCreditPrev As Decimal, ByVal SumDebitPrev As Decimal,
                    ByVal MdiParent As Form, ByVal Description As String)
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
        If PrintForm.rbSortAsDefault.IsChecked Then Table.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
        FrmPrint.ShowReport(ReportTitle, Table, Filter1, Filter2, Filter3, Filter4, PrintForm, SumCreditPrev, SumDebitPrev, MdiParent, False, False, False, Description)
    End Sub

End Module
