' Event handlers for the ledger display form. SumUptoLocation walks the filtered, sorted view of
' dsMain.AccDocumentGoods from the top down to the grid's current row, filling the shared Last*
' sum fields and the balance labels, and recolouring rows as it goes. Other handlers save column
' widths and the account description on close and then release dsMain, so nothing may use dsMain
' after FormClosed. They also build a bit flag from a list view's checks, open info or attachment
' dialogs for the selected account, and bulk-select debit or credit rows. The tax export relies on
' miTaxOrder_Click rearranging the columns before the CSV is written.
Imports AccTools
Imports FenletorTools
Imports DorraTia
Imports AccWinData.dsReports
Imports AccWinData.dsAccounts
Imports AccWinData
Imports Telerik.WinControls.UI
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls
Imports AccWin.AccTools
Partial Public Class LedgerShow
    Inherits AccWin.AccTools.BaseFormRad

#Region "سمت چپ زیر لیست (گزاشته آن دستکاری کنید)"

    ''' <summary>
    ''' Totals Debit, Credit, DebitPrev and CreditPrev in DefaultView order, from the first row down
    ''' to and including the row under the grid's current row. With All = True, ActiveDataRow
    ''' becomes Nothing, so the loop never exits early and the whole view is totalled. Rows are
    ''' recoloured red as a side effect, and this method never resets them to another colour.
    ''' </summary>
    Private Sub SumUptoLocation(Optional All As Boolean = False)
        ' The busy label is widened only for a deep position whose label is already showing (Width
        ' > 1). For example, current index 600 with width 3 gives 440. Otherwise it collapses, and
        ' it is collapsed again once the totals are written.
        If grdMainNoAutoSize.CurrentRowIndex > 500 AndAlso lblComputing.Width > 1 Then
            lblComputing.Width = 440
        Else
            lblComputing.Width = 0
        End If
        ' The sums are reset before the guard. With an empty view or no current row they stay
        ' zero, but the labels keep their old values.
        LastCreditSum = 0
        LastDebitSum = 0
        LastFirstCreditSum = 0
        LastFirstDebitSum = 0
        If dsMain.AccDocumentGoods.DefaultView.Count > 0 AndAlso grdMainNoAutoSize.CurrentRow IsNot Nothing Then
            If grdMainNoAutoSize.CurrentRowIndex >= 0 Then
                ' Assumes that the grid's row index addresses the same row in DefaultView, so the
                ' grid must display the view in the same order.
                Dim ActiveDataRow As AccDocumentGoodsRow = dsMain.AccDocumentGoods.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row
                If All Then
                    ActiveDataRow = Nothing
                End If
                ' i counts every visited row, skipped ones included, up to the active row. This
                ' gives the "position of count" text shown at the end.
                Dim i As Integer = 0
                Dim PrevRow As AccDocumentGoodsRow = Nothing
                For Each r As DataRowView In dsMain.AccDocumentGoods.DefaultView
                    i += 1
                    Dim Row As AccDocumentGoodsRow = r.Row
                    ' Skipped rows add nothing to the sums. They also never become PrevRow, so the
                    ' factor gap test compares only rows that were counted.
                    If Row.RowState = DataRowState.Detached OrElse (Not Row.IsBackColorNull AndAlso Row.BackColor = Color.MistyRose.ToArgb) Then  'رنگهایی که مجموع سرجمع را خراب میکند/ مثل آیتمهایی که مبلغشون در محاسبات نقش ندارد
                        ' If the active row is itself a skipped row, the walk stops there without
                        ' adding it.
                        If Row Is ActiveDataRow Then Exit For
                        Continue For
                    End If
                    LastDebitSum += Row.Debit
                    LastCreditSum += Row.Credit
                    LastFirstDebitSum += Row.DebitPrev
                    LastFirstCreditSum += Row.CreditPrev

                    ' The factor-number gap check runs only for a Shop ledger that shows factor
                    ' numbers and whose view is sorted first by FactorNum. In every other case the
                    ' else branch flags rows where the running totals balance.
                    If _LedgerForm IsNot Nothing AndAlso _ShowFactorNum AndAlso _LedgerForm.Type = AccTypes.BookType.Shop AndAlso dsMain.AccDocumentGoods.DefaultView.Sort.StartsWith("[FactorNum]") Then
                        If PrevRow IsNot Nothing Then
                            If Not dsMain.AccDocumentGoods.DefaultView.Sort.StartsWith("[FactorNum] DESC") Then
                                ' Ascending order: both rows turn red when a nonzero previous
                                ' number is neither equal to the current one nor one less. For
                                ' example, 5 then 7 is flagged, while 5 then 6 and 5 then 5 are
                                ' not.
                                If Not PrevRow.IsFactorNumNull AndAlso Not Row.IsFactorNumNull AndAlso PrevRow.FactorNum <> 0 AndAlso PrevRow.FactorNum <> Row.FactorNum - 1 AndAlso PrevRow.FactorNum <> Row.FactorNum Then 'در فاکتور 0 یعنی هدر فاکتور و به ان کاری نداریم
                                    Row.ForeColor = Color.Red.ToArgb
                                    PrevRow.ForeColor = Color.Red.ToArgb
                                End If
                            Else
                                If Not PrevRow.IsFactorNumNull AndAlso Not Row.IsFactorNumNull Then
                                    ' Descending order: here the current number must be nonzero
                                    ' and the previous one must be equal to it or one greater. For
                                    ' example, 9 then 7 is flagged, while 8 then 7 is not.
                                    If Row.FactorNum <> 0 AndAlso PrevRow.FactorNum <> Row.FactorNum + 1 AndAlso PrevRow.FactorNum <> Row.FactorNum Then 'در فاکتور 0 یعنی هدر فاکتور و به ان کاری نداریم
                                        Row.ForeColor = Color.Red.ToArgb
                                        PrevRow.ForeColor = Color.Red.ToArgb
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Running credit equals running debit after this row. For example, debit
                        ' 100 followed by credit 100 colours the second row red. A leading row
                        ' with both amounts zero is also flagged.
                        If LastCreditSum = LastDebitSum Then
                            Row.ForeColor = Color.Red.ToArgb
                        End If
                    End If
                    ' The exit comes after the amounts are added, so the active row is included in
                    ' its own totals.
                    If Row Is ActiveDataRow Then
                        Exit For
                    End If
                    ' PrevRow advances only here, past the skip test, so each comparison uses the
                    ' last counted row.
                    PrevRow = Row
                Next
                ' The previous-page carry is added only to the main debit and credit sums, not to
                ' the Prev-column sums. It is added before the rounding below, so it is rounded as
                ' well.
                If _LedgerForm IsNot Nothing AndAlso _LedgerForm.cbSumOfPreviusePage.IsChecked Then
                    LastCreditSum += SumCreditPrev
                    LastDebitSum += SumDebitPrev
                End If

                ' The company setting applies to all four totals. Math.Round with zero digits
                ' rounds halves to the even neighbour (2.5 → 2, 3.5 → 4). Truncate drops the
                ' fraction toward zero (-3.7 → -3). Any other setting leaves the decimals as they
                ' are.
                If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Round Then
                    LastDebitSum = Math.Round(LastDebitSum, 0)
                    LastCreditSum = Math.Round(LastCreditSum, 0)
                    LastFirstDebitSum = Math.Round(LastFirstDebitSum, 0)
                    LastFirstCreditSum = Math.Round(LastFirstCreditSum, 0)
                ElseIf SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Truncate Then
                    LastDebitSum = Math.Truncate(LastDebitSum)
                    LastCreditSum = Math.Truncate(LastCreditSum)
                    LastFirstDebitSum = Math.Truncate(LastFirstDebitSum)
                    LastFirstCreditSum = Math.Truncate(LastFirstCreditSum)
                End If
                lblDebitSum.Value = LastDebitSum
                lblCreditSum.Value = LastCreditSum
                ' The remainder appears only on the larger side. For example, debit 1500 and
                ' credit 900 give a debit remainder of 600 and a credit remainder of 0. Equal
                ' totals fall into the else branch and show 0 on both sides.
                If LastDebitSum > LastCreditSum Then
                    lblDebitRem.Value = LastDebitSum - LastCreditSum
                    lblCreditRem.Value = 0
                Else
                    lblDebitRem.Value = 0
                    lblCreditRem.Value = LastCreditSum - LastDebitSum
                End If
                lblComputing.Width = 0
                ' Zero totals do not count as balanced: the credit total must be positive and
                ' equal to the debit total.
                pnlBalanced.Visible = LastCreditSum > 0 AndAlso LastCreditSum = LastDebitSum
                lblTotalItem.Text = i & " از " & dsMain.AccDocumentGoods.DefaultView.Count
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts over every row of the table, not the filtered view. A row with a positive debit is
    ''' counted only as debit, even if its credit is also positive. Rows with no positive amount are
    ''' not counted at all.
    ''' </summary>
    Private Sub SetCounter()
        lblDebitItem.Value = 0
        lblCreditItem.Value = 0
        For Each Row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
            If Row.Debit > 0 Then
                lblDebitItem.Value += 1
            ElseIf Row.Credit > 0 Then
                lblCreditItem.Value += 1
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Runs the row-selection handler once, without a sender, so the selection figures match the
    ''' initial state. It then applies the selection colours and the resize layout for the first
    ''' display.
    ''' </summary>
    Private Sub LedgerShow_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
        grdMainNoAutoSize.SetSelectRowsColor()
        LedgerShow_SizeChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Persists column widths for the next opening. The shared number width is read from the debit
    ''' column.
    ''' </summary>
    Private Sub LedgerShow_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.NumberColumnWidth = dgcDebit.Width
        My.Settings.DateColumnWidth = dgcDate.Width
        My.Settings.DocNoColumnWidth = dgcNumber.Width
        My.Settings.Save()
    End Sub

    Private Sub txtDescription_TextChanged(sender As Object, e As EventArgs) Handles txtDescription.TextChanged
    End Sub

    ''' <summary>
    ''' With auto-save off, the description box is simply cleared. Otherwise, for a type 2 or 3
    ''' account whose description comes from person info, the text is written to that person row and
    ''' the whole AccPersonInfo table is sent through the adapter. dsMain is emptied and set to
    ''' Nothing afterwards.
    ''' </summary>
    Private Sub LedgerShow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not cbAutoSaveDescription.IsChecked Then
            txtDescription.Text = String.Empty
        Else
            Dim PersonInfoRow As AccPersonInfoRow
            If _LedgerForm IsNot Nothing AndAlso cbDescriptionFromPersonInfo.IsChecked Then
                If _LedgerForm.acAccount.SelectedRow IsNot Nothing Then
                    If (CType(_LedgerForm.acAccount.SelectedRow, AccListRow).Type = 2 OrElse CType(_LedgerForm.acAccount.SelectedRow, AccListRow).Type = 3) Then
                        PersonInfoRow = Common.FindPersonInfo(CType(_LedgerForm.acAccount.SelectedRow, AccListRow))
                        If PersonInfoRow IsNot Nothing Then
                            PersonInfoRow.Description = txtDescription.Text
                            SharedData.daPersonInfo.Update(SharedData.dsoAccounts.AccPersonInfo)
                        End If
                    End If
                End If
            End If
        End If

        If dsMain IsNot Nothing AndAlso dsMain.AccDocumentGoods IsNot Nothing Then
            dsMain.AccDocumentGoods.Clear()
            dsMain.AccDocumentGoods.Dispose()
            dsMain.Clear()
            dsMain = Nothing
        End If
    End Sub

    Private Sub btnDailyBenefit_Click(sender As Object, e As EventArgs) Handles btnDailyBenefit.Click
        ' The constructor flag is True only when a ledger form exists and its end-date box is
        ' checked. The dialog receives the current table and is disposed once the modal call
        ' returns.
        Dim LedgerUsanceBill As New LedgerUsanceBill(_LedgerForm IsNot Nothing AndAlso _LedgerForm.cbShowEndDate.IsChecked)
        LedgerUsanceBill.Owner = Me
        LedgerUsanceBill.ShowDialog(dsMain.AccDocumentGoods, _LedgerForm)
        LedgerUsanceBill.Dispose()
    End Sub

    Private Sub miShowFull_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowFull.Click
        ' Toggling the lower panel also resizes the upper panel, to 127 when the lower panel shows
        ' and 44 when it hides. The menu caption switches to name the opposite state.
        pnlDown.Visible = Not pnlDown.Visible
        If pnlDown.Visible Then
            pnlUp.Height = 127
        Else
            pnlUp.Height = 44
        End If
        miShowFull.Text = IIf(pnlDown.Visible, "نمایش تمام صفحه لیست", "نمایش عادی لیست")
    End Sub

    Private Sub miCreateExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCreateExcel.Click
        grdMainNoAutoSize.ExcelExport()
    End Sub

    ''' <summary>
    ''' Hiding the selection panel restores the end-date filter. The filter is reassigned only when
    ''' it differs, because setting RowFilter rebuilds the view. The lower panel then shrinks by the
    ''' selection panel's height, and regains the full BotPanelSize when the panel shows.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If pnlSelectionSum.Visible = False Then
            If dsMain.AccDocumentGoods.DefaultView.RowFilter <> _EndDateFilter Then
                dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter
            End If
            btnShowSelected.Text = "نمایش انتخاب &شده‌ها"
            pnlDown.Height = BotPanelSize - pnlSelectionSum.Height
        Else
            pnlDown.Height = BotPanelSize
        End If
    End Sub

    ''' <summary>
    ''' Only for a Windows administrator whose parent form holds more than two MDI children is the
    ''' warning shown. Every other branch returns without action.
    ''' </summary>
    Private Sub btnChangeAccount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeAccount.Click
        If My.User.IsInRole(ApplicationServices.BuiltInRole.Administrator) Then
            If ParentForm IsNot Nothing Then
                If ParentForm.MdiChildren.Length > 2 Then
                    DalsaTor.Show("برای استفاده از این امکان باید سایر فرم‌ها بسته شده باشند.", "توجه")
                Else

                End If
            Else

            End If
        Else

        End If
    End Sub

    Private Sub btnReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReload.Click
        ' Order: reload the data first, then recount debit and credit items over the new rows,
        ' then give the grid focus.
        LoadReport() : SetCounter() : grdMainNoAutoSize.Select()
    End Sub

    Private Sub cbShowSellfactor_ToggleStateChanged(ByVal sender As Object, ByVal args As Telerik.WinControls.UI.StateChangedEventArgs) Handles cbShowSellfactor.ToggleStateChanged
        If _LedgerForm IsNot Nothing Then
            ' Reloads only when a ledger form exists and the grid's data source text contains
            ' "View".
            If grdMainNoAutoSize.DataSource.ToString.Contains("View") Then
                LoadReport()
            End If
        End If
    End Sub

    Private Sub btnShowSellfactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSellfactor.Click
        lvShowSellfactor.Visible = Not lvShowSellfactor.Visible
    End Sub

    ''' <summary>
    ''' Item 0 acts as "all", item 11 as "none", items 1–10 as options, and item 12 as an extra bit,
    ''' so the list must hold at least 13 items. Checking items inside this handler raises
    ''' ItemChecked again, so these writes re-enter the method.
    ''' </summary>
    Private Sub lvShowSellfactor_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lvShowSellfactor.ItemChecked
        If lvShowSellfactor.Items(11) Is Nothing Then
            Exit Sub
        End If
        If e.Item.Index = 0 AndAlso e.Item.Checked Then
            lvShowSellfactor.Items(1).Checked = True
            lvShowSellfactor.Items(2).Checked = True
            lvShowSellfactor.Items(3).Checked = True
            lvShowSellfactor.Items(4).Checked = True
            lvShowSellfactor.Items(5).Checked = True
            lvShowSellfactor.Items(6).Checked = True
            lvShowSellfactor.Items(7).Checked = True
            lvShowSellfactor.Items(8).Checked = True
            lvShowSellfactor.Items(9).Checked = True
            lvShowSellfactor.Items(10).Checked = True
            lvShowSellfactor.Items(11).Checked = False
        ElseIf e.Item.Index = 11 AndAlso e.Item.Checked Then
            lvShowSellfactor.Items(0).Checked = False
            lvShowSellfactor.Items(1).Checked = False
            lvShowSellfactor.Items(2).Checked = False
            lvShowSellfactor.Items(3).Checked = False
            lvShowSellfactor.Items(4).Checked = False
            lvShowSellfactor.Items(5).Checked = False
            lvShowSellfactor.Items(6).Checked = False
            lvShowSellfactor.Items(7).Checked = False
            lvShowSellfactor.Items(8).Checked = False
            lvShowSellfactor.Items(9).Checked = False
            lvShowSellfactor.Items(10).Checked = False
        ElseIf e.Item.Checked AndAlso e.Item.Index < 11 Then
            lvShowSellfactor.Items(11).Checked = False
        ElseIf e.Item.Index < 11 Then
            lvShowSellfactor.Items(0).Checked = False
        End If
        ' Option item k sets bit 2^(k-1). For example, items 1 and 3 give 1 Or 4 = 5, and all ten
        ' options give 1023.
        Dim Flag As Integer = 0
        If lvShowSellfactor.Items(1).Checked Then Flag = Flag Or &H1
        If lvShowSellfactor.Items(2).Checked Then Flag = Flag Or &H2
        If lvShowSellfactor.Items(3).Checked Then Flag = Flag Or &H4
        If lvShowSellfactor.Items(4).Checked Then Flag = Flag Or &H8
        If lvShowSellfactor.Items(5).Checked Then Flag = Flag Or &H10
        If lvShowSellfactor.Items(6).Checked Then Flag = Flag Or &H20
        If lvShowSellfactor.Items(7).Checked Then Flag = Flag Or &H40
        If lvShowSellfactor.Items(8).Checked Then Flag = Flag Or &H80
        If lvShowSellfactor.Items(9).Checked Then Flag = Flag Or &H100
        If lvShowSellfactor.Items(10).Checked Then Flag = Flag Or &H200
        ' The "none" and "all" items are kept in step with the options: no option checked ticks
        ' "none", all ten tick "all", and any mixture clears both.
        If Flag = 0 Then
            lvShowSellfactor.Items(11).Checked = True
        ElseIf Flag = 1023 Then
            lvShowSellfactor.Items(0).Checked = True
        Else
            lvShowSellfactor.Items(11).Checked = False
            lvShowSellfactor.Items(0).Checked = False
        End If
        ' Item 12 adds bit 1024 only after the all/none decision, so it never changes which of
        ' those two items is ticked. The label shows the flag in decimal.
        If lvShowSellfactor.Items(12).Checked Then Flag = Flag Or &H400
        lblShowSellfactorFlags.Text = Flag
    End Sub
    ''' <summary>
    ''' The button is disabled while a dialog is open. The Finally block re-enables it even after
    ''' any of the early Exit Subs. The method does nothing when there is no ledger form, when
    ''' AccForm has entries, when no row is selected, or when the selection level is 10 or higher.
    ''' </summary>
    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        btnInfo.Enabled = False
        Try
        If _LedgerForm Is Nothing Then Exit Sub
        With _LedgerForm
            If .AccForm.Count > 0 Then Exit Sub
            If .acAccount.SelectedRow Is Nothing Then Exit Sub
            If Not .acAccount.SelectionLevel < 10 Then Exit Sub
            With CType(.acAccount.SelectedRow, AccListRow)
                ' Person (types 2 and 3) and unique-warehouse (type 4) dialogs get the deepest
                ' filled level: ControlID at level 1, DetailID1 at level 2, DetailID2 at level 3.
                ' A negative DetailID2 matches no branch and opens nothing.
                If .Type = 2 Or .Type = 3 Then
                    Using PersonInfo As New AccPersonInfo
                        If .DetailID1 = 0 Then
                            PersonInfo.Show(.ControlID, 1, .Title.Trim, .Code.Trim, False)
                        ElseIf .DetailID2 = 0 Then
                            PersonInfo.Show(.DetailID1, 2, .Title.Trim, .Code.Trim, False)
                        ElseIf .DetailID2 > 0 Then
                            PersonInfo.Show(.DetailID2, 3, .Title.Trim, .Code.Trim, False)
                        End If
                    End Using
                ElseIf .Type = 4 Then
                    If SharedData.AppConfig.Global.UseUniqueWarehouseInfo Then
                        Using WarehouseInfo As New AccWarehouseInfo
                            If .DetailID1 = 0 Then
                                WarehouseInfo.Show(.ControlID, 1, .Title.Trim, .Code.Trim, False)
                            ElseIf .DetailID2 = 0 Then
                                WarehouseInfo.Show(.DetailID1, 2, .Title.Trim, .Code.Trim, False)
                            ElseIf .DetailID2 > 0 Then
                                WarehouseInfo.Show(.DetailID2, 3, .Title.Trim, .Code.Trim, False)
                            End If
                        End Using

                    Else
                        ' Without unique warehouse info, the dialog receives the whole selected
                        ' account row instead of an ID and level.
                        Dim WarehouseInfo As New AccWarehouseInfo
                        WarehouseInfo.Show(CType(_LedgerForm.acAccount.SelectedRow, AccListRow), False)
                    End If
                Else
                    ' Other account types look up their deepest level, from total to control to
                    ' detail, and open the attachment folder viewer only when AttachPath is filled
                    ' with non-blank text.
                    Dim foundrow As DataRow = Nothing
                    If .ControlID = 0 Then
                        foundrow = SharedData.dsoAccounts.AccTotal.FindByID(.TotalID)
                    ElseIf .DetailID1 = 0 Then
                        foundrow = SharedData.dsoAccounts.AccControl.FindByID(.ControlID)
                    ElseIf .DetailID2 = 0 Then
                        foundrow = SharedData.dsoAccounts.AccDetail.FindByID(.DetailID1)
                    Else
                        foundrow = SharedData.dsoAccounts.AccDetail.FindByID(.DetailID2)
                    End If
                    If foundrow IsNot Nothing Then
                        If foundrow.IsNull("AttachPath") OrElse CType(foundrow("AttachPath"), String).Trim = String.Empty Then
                            Exit Sub
                        End If
                        Dim Form As New AccTools.ShowDirectoryImage With {.Owner = FindForm(), .InitialPath = CType(foundrow("AttachPath"), String)}
                        Form.ShowDialog()
                        Form.Dispose()
                    End If
                End If
            End With
        End With
        Finally
            btnInfo.Enabled = True
        End Try
    End Sub

    Private Sub miShowOtherArticle_Click(sender As Object, e As EventArgs) Handles miShowOtherArticle.Click
        ' The menu item reuses the button handler with the same arguments.
        btnShowOtherArticle_Click(sender, e)
    End Sub

    Private Sub btnShowOtherArticle_Click(sender As Object, e As EventArgs) Handles btnShowOtherArticle.Click
        ' The Document instance lives only for this call and fills its data from the current
        ' table.
        Using Doc As New Document
            Dim i = Doc.FillOtherArticle(dsMain.AccDocumentGoods)
        End Using
    End Sub

    Private Sub miTaxExcelExport_Click(sender As Object, e As EventArgs) Handles miTaxExcelExport.Click

    End Sub

    ''' <summary>
    ''' Lays the grid out for the tax format. Twelve columns are hidden, and the rest are placed at
    ''' positions 1–9 with fixed headers. Nothing in this file restores the previous layout.
    ''' </summary>
    Private Sub miTaxOrder_Click(sender As Object, e As EventArgs) Handles miTaxOrder.Click
        dgcSelected.Visible = False
        dgcFactor.Visible = False
        dgcEndDate.Visible = False
        dgcDebitPrev.Visible = False
        dgcCreditPrev.Visible = False
        dgcRemain.Visible = False
        dgcCode.Visible = False
        dgcAccTitle.Visible = False
        dgcDetailCode1.Visible = False
        dgcDetail1Title.Visible = False
        dgcDetailCode2.Visible = False
        dgcDetail2Title.Visible = False
        dgcNumber.DisplayIndex = 1
        dgcNumber.HeaderText = "شماره سند"
        dgcTotalCode.DisplayIndex = 2
        dgcTotalCode.HeaderText = "کد حساب کل"
        dgcTotalTitle.DisplayIndex = 3
        dgcTotalTitle.HeaderText = "عنوان حساب کل"
        dgcControlCode.DisplayIndex = 4
        dgcControlCode.HeaderText = "کد حساب معین"
        dgcControlTitle.DisplayIndex = 5
        dgcControlTitle.HeaderText = "عنوان حساب معین"
        dgcDebit.DisplayIndex = 6
        dgcDebit.HeaderText = "مبلغ بدهکار (ریال)"
        dgcCredit.DisplayIndex = 7
        dgcCredit.HeaderText = "مبلغ بستانکار (ریال)"
        dgcDate.DisplayIndex = 8
        dgcDate.HeaderText = "تاریخ سند"
        dgcDescription.DisplayIndex = 9
        dgcDescription.HeaderText = "شرح سند"
    End Sub

    Private Sub btnTaxExportExcel_Click(sender As Object, e As EventArgs) Handles btnTaxExportExcel.Click
        ' The tax layout must be applied before the export so that the CSV takes on the hidden
        ' columns and the new order and headers.
        miTaxOrder_Click(Nothing, Nothing)
        grdMainNoAutoSize.ExportCSV("ElectronicBooks", True, True, -1)
    End Sub

