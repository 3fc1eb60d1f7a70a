Imports AccWin.AccTools
Imports AccWinData
Imports System.Globalization.DateTimeFormatInfo
Imports Telerik.WinControls.UI

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

#Region "Private Variables"
#End Region

#Region "Private Sub & Functions"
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

#Region " GrdMain Manage Sort By My"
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

    ''' <summary>
    ''' Recomputes the highlights for the current view sort without the Shift/Ctrl merging.
    ''' </summary>
    Private Sub grdMain_Sort(ByVal sender As Object, ByVal NewSort As String)
        Dim dr As dsReports.AccDocumentGoodsRow
        For Each dr In dsMain.AccDocumentGoods.Select("not ForeColor is null")
            dr.SetForeColorNull()
        Next
        If dsMain.AccDocumentGoods.DefaultView.Sort.IndexOf("[ItemID]") < 0 Then dsMain.AccDocumentGoods.DefaultView.Sort &= ", [ItemID]"
        LastNumber = dsMain.AccDocumentGoods.DefaultView.Count - 1
        Dim sumCr As Int64 = 0
        Dim sumDb As Int64 = 0
        Dim LastDRRow As dsReports.AccDocumentGoodsRow = Nothing

        For i As Integer = 0 To LastNumber
            dr = dsMain.AccDocumentGoods.DefaultView(i).Row

            sumDb += dr.Debit
            sumCr += dr.Credit

            If sumCr = sumDb Then
                dr.ForeColor = Color.Red.ToArgb
            End If
        Next i

    End Sub
#End Region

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

    Private Sub LedgerElectronic_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    ''' <summary>
    ''' Filter picks entries before the start date, for the opening balance. Filter1 picks entries
    ''' within the range. Dates are compared as yyyy/MM/dd strings. A time is added to the end date
    ''' so entries later on the last day are included. Always returns True.
    ''' </summary>
    Public Function ComputeLedgerFilter(ByRef Filter1 As String, ByRef Filter As String) As Boolean
        Filter = String.Format("NOT TotalID is null AND ID>0 and Flags <> 0 AND DocDate < '{0}'", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd"))
        Filter1 = String.Format("NOT TotalID is null AND ID>0 and Flags <> 0 AND DocDate between '{0}' AND '{1}'", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd"), txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59.99"))
        Return True
    End Function

    Private Sub Ledger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Cursor = Cursors.WaitCursor

            cbBriefByAcoount.SelectedIndex = 0
            cbBriefByDate.SelectedIndex = 0

            Dim decimalFormat As String
            ' Five uses NumberFormat(5). Four and Three both use NumberFormat(0). Any other
            ' setting uses the default format.
            Select Case SharedData.AppConfig.Company.RialDecimalLedger
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Five
                    decimalFormat = AccTools.Common.NumberFormat(5)
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Four
                    decimalFormat = AccTools.Common.NumberFormat(0)
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Three
                    decimalFormat = AccTools.Common.NumberFormat(0)
                Case Else
                    decimalFormat = AccTools.Common.NumberFormat()
            End Select

            dgcDebitMil.DefaultCellStyle.Format = decimalFormat
            dgcCreditMil.DefaultCellStyle.Format = decimalFormat
            dgcDate.DataPropertyName = "DocDatePer"

            StarndardOrder()

            ' A year not above 1385 is replaced with the first document date. The zero-year check
            ' that follows runs afterwards and falls back to a new PersianDate.
            If Not txtDateFrom.DateValue.Year > 1385 Then txtDateFrom.DateValue = New DorraTia.PersianDate(docObj.GetFirstDate())
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate()
            ' Same rule for the end date, using the last document date.
            If Not txtDateTo.DateValue.Year > 1385 Then txtDateTo.DateValue = New DorraTia.PersianDate(docObj.GetLastDate())
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate()

            lblDebitRem.Format = decimalFormat
            lblCreditRem.Format = decimalFormat
            lblDebitSum.Format = decimalFormat
            lblCreditSum.Format = decimalFormat
            lblSelDebitRem.Format = decimalFormat
            lblSelCreditRem.Format = decimalFormat
            lblSelDebitSum.Format = decimalFormat
            lblSelCreditSum.Format = decimalFormat

            ' Layout is suspended while colours and the date column width are applied, so the grid
            ' lays out once.
            grdMainNoAutoSize.SuspendLayout()

            Label8.BackColor = AccToolsSettings.ListHeaderBackColor
            Label15.BackColor = AccToolsSettings.ListHeaderBackColor
            Label18.BackColor = AccToolsSettings.ListHeaderBackColor
            Label21.BackColor = AccToolsSettings.ListHeaderBackColor
            Label22.BackColor = AccToolsSettings.ListHeaderBackColor
            Label23.BackColor = AccToolsSettings.ListHeaderBackColor
            Panel3.BackColor = AccToolsSettings.ListHeaderBackColor

            Label8.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label15.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label18.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label21.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label22.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label23.ForeColor = AccToolsSettings.ListHeaderForeColor
            Panel3.ForeColor = AccToolsSettings.ListHeaderForeColor

            lblCreditRem.BackColor = AccToolsSettings.ListBackColor
            lblCreditSum.BackColor = AccToolsSettings.ListBackColor
            lblDebitRem.BackColor = AccToolsSettings.ListBackColor
            lblDebitSum.BackColor = AccToolsSettings.ListBackColor

            lblDebitItem.BackColor = AccToolsSettings.ListBackColor
            lblCreditItem.BackColor = AccToolsSettings.ListBackColor
            lblTotalItem.BackColor = AccToolsSettings.ListBackColor

            pnlSum.BackColor = AccToolsSettings.ListBackColor
            pnlSum.ForeColor = AccToolsSettings.ListForeColor

            dgcDate.Width = My.Settings.DateColumnWidth
            grdMainNoAutoSize.ResumeLayout()

            If AccToolsSettings.AutoResizeLists Then
            End If

            Cursor = Cursors.Default
            WindowState = FormWindowState.Maximized
        End If
    End Sub
#End Region

End Class
