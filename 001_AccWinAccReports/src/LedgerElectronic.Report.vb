' Loads ledger rows for the current filter into dsMain.AccDocumentGoods and shows them in
' grdMainNoAutoSize with credit, debit, prior-period and balance totals. LoadReport first snaps
' the date range to whole periods when requested, then picks either a plain row query or a grouped
' one through SetCommandStr, fills the table, and runs a second four-part summing query on the
' same adapter before restoring its command text. The loaded rows are then rounded, their
' descriptions flattened and shortened, and their dates trimmed before the grid is bound. Key
' handlers pass keys to the grid first, and BypassKey carries a handled KeyDown over to swallow
' the KeyPress that follows it.
Imports AccWin.AccTools
Imports AccWinData

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

    Private Sub LoadReport()
        LastNumber = 0
        Dim FilterString As String = ""
        Dim FilterStringItem As String = ""
        ' Clear the selection totals, since the rows they were counted from are about to be
        ' replaced.
        pnlSelectionSum.Visible = False
        lblSelDebitSum.Value = 0
        lblSelCreditSum.Value = 0
        lblSelDebitItem.Value = 0
        lblSelCreditItem.Value = 0

        ' Snap the range outward to whole periods. For weekly, a From day of week 3 gets
        ' AddDay(-3) to reach day 0, and a To day of week 2 gets AddDay(4) to reach day 6.
        If cbDateSync.Checked Then
            Select Case cbBriefByDate.SelectedIndex
                Case 3 'Weakly
                    If txtDateFrom.DateValue.DayOfWeek <> 0 Then
                        txtDateFrom.AddDay(-txtDateFrom.DateValue.DayOfWeek)
                        txtDateFrom.Refresh()
                    End If

                    If txtDateTo.DateValue.DayOfWeek <> 6 Then
                        txtDateTo.AddDay(6 - txtDateTo.DateValue.DayOfWeek)
                        txtDateTo.Refresh()
                    End If
                Case 4 'Monthly
                    ' For monthly, a To date on day 10 of a 31-day month gets AddDay(21) and lands
                    ' on day 31.
                    If txtDateFrom.DateValue.Day <> 1 Then
                        txtDateFrom.AddDay(-txtDateFrom.DateValue.Day + 1)
                        txtDateFrom.Refresh()
                    End If

                    If txtDateTo.DateValue.Day <> txtDateTo.DateValue.MonthDays Then
                        txtDateTo.AddDay(txtDateTo.DateValue.MonthDays - txtDateTo.DateValue.Day)
                        txtDateTo.Refresh()
                    End If
                Case 5 'Quarter
                    ' Quarters start in months where Month Mod 3 is 1. A month 2 start moves back
                    ' 1 month and a month 3 start moves back 2 months; the day is then set to 1.
                    If txtDateFrom.DateValue.Day <> 1 OrElse txtDateFrom.DateValue.Month Mod 3 <> 1 Then
                        If txtDateFrom.DateValue.Month Mod 3 <> 1 Then
                            If txtDateFrom.DateValue.Month Mod 3 = 2 Then txtDateFrom.AddMonth(-1) Else txtDateFrom.AddMonth(-2)
                        End If
                        If txtDateFrom.DateValue.Day <> 1 Then txtDateFrom.AddDay(-txtDateFrom.DateValue.Day + 1)
                        txtDateFrom.Refresh()
                    End If

                    ' The month moves first, so MonthDays below is read for the quarter's last
                    ' month. Month 1 gets +2 and month 2 gets +1, both reaching month 3.
                    If txtDateTo.DateValue.Day <> txtDateTo.DateValue.MonthDays OrElse txtDateTo.DateValue.Month Mod 3 <> 0 Then
                        If txtDateTo.DateValue.Month Mod 3 <> 0 Then
                            If txtDateTo.DateValue.Month Mod 3 = 2 Then txtDateTo.AddMonth(1) Else txtDateTo.AddMonth(2)
                        End If
                        If txtDateTo.DateValue.Day <> txtDateTo.DateValue.MonthDays Then
                            txtDateTo.AddDay(txtDateTo.DateValue.MonthDays - txtDateTo.DateValue.Day)
                        End If
                        txtDateTo.Refresh()
                    End If
            End Select
        End If

        Cursor = Cursors.WaitCursor
        DorraTia.WaitSpinner.Show(Me)
        ' Unbind the grid so it does not point at the table while it is cleared and refilled.
        grdMainNoAutoSize.DataSource = Nothing
        ' FilterString drives the row query and the sum kinds 1 and 2. FilterStringItem drives
        ' only the prior sums, kinds 3 and 4.
        ComputeLedgerFilter(FilterString, FilterStringItem)

        daDocumentGoods.SelectCommand.Connection = SharedData.MainConnection

        daDocumentGoods.SelectCommand.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        ' The adapter's own query is swapped out twice below. The Finally block puts it back even
        ' when a fill fails.
        Dim SavedCommandText As String = daDocumentGoods.SelectCommand.CommandText
        Dim SumTable As New DataTable
        Try
            dsMain.AccDocumentGoods.Clear()
            btnShowDoc.Enabled = True
            ' Indexes 1 to 3 group by fewer account levels each. The Else case reads ungrouped
            ' rows unless date grouping is on, in which case it groups at all four levels.
            Select Case cbBriefByAcoount.SelectedIndex
                Case 1
                    SetCommandStr(FilterString, FilterStringItem, "TotalCode, TotalTitle, ControlCode, ControlTitle, DetailCode1, Detail1Title")
                Case 2
                    SetCommandStr(FilterString, FilterStringItem, "TotalCode, TotalTitle, ControlCode, ControlTitle")
                Case 3
                    SetCommandStr(FilterString, FilterStringItem, "TotalCode, TotalTitle")
                Case Else
                    If cbBriefByDate.SelectedIndex <= 0 Then
                        daDocumentGoods.SelectCommand.CommandText = String.Format(" SELECT ID, ItemID, Number, UserNumber, DocDate, Credit, Debit, Description, 0 AS Selected, DocDatePer, TotalCode, ControlCode, DetailCode1, DetailCode2, AccTitle, RelationID, ShowOrder, 
                  DetailCode1, DetailCode2, TotalTitle, ControlTitle, Detail1Title, Detail2Title, Confirmed
                  FROM AccDocumentGoodsPhase2 Where {0}", FilterString)
                    Else
                        SetCommandStr(FilterString, FilterStringItem, "TotalCode, TotalTitle, ControlCode, ControlTitle, DetailCode1, Detail1Title, DetailCode2, Detail2Title")
                    End If
            End Select
            daDocumentGoods.Fill(dsMain.AccDocumentGoods)


            Application.DoEvents()
            ' The third column tags each part 1 to 4. This keeps UNION from merging two parts with
            ' equal sums and counts, and lets the loop below match rows by tag instead of
            ' position.
            daDocumentGoods.SelectCommand.CommandText = String.Format("SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 1
                   From dbo.AccDocumentGoods WITH(NOLOCK) Where (Credit > 0) And {0}
                   UNION 
                   Select SUM(Debit) As ValueSum, COUNT(*) As ValueCount, 2
                   From dbo.AccDocumentGoods WITH(NOLOCK) Where (Debit > 0) And {1}
                     UNION
                   Select SUM(Credit) As ValueSum, COUNT(*) As ValueCount, 3
                   FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Credit > 0) AND {2}
                   UNION 
                   SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 4
                   FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND {3}", FilterString, FilterString, FilterStringItem, FilterStringItem)
            daDocumentGoods.Fill(SumTable)
        Catch
            DorraTia.WaitSpinner.Hide()
            Cursor = Cursors.Default
            Throw
        Finally
            daDocumentGoods.SelectCommand.CommandText = SavedCommandText
        End Try
        Dim Index As Integer
        Dim SumKind As Object
        ' Reads four rows, one per tag. SUM returns NULL when no row matches, so a DBNull value
        ' becomes 0.
        For Index = 0 To 3
            SumKind = SumTable.Rows(Index)(2)
            If SumKind = 1 Then 'Total
                If SumTable.Rows(Index)(0) Is DBNull.Value Then
                    lblCreditSum.Value = 0
                Else
                    lblCreditSum.Value = CType(SumTable.Rows(Index)(0), Decimal)
                End If
                If SumTable.Rows(Index)(1) Is DBNull.Value Then
                    lblCreditItem.Value = 0
                Else
                    lblCreditItem.Value = CType(SumTable.Rows(Index)(1), Decimal)
                End If
            ElseIf SumKind = 2 Then 'Total
                If SumTable.Rows(Index)(0) Is DBNull.Value Then
                    lblDebitSum.Value = 0
                Else
                    lblDebitSum.Value = CType(SumTable.Rows(Index)(0), Decimal)
                End If
                If SumTable.Rows(Index)(1) Is DBNull.Value Then
                    lblDebitItem.Value = 0
                Else
                    lblDebitItem.Value = CType(SumTable.Rows(Index)(1), Decimal)
                End If
            ElseIf SumKind = 3 Then 'Credit-Prev
                If SumTable.Rows(Index)(0) Is DBNull.Value Then
                    SumCreditPrev = 0
                Else
                    SumCreditPrev = CType(SumTable.Rows(Index)(0), Decimal)
                End If
            ElseIf SumKind = 4 Then 'Debit-Prev
                If SumTable.Rows(Index)(0) Is DBNull.Value Then
                    SumDebitPrev = 0
                Else
                    SumDebitPrev = CType(SumTable.Rows(Index)(0), Decimal)
                End If
            End If
        Next

        ' The shown totals include the prior sums. For example, a credit of 500 with a prior
        ' credit of 200 shows 700.
        lblCreditSum.Value += SumCreditPrev
        lblDebitSum.Value += SumDebitPrev
        lblSumCreditPrev.Value = SumCreditPrev
        lblSumDebitPrev.Value = SumDebitPrev
        dsMain.AccDocumentGoods.DefaultView.Sort = "[Number], [DocDate], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
        ' Accept here so the load does not count as pending changes. The edits below are accepted
        ' again before binding.
        dsMain.AccDocumentGoods.AcceptChanges()

        ' Only one side keeps the balance. Debit 900 against credit 700 gives a debit remainder of
        ' 200 and a credit remainder of 0, and equal sides give 0 on both.
        If lblDebitSum.Value > lblCreditSum.Value Then
            lblDebitRem.Value = lblDebitSum.Value - lblCreditSum.Value
            lblCreditRem.Value = 0
        Else
            lblDebitRem.Value = 0
            lblCreditRem.Value = lblCreditSum.Value - lblDebitSum.Value
        End If
        ' The position text starts at row 1 of the view's row count.
        lblTotalItem.Text = "1 از " & dsMain.AccDocumentGoods.DefaultView.Count


        ' Float leaves amounts as loaded. Trancate cuts the fraction, and any other setting uses
        ' Math.Round with banker's rounding, so 12.5 becomes 12 and 13.5 becomes 14. Only the rows
        ' change, because the sum labels were already set from the server sums.
        If SharedData.AppConfig.Company.RialDecimalLedger <> AccConfigurationValues.CompanyInfo.DecimalCutType.Float Then
            For Each RowTmp In dsMain.AccDocumentGoods
                If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Trancate Then
                    RowTmp.Debit = Math.Truncate(RowTmp.Debit)
                    RowTmp.Credit = Math.Truncate(RowTmp.Credit)
                Else
                    RowTmp.Debit = Math.Round(RowTmp.Debit, 0)
                    RowTmp.Credit = Math.Round(RowTmp.Credit, 0)
                End If
            Next
        End If

        Dim CountDes As Integer = 0
        Dim CountDesAll As Integer = 0
        For Each Row1 As DataRowView In dsMain.AccDocumentGoods.DefaultView
            Dim Row As dsReports.AccDocumentGoodsRow = Row1.Row
            ' CRLF is replaced first so each pair becomes one space rather than two. Lone CR and
            ' LF characters are handled after it.
            If Not Row.IsDescriptionNull AndAlso Row.Description.Contains(vbCrLf) Then Row.Description = Row.Description.Replace(vbCrLf, " ")
            If Not Row.IsDescriptionNull AndAlso Row.Description.Contains(vbCr) Then Row.Description = Row.Description.Replace(vbCr, " ")
            If Not Row.IsDescriptionNull AndAlso Row.Description.Contains(vbLf) Then Row.Description = Row.Description.Replace(vbLf, " ")
            CountDesAll += 1
            ' Descriptions over 235 characters keep their first 235 and get " ..." appended. The
            ' count is reported to the user after binding.
            If Not Row.IsDescriptionNull AndAlso Row.Description.Length > 235 Then
                CountDes += 1
                Row.Description = Row.Description.Substring(0, 235) & " ..."
            End If
        Next

        ' Unless TarikhBaGharn is set, a trimmed 10-character DocDatePer loses its first two
        ' characters, leaving 8. Values of any other length are kept.
        If Not SharedData.AppConfig.Company.TarikhBaGharn Then
            For Each Row As dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                Row.DocDatePer = Row.DocDatePer.Trim
                If Row.DocDatePer.Length = 10 Then Row.DocDatePer = Row.DocDatePer.Substring(2)
            Next
        End If

        ShowRem()
        grdMainNoAutoSize.DataSource = dsMain.AccDocumentGoods.DefaultView
        ' The search box finds its target grid through its Tag.
        txtSearch.Tag = grdMainNoAutoSize
        ' Accepts the rounding and description edits so they do not count as pending changes.
        dsMain.AccDocumentGoods.AcceptChanges()
        grdMainNoAutoSize.MoveLast()
        If CountDes > 0 Then DorraTia.DalsaTor.Show("تعداد «" & CountDes.ToString & "» شرح دارای طول بیشتر از ۲۳۵ بودند. اضافی قطع و ... قرار داده شد.")

        DorraTia.WaitSpinner.Hide()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Swallows the KeyPress that follows a KeyDown already handled in me_KeyDown, and clears the
    ''' flag so only that one press is dropped.
    ''' </summary>
    Private Sub me_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    ''' <summary>
    ''' Exits when there are no rows or no current row. The grid is bound to the DefaultView, so
    ''' CurrentRowIndex indexes that view.
    ''' </summary>
    Private Sub ShowItem()
        If dsMain.AccDocumentGoods.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRow Is Nothing OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub

        Dim CurrentRecord As dsReports.AccDocumentGoodsRow = CType(dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, dsReports.AccDocumentGoodsRow)
        ' The combined popup gets the record's fields directly, while the other popup gets only
        ' ItemID. Both are placed at the screen top of the current row's first cell.
        If AccTools.AccToolsSettings.UseCombinedReports Then
            Dim FrmCbDoc As New ShowDocItem2
            FrmCbDoc.Left = Left + DesktopLocation.X + 6
            FrmCbDoc.Width = Width
            FrmCbDoc.Top = (PointToScreen(New Point(1, grdMainNoAutoSize.GetCellDisplayRectangle(0, grdMainNoAutoSize.CurrentRowIndex, True).Top))).Y
            Dim ShowCodeStr As String = ""
            If Not CurrentRecord.IsTotalCodeNull Then ShowCodeStr = CurrentRecord.TotalCode.Trim
            ' Codes are joined with "-" between U+202A (left-to-right embedding) and U+202B
            ' (right-to-left embedding) marks. This keeps the hyphen-separated code parts in order
            ' inside right-to-left text.
            If Not CurrentRecord.IsControlCodeNull Then ShowCodeStr &= ChrW(&H202A) & "-" & ChrW(&H202B) & CurrentRecord.ControlCode.Trim
            If Not CurrentRecord.IsDetailCode1Null Then ShowCodeStr &= ChrW(&H202A) & "-" & ChrW(&H202B) & CurrentRecord.DetailCode1.Trim
            If Not CurrentRecord.IsDetailCode2Null Then ShowCodeStr &= ChrW(&H202A) & "-" & ChrW(&H202B) & CurrentRecord.DetailCode2.Trim
            FrmCbDoc.ShowDialog(CurrentRecord.SysName, CurrentRecord.AccTitle, ShowCodeStr, CurrentRecord.Description)
        Else
            Dim FrmCbDoc As New ShowDocItem
            FrmCbDoc.Left = Left + 30
            If ParentForm IsNot Nothing Then FrmCbDoc.Left += ParentForm.DesktopLocation.X
            FrmCbDoc.Width = Width - 30
            FrmCbDoc.Top = (PointToScreen(New Point(1, grdMainNoAutoSize.GetCellDisplayRectangle(0, grdMainNoAutoSize.CurrentRowIndex, True).Top))).Y
            FrmCbDoc.ShowDialog(CurrentRecord.ItemID)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the grid opens the document, the same as the button.
    ''' </summary>
    Private Sub grdMainNoAutoSize_EnterPressed(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The grid gets the key first. Only keys it leaves unhandled reach the Left, Right and Escape
    ''' cases, and the final handled state is saved for me_KeyPress.
    ''' </summary>
    Private Sub me_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Not e.Handled Then
            grdMainNoAutoSize.azDataGridViw_KeyDown(sender, e)
            If Not e.Handled Then
                Select Case e.KeyCode
                    Case Keys.Left
                        ShowItem()
                    Case Keys.Right
                        ShowItem()
                    Case Keys.Escape
                        Close()
                        e.Handled = True
                End Select
            End If
        End If
        BypassKey = e.Handled
    End Sub


    Private Sub btnShowDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        ' Returns Nothing when there is no usable row, and nothing is raised then.
        Dim CurrentRecord As dsReports.AccDocumentGoodsRow = LedgerGrid.DocumentRow(dsMain.AccDocumentGoods, grdMainNoAutoSize)
        If CurrentRecord Is Nothing Then Exit Sub
        RaiseEvent ShowDocument(Me, New ShowDocEvent(CurrentRecord.ID, CurrentRecord.ItemID, ShowDocEvent.FormType.Documnet))
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Selecting a row works like pressing Insert on the grid.
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The prior sums and the selection panel are passed so the printout can show the same
        ' totals as the form.
        LedgerGrid.PrintLedger(dsMain.AccDocumentGoods, pnlSelectionSum, SumCreditPrev, SumDebitPrev, MdiParent, txtDescription.Text)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub


End Class