#Region "Color & Select"
    ''' <summary>
    ''' The picker starts from the clicked button's colour. The keyboard is Persian while the dialog
    ''' is open and is set to English afterwards, whatever it was before. The chosen colour then
    ''' goes to the selection panel, its labels and the grid's selection highlight.
    ''' </summary>
    Private Sub btnSelectionColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectionColor.Click
        With CType(sender, RadButton)
            ColorSelect.SelectedColor = .BackColor
            Language.Keyboard = Language.Keyboards.Persian
            ColorSelect.ShowDialog(Me)
            Language.Keyboard = Language.Keyboards.English
            .BackColor = ColorSelect.SelectedColor
            pnlSelectionSum.BackColor = ColorSelect.SelectedColor
            lblSelCreditItem.BackColor = ColorSelect.SelectedColor
            lblSelCreditRem.BackColor = ColorSelect.SelectedColor
            lblSelCreditSum.BackColor = ColorSelect.SelectedColor
            lblSelDebitItem.BackColor = ColorSelect.SelectedColor
            lblSelDebitRem.BackColor = ColorSelect.SelectedColor
            lblSelDebitSum.BackColor = ColorSelect.SelectedColor
            lblSelTotalItem.BackColor = ColorSelect.SelectedColor
            btnSelectionColor.BackColor = ColorSelect.SelectedColor
            grdMainNoAutoSize.SelectionColor = ColorSelect.SelectedColor
        End With
    End Sub

    Private Sub lblShowSellfactorFlags_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblShowSellfactorFlags.DoubleClick
        ' A double-click reveals or hides the flag label: matching the text colour to the
        ' background hides it, and gold shows it.
        If lblShowSellfactorFlags.ForeColor = lblShowSellfactorFlags.BackColor Then
            lblShowSellfactorFlags.ForeColor = Color.Gold
        Else
            lblShowSellfactorFlags.ForeColor = lblShowSellfactorFlags.BackColor
        End If
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        grdMainNoAutoSize.SelectAll()
    End Sub

    Private Sub btnUnSelectAll2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnselectAll2.Click
        grdMainNoAutoSize.UnSelectAll()
    End Sub

    Private Sub btnSelectRev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectRev.Click
        grdMainNoAutoSize.ReverseSelected()
    End Sub

    Private Sub btnSaveSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveSelect.Click
        ' Saved selections are keyed by the database name joined with the user ID, so each user
        ' and database keeps its own set. Load and clear use the same key.
        grdMainNoAutoSize.SaveSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
    End Sub

    Private Sub btnLoadSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadSelect.Click
        grdMainNoAutoSize.LoadSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
    End Sub

    Private Sub btnClearSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearSelect.Click
        ' Any answer other than Yes leaves the stored selections untouched.
        If DalsaTor.Show("با این عمل، وضعیت انتخاب‌های این لیست <B><BLU>برای کلیه وضعیت‌های گزارش‌گیری</BLU></B> در این سیستم حذف می‌شوند." & vbNewLine & vbNewLine & "<B><RED>آیا می‌خواهید ادامه دهید؟</RED></B>", "دقت نمایید", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Exit Sub
        End If
        grdMainNoAutoSize.ClearSelected(SharedData.MainConnection.Database & PublicValues.CurUser.ID)
    End Sub

    ''' <summary>
    ''' Marks every unselected row with a nonzero debit, negative amounts included. Row events are
    ''' paused, and above the ListItemsDataSource threshold the grid is detached, so the per-row
    ''' changes do not repaint or re-fire. The source, layout and event flag are then restored.
    ''' Finally the header icon is redrawn and the selection handler runs once to refresh the
    ''' totals.
    ''' </summary>
    Private Sub btnSelectDebit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDebit.Click
        If DesignMode Then Exit Sub
        Try
            Me.UseWaitCursor = True : Me.SuspendLayout() : grdMainNoAutoSize.SuspendLayout()
            Dim GenEvent As Boolean = grdMainNoAutoSize.GenRowSelectedEvent : grdMainNoAutoSize.GenRowSelectedEvent = False

            Dim DS = grdMainNoAutoSize.DataSource
            If dsMain.AccDocumentGoods.Rows.Count > grdMainNoAutoSize.ListItemsDataSource Then grdMainNoAutoSize.DataSource = Nothing
            For Each Row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
                If Row.Debit <> 0 AndAlso Not Row.Selected Then
                    Row.Selected = True : Row.BackColor = AccToolsSettings.ListSelectionBackColor.ToArgb
                End If
            Next
            If grdMainNoAutoSize.DataSource Is Nothing Then grdMainNoAutoSize.DataSource = DS

            Me.ResumeLayout() : grdMainNoAutoSize.ResumeLayout() : grdMainNoAutoSize.GenRowSelectedEvent = GenEvent
        Catch ex As Exception
        Finally
            Me.UseWaitCursor = False
        End Try
        grdMainNoAutoSize.DrawHeaderIcon(Nothing, False)
        grdMainNoAutoSize_RowSelected(grdMainNoAutoSize, Nothing)
    End Sub

    ''' <summary>
    ''' The same procedure as the debit version, but it tests Credit.
    ''' </summary>
    Private Sub btnSelectCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectCredit.Click
        If DesignMode Then Exit Sub
        Try
            Me.UseWaitCursor = True : Me.SuspendLayout() : grdMainNoAutoSize.SuspendLayout()
            Dim GenEvent As Boolean = grdMainNoAutoSize.GenRowSelectedEvent : grdMainNoAutoSize.GenRowSelectedEvent = False

            Dim DS = grdMainNoAutoSize.DataSource
            If dsMain.AccDocumentGoods.Rows.Count > grdMainNoAutoSize.ListItemsDataSource Then grdMainNoAutoSize.DataSource = Nothing
            For Each Row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
                If Row.Credit <> 0 AndAlso Not Row.Selected Then
                    Row.Selected = True : Row.BackColor = AccToolsSettings.ListSelectionBackColor.ToArgb
                End If
            Next
            If grdMainNoAutoSize.DataSource Is Nothing Then grdMainNoAutoSize.DataSource = DS

            Me.ResumeLayout() : grdMainNoAutoSize.ResumeLayout() : grdMainNoAutoSize.GenRowSelectedEvent = GenEvent
        Catch ex As Exception
        Finally
            Me.UseWaitCursor = False
        End Try
        grdMainNoAutoSize.DrawHeaderIcon(Nothing, False)
        grdMainNoAutoSize_RowSelected(grdMainNoAutoSize, Nothing)
    End Sub

#End Region
    <DebuggerStepThrough>
    Partial Public Class ShowDocEvent
        Inherits EventArgs
        ''' <summary>
        ''' The two-argument constructor defaults the form type to Documnet. Both constructors set
        ''' _Type to 0.
        ''' </summary>
        Public Sub New(ByVal HeaderID As Long, ByVal ItemID As Long)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = LedgerShow.ShowDocEvent.FormType.Documnet
        End Sub
        ''' <summary>
        ''' The same as the constructor above, except that the caller chooses the form type.
        ''' </summary>
        Public Sub New(ByVal HeaderID As Long, ByVal ItemID As Long, ByVal FormType As FormType)
            _Type = 0
            _HeaderID = HeaderID
            _ItemID = ItemID
            _FormType = FormType
        End Sub
        Private _ItemID As Long
        Private _RelationTable As Document.RelatedObjectType
        Private _RelationTableID As Long
        Private _FormType As FormType
        ''' <summary>
        ''' Both flags stay False unless they are set elsewhere in the class.
        ''' </summary>
        Private _AutoGenDoc As Boolean = False
        Private _Silent As Boolean = False
    End Class
End Class
