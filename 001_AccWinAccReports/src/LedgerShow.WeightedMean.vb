' Builds a weighted-mean table from ledger rows and handles the toolbar, menu, navigator, export
' and save actions of the ledger view. ShowWeightedMean resolves each row to the cheque, sell
' factor, truck, chicken or warehouse record behind it. From that record it picks a number and a
' due date, collects the results into an AccChequeWeightedMean table and hands the table to a
' ChequeWeightedMean window. btnSaveConfirmed writes the colour marks of rows back through
' Document.SetConfirmed, in batches of ItemIDs. ShowRem recomputes the running Remain column over
' the visible rows. The export handlers add a temporary total row and remove it again, sharing
' SumRow.
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsReports

Partial Public Class LedgerShow
    Inherits BaseFormRad

    Private Sub btnWeightedMean_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWeightedMean.Click
        ' Passes only the rows whose Selected column is true when any row is marked, otherwise
        ' every row in AccDocumentGoods, whatever the view filter.
        ShowWeightedMean(If(grdMainNoAutoSize.IsAnySelected, dsMain.AccDocumentGoods.Select("Selected"), dsMain.AccDocumentGoods.Select()), MdiParent)
    End Sub

    ''' <summary>
    ''' The weighted mean (راس گیری) of the cheques and factors behind Rows, shown in a
    ''' ChequeWeightedMean window; LedgerElectronic uses it too. The rows are the marked ones, or
    ''' every row when none is marked.
    ''' </summary>
    Friend Shared Sub ShowWeightedMean(ByVal Rows As DataRow(), ByVal MdiParent As Form)
        ' Static, so the chosen date criterion survives between calls. When RepeatSelection is
        ' true, later sell-factor rows and later calls reuse the earlier choice without asking
        ' again.
        Static SelectDateCriteria As SelectSellFactorMeanDateType = Nothing

        Dim RelatedParentType As Document.RelatedObjectType
        Dim RelatedParentID As Long
        Dim ChequeNumber As Long
        Dim ChequeDueDate As PersianDate
        Dim ChequeWeightedMeans As dsReports.AccChequeWeightedMeanDataTable
        Dim newChequeWeightedMeans As dsReports.AccChequeWeightedMeanRow

        ' A single PersianDate instance is reused for every row. Each branch below must reset
        ' GeorgianValue before any Add, or the offset of the previous row would carry over.
        Dim Now As Date = DateAndTime.Now()
        ChequeDueDate = New PersianDate(Now.Date)
        ChequeWeightedMeans = New dsReports.AccChequeWeightedMeanDataTable

        Dim SellFactorInd As Integer = 0

        Dim SelectedsCount As Integer = Rows.Length

        ' Size limits: more than 1000 rows is refused outright. From 301 to 1000 rows the user
        ' must answer Yes to continue. Exactly 300 rows goes ahead with no prompt.
        If SelectedsCount > 1000 Then
            DalsaTor.Show("تعداد بیش از 1000 قلم برای راس گیری، به دلیل زمان‌بر بودن امکان ندارد!")
            Exit Sub
        ElseIf SelectedsCount > 300 Then
            If DalsaTor.Show("تعداد بیش از 300 قلم برای راس گیری، زمان زیادی خواهد برد!" & vbCrLf & vbCrLf & "آیا ادامه می‌دهید و منتظر می‌مانید؟", "توجه نمایید", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        WaitMessage.Show("در حال محاسبات", "")


        ' The three forms are created once and disposed at the end. They are used only for their
        ' lookup methods on every row.
        Using frmDocument As New Document, frmSellFactor As New SellFactor, frmChicken As New Chicken

            If Rows.Length > 0 Then
                For Each dr As dsReports.AccDocumentGoodsRow In Rows
                    ' Keeps the UI and the wait message responsive during a long loop.
                    Application.DoEvents()

                    ' Positive ItemIDs are looked up through the document form, which returns the
                    ' parent type and fills RelatedParentID. -1 and -2 mark sell-factor and truck
                    ' rows, whose parent id is the row's own ID. Zero and any other negative value
                    ' are treated as warehouse rows with no parent.
                    If dr.ItemID > 0 Then
                        RelatedParentType = frmDocument.FindRelatedObject(dr.ItemID, RelatedParentID)
                    Else
                        If dr.ItemID = -1 Then
                            RelatedParentType = Document.RelatedObjectType.SellFactor
                            RelatedParentID = dr.ID
                        ElseIf dr.ItemID = -2 Then
                            RelatedParentType = Document.RelatedObjectType.SellFactorTrucks
                            RelatedParentID = dr.ID
                        Else
                            RelatedParentType = Document.RelatedObjectType.Warehouse
                            RelatedParentID = 0
                        End If
                    End If

                    Select Case RelatedParentType
                        Case Document.RelatedObjectType.ChequeIn, Document.RelatedObjectType.ChequeInCash, Document.RelatedObjectType.ChequeInReturn
                            ' Tries to read the cheque number and due date from the row
                            ' description. When that returns False, the document date and number
                            ' of the ledger row are used instead.
                            If Common.FindChequeInfoFromItemDescription(dr.Description, ChequeNumber, ChequeDueDate) = False Then
                                ChequeDueDate.GeorgianValue = dr.DocDate
                                ChequeNumber = dr.Number
                            End If

                        Case Document.RelatedObjectType.ChequeOut, Document.RelatedObjectType.ChequeOutCash, Document.RelatedObjectType.ChequeOutReturn
                            If Common.FindChequeInfoFromItemDescription(dr.Description, ChequeNumber, ChequeDueDate) = False Then
                                ChequeDueDate.GeorgianValue = dr.DocDate
                                ChequeNumber = dr.Number
                            End If

                        Case Document.RelatedObjectType.SellFactor, Document.RelatedObjectType.SellFactorTrucks
                            Dim FactorTrucksNumber As String = ""
                            Dim OrderDate As Date = Nothing
                            Dim SellDate As Date = Nothing

                            Dim SellTimeCount As Short
                            Dim BuyTimeCount As Short
                            Dim SellTimeType As Short
                            Dim BuyTimeType As Short

                            ' The criterion dialog is shown the first time it is needed, and again
                            ' on each sell-factor row while RepeatSelection stays false.
                            ' Cancelling falls back to the row's date and number; Exit Select then
                            ' skips the factor lookup, but the row is still added.
                            If SelectDateCriteria Is Nothing OrElse SelectDateCriteria.RepeatSelection = False Then
                                If SelectDateCriteria Is Nothing Then
                                    SelectDateCriteria = New SelectSellFactorMeanDateType
                                End If

                                If SelectDateCriteria.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                    ChequeDueDate.GeorgianValue = dr.DocDate
                                    ChequeNumber = dr.Number
                                    Exit Select
                                End If
                            End If

                            Dim SellFactorOK As Boolean
                            ' Plain sell factors and truck factors use different lookups. Both
                            ' fill the same outputs: number text, sell and order dates, and the
                            ' buy and sell time counts and types.
                            If RelatedParentType = Document.RelatedObjectType.SellFactor Then
                                SellFactorOK = frmSellFactor.GetOrderDateAndNumber(RelatedParentID, FactorTrucksNumber, SellDate, OrderDate, SellTimeCount, SellTimeType, BuyTimeCount, BuyTimeType)
                            Else
                                SellFactorOK = frmSellFactor.GetTrucksDateAndNumber(RelatedParentID, FactorTrucksNumber, SellDate, OrderDate, SellTimeCount, SellTimeType, BuyTimeCount, BuyTimeType)
                            End If

                            If SellFactorOK Then
                                Select Case SelectDateCriteria.UserSelection
                                    Case SelectSellFactorMeanDateType.SelectTypes.OrderDate
                                        ChequeDueDate.GeorgianValue = OrderDate

                                    Case SelectSellFactorMeanDateType.SelectTypes.OrderDateBuyTime
                                        ChequeDueDate.GeorgianValue = OrderDate

                                        ' Time types 1 and 10 add the count as months, and 2, 4,
                                        ' 6, 7 and 11 add it as days. Any other type leaves the
                                        ' base date unchanged. For example, with BuyTimeType 10
                                        ' and BuyTimeCount 3, the due date becomes three months
                                        ' after the order date.
                                        Select Case BuyTimeType
                                            Case 1, 10
                                                ChequeDueDate.Add("M", BuyTimeCount)

                                            Case 2, 4, 6, 7, 11
                                                ChequeDueDate.Add("D", BuyTimeCount)
                                        End Select

                                    Case SelectSellFactorMeanDateType.SelectTypes.OrderDateSellTime
                                        ChequeDueDate.GeorgianValue = OrderDate

                                        Select Case SellTimeType
                                            Case 1, 10
                                                ChequeDueDate.Add("M", SellTimeCount)

                                            Case 2, 4, 6, 7, 11
                                                ChequeDueDate.Add("D", SellTimeCount)
                                        End Select

                                    Case SelectSellFactorMeanDateType.SelectTypes.TruckDate
                                        ChequeDueDate.GeorgianValue = SellDate

                                    Case SelectSellFactorMeanDateType.SelectTypes.TruckDateBuyTime
                                        ChequeDueDate.GeorgianValue = SellDate

                                        Select Case BuyTimeType
                                            Case 1, 10
                                                ChequeDueDate.Add("M", BuyTimeCount)

                                            Case 2, 4, 6, 7, 11
                                                ChequeDueDate.Add("D", BuyTimeCount)
                                        End Select

                                    Case SelectSellFactorMeanDateType.SelectTypes.TruckDateSellTime
                                        ChequeDueDate.GeorgianValue = SellDate

                                        Select Case SellTimeType
                                            Case 1, 10
                                                ChequeDueDate.Add("M", SellTimeCount)

                                            Case 2, 4, 6, 7, 11
                                                ChequeDueDate.Add("D", SellTimeCount)
                                        End Select

                                    ' Any other selection behaves like TruckDateSellTime: the sell
                                    ' date plus the sell time.
                                    Case Else
                                        ChequeDueDate.GeorgianValue = SellDate
                                        Select Case SellTimeType
                                            Case 1, 10
                                                ChequeDueDate.Add("M", SellTimeCount)

                                            Case 2, 4, 6, 7, 11
                                                ChequeDueDate.Add("D", SellTimeCount)
                                        End Select
                                End Select

                                ' The factor number is text; it is converted with
                                ' Language.ReversNumFromStandardText and then parsed. When parsing
                                ' fails, the ledger row's number is used.
                                If Int32.TryParse(Language.ReversNumFromStandardText(FactorTrucksNumber), ChequeNumber) = False Then
                                    ChequeNumber = dr.Number
                                End If
                            Else
                                ChequeDueDate.GeorgianValue = dr.DocDate
                                ChequeNumber = dr.Number
                            End If

                        Case Document.RelatedObjectType.Warehouse
                            ChequeDueDate.GeorgianValue = dr.DocDate
                            ChequeNumber = dr.Number

                        Case Document.RelatedObjectType.Chikcen
                            Dim ChequeNumberStr As String = ""
                            Dim OrderDate As Date = Nothing
                            Dim SellDate As Date = Nothing
                            Dim ChickenCount As Short
                            Dim ChickenType As Short

                            ' The debit side of the row (Debit > 0) is passed to the chicken
                            ' lookup, which fills the number text and order date. A failed lookup
                            ' falls back to the row's own date and number.
                            If frmChicken.GetDateAndNumber(RelatedParentID, dr.Debit > 0, ChequeNumberStr, OrderDate, ChickenCount, ChickenType) Then
                                ChequeDueDate.GeorgianValue = OrderDate
                                If Int32.TryParse(Language.ReversNumFromStandardText(ChequeNumberStr), ChequeNumber) = False Then
                                    ChequeNumber = dr.Number
                                End If
                            Else
                                ChequeDueDate.GeorgianValue = dr.DocDate
                                ChequeNumber = dr.Number
                            End If

                        Case Else
                            ChequeDueDate.GeorgianValue = dr.DocDate
                            ChequeNumber = dr.Number
                    End Select

                    ' The amount is the larger of debit and credit, so a row with debit 0 and
                    ' credit 5000 contributes 5000. The display date is formatted by the company's
                    ' TarikhShamsi and TarikhBaGharn settings with "/" separators. The remaining
                    ' numeric columns start at 0.
                    newChequeWeightedMeans = ChequeWeightedMeans.AddAccChequeWeightedMeanRow(ChequeNumber, ChequeDueDate.GeorgianValue, Math.Max(dr.Debit, dr.Credit), dr.Description, False, ChequeDueDate.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"), 0, 0, 0, 0)

                    ' Colours start null so the weighted-mean window decides how each row is
                    ' drawn.
                    newChequeWeightedMeans.SetForeColorNull()
                    newChequeWeightedMeans.SetBackColorNull()
                Next
            End If

            WaitMessage.Show("در حال نمایش", "")

            ' The window is not disposed by the Using block, so it stays open as an MDI child
            ' after this method returns.
            Dim frmChequeWeightedMean As New ChequeWeightedMean
            frmChequeWeightedMean.MdiParent = MdiParent
            frmChequeWeightedMean.Show(ChequeWeightedMeans)

            WaitMessage.Hide()
        End Using
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        ' Toggles between the end-date filter and showing only marked rows. Any filter other than
        ' _EndDateFilter switches back to _EndDateFilter. The button text swaps to match the
        ' toggle, and its & sets the access key.
        If dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter Then
            dsMain.AccDocumentGoods.DefaultView.RowFilter = "Selected"
            Me.btnShowSelected.Text = "نمای&ش همه"
        Else
            dsMain.AccDocumentGoods.DefaultView.RowFilter = _EndDateFilter
            Me.btnShowSelected.Text = "نمایش انتخاب &شده‌ها"
        End If
    End Sub

    ''' <summary>
    ''' After each refresh, all navigator buttons are re-enabled. The handlers below move between
    ''' marked grid rows rather than positions, so the navigator's own enabling by position does not
    ''' apply.
    ''' </summary>
    Private Sub BindingNavigator1_RefreshItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigator1.RefreshItems
        BindingNavigatorMoveFirstItem.Enabled = True
        BindingNavigatorMovePreviousItem.Enabled = True
        BindingNavigatorMoveNextItem.Enabled = True
        BindingNavigatorMoveLastItem.Enabled = True
        BindingNavigatorCountItem.Enabled = True
    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        grdMainNoAutoSize.MoveFirstSelected()
    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click
        grdMainNoAutoSize.MoveLastSelected()
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click
        grdMainNoAutoSize.MoveNextSelected()
    End Sub

    Private Sub BindingNavigatorMovePreviousItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMovePreviousItem.Click
        grdMainNoAutoSize.MovePrevSelected()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        Try
            ' Late-bound access to the text box's text and onSorted members. Any failure in
            ' filtering is shown to the user instead of propagating.
            grdMainNoAutoSize.RowsFilter(sender.text, sender.onSorted)
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "")
        End Try
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        grdMainNoAutoSize.UnSelectAll()
    End Sub

    Private Sub miShowDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub miSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSearch.Click
        btnSearch_Click(sender, e)
    End Sub

    Private Sub miGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miGoods.Click
        btnGoods_Click(sender, e)
    End Sub

    Private Sub miShowSellFactorAsBuyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowSellFactorAsBuyer.Click
        ' Works only when a single account row (type AccListRow) is selected. Any other row type
        ' stops with a message.
        If _LedgerForm.acAccount.SelectedRow.GetType().Name <> "AccListRow" Then
            DalsaTor.Show("در حالت ترکیبی امکان نمایش سفارشات نیست", "توجه")
            Exit Sub
        End If

        ' One status window is kept and reused; a new one is created only when none exists or the
        ' old one was disposed.
        If frmSellFactorStatusShow Is Nothing OrElse frmSellFactorStatusShow.IsDisposed Then
            frmSellFactorStatusShow = New SellFactorStatusShow
        End If

        frmSellFactorStatusShow.Owner = Me
        ' With "all" checked, the range runs from the first to the last order date, read through a
        ' temporary SellFactor. Otherwise it uses the ledger form's from and to dates.
        If _LedgerForm.rbByAll.IsChecked Then
            Using SellFactor As New SellFactor()
                frmSellFactorStatusShow.Show(SellFactor.GetFirstOrderDate, SellFactor.GetLastOrderDate, _LedgerForm.acAccount.SelectedRow, _LedgerForm.acGoodsType.SelectedRow, AccTypes.SellFactorSummaryType.BuyerSeller)
            End Using
        Else
            frmSellFactorStatusShow.Show(_LedgerForm.txtDateFrom.DateValue.GeorgianValue, _LedgerForm.txtDateTo.DateValue.GeorgianValue, _LedgerForm.acAccount.SelectedRow, _LedgerForm.acGoodsType.SelectedRow, AccTypes.SellFactorSummaryType.BuyerSeller)
        End If
    End Sub

    ''' <summary>
    ''' Same as the buyer view, but asks for the SellerBuyer summary.
    ''' </summary>
    Private Sub miShowSellFactorAsSeller_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShowSellFactorAsSeller.Click
        If _LedgerForm.acAccount.SelectedRow.GetType().Name <> "AccListRow" Then
            DalsaTor.Show("در حالت ترکیبی امکان نمایش سفارشات نیست", "توجه")
            Exit Sub
        End If

        If frmSellFactorStatusShow Is Nothing OrElse frmSellFactorStatusShow.IsDisposed Then
            frmSellFactorStatusShow = New SellFactorStatusShow
        End If

        frmSellFactorStatusShow.Owner = Me
        If _LedgerForm.rbByAll.IsChecked Then
            Using SellFactor As New SellFactor()
                frmSellFactorStatusShow.Show(SellFactor.GetFirstOrderDate, SellFactor.GetLastOrderDate, _LedgerForm.acAccount.SelectedRow, _LedgerForm.acGoodsType.SelectedRow, AccTypes.SellFactorSummaryType.SellerBuyer)
            End Using
        Else
            frmSellFactorStatusShow.Show(_LedgerForm.txtDateFrom.DateValue.GeorgianValue, _LedgerForm.txtDateTo.DateValue.GeorgianValue, _LedgerForm.acAccount.SelectedRow, _LedgerForm.acGoodsType.SelectedRow, AccTypes.SellFactorSummaryType.SellerBuyer)
        End If
    End Sub

    Private Sub miExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExit.Click
        btnEnd_Click(sender, e)
    End Sub

    Private Sub btnSaveConfirmed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveConfirmed.Click
        Using Document As New Document
            ' The "-1" seed keeps the id list non-empty and makes each appended ",id" valid. For
            ' example, ItemIDs 12 and 15 become "(-1,12,15)".
            Dim ReportTexts As String = "-1"
            Dim CountNoSave As Integer
            Dim BackColor As Integer = 0

            ' Only marked rows are examined. Rows with no colour are ignored. Rows with ItemID 0
            ' are counted as unsavable. A row is queued only when its colour differs from its
            ' original Confirmed value.
            For Each PurchaseFactorTrucks As dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods.Select("Selected")
                If PurchaseFactorTrucks.IsBackColorNull Then
                    BackColor = BackColor
                Else
                    If PurchaseFactorTrucks.ItemID = 0 Then
                        CountNoSave += 1
                    Else
                        If PurchaseFactorTrucks.IsBackColorNull OrElse PurchaseFactorTrucks("Confirmed", DataRowVersion.Original) <> PurchaseFactorTrucks.BackColor Then
                            'Allow Save
                            If BackColor = 0 Then
                                BackColor = PurchaseFactorTrucks.BackColor
                            ElseIf BackColor <> PurchaseFactorTrucks.BackColor Then
                                If ReportTexts <> "-1" Then
                                    ReportTexts = "(" & ReportTexts & ")"
                                    Document.SetConfirmed(ReportTexts, BackColor)
                                    ReportTexts = "-1"
                                End If
                                BackColor = PurchaseFactorTrucks.BackColor
                            End If
                            ReportTexts &= "," & CStr(PurchaseFactorTrucks.ItemID)
                        End If
                    End If
                End If
            Next

            ' Flushes the last pending batch.
            If ReportTexts <> "-1" AndAlso BackColor <> 0 Then
                ReportTexts = "(" & ReportTexts & ")"
                Document.SetConfirmed(ReportTexts, BackColor)
            End If

            ReportTexts = "-1"
            ' Second pass over the visible rows: rows that were originally selected but are now
            ' unmarked and have a real ItemID are collected. They are sent together with colour 0.
            For i As Integer = 0 To dsMain.AccDocumentGoods.DefaultView.Count - 1
                Dim Row As dsReports.AccDocumentGoodsRow = dsMain.AccDocumentGoods.DefaultView(i).Row
                If Row.Selected = False AndAlso Row.ItemID > 0 AndAlso CBool(Row("Selected", DataRowVersion.Original)) = True Then
                    ReportTexts &= "," & CStr(Row.ItemID)
                End If
            Next


            If ReportTexts <> "-1" Then
                ReportTexts = "(" & ReportTexts & ")"
                Document.SetConfirmed(ReportTexts, 0)
            End If

            ' The message reports how many marked rows had ItemID 0 and were not saved.
            If CountNoSave > 0 Then
                DalsaTor.Show("<B><GRN>وضعیت انتخاب شده‌ها ذخیره گردید.</GRN>" & vbCrLf & vbCrLf & "<RED>تعداد «" & CountNoSave & "» بند انتخاب شده مربوط به «بار نرفته» که بندهای مجازی هستند امکان ذخیره ندارند.</RED></B>")
            Else
                DalsaTor.Show("<B><GRN>وضعیت انتخاب شده‌ها ذخیره گردید.</GRN></B>")
            End If
        End Using
    End Sub

    Private Sub grdMainNoAutoSize_ExportStart(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportStart
        e.ExcelTitle = "دفتر " & lblAccount.Text

        ' The total row is added only when no row is marked. Its dates lie a century ahead, later
        ' than any real document date. Its remain value is LastDebitSum minus LastCreditSum.
        If grdMainNoAutoSize.IsAnySelected = False Then
            SumUptoLocation(True)
            SumRow = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(0, 0, 0, Now.AddYears(100), 0, False, 0, 0, 0, 0, 0, LastCreditSum, LastDebitSum, "جمع کل:", Now.AddYears(100), "", "", "", "", "", "", "", 0, 0, False, 0, 0, 0, 0, False, "", "", LastFirstCreditSum, LastFirstDebitSum, 0, 0, "", 0, Now.AddYears(100), "", "", "", LastDebitSum - LastCreditSum, "", 0, 0)
        End If
    End Sub

    Private Sub grdMainNoAutoSize_ExportEnd(ByVal sender As Object, ByVal e As azDataGridViw.ExcelExportEvent) Handles grdMainNoAutoSize.ExportEnd
        ' Removes the row added at export start. SumRow is cleared so a later export without a
        ' total row does not try to remove it twice.
        If SumRow IsNot Nothing Then dsMain.AccDocumentGoods.Rows.Remove(SumRow)
        SumRow = Nothing
    End Sub

    Private Sub ShowRem()
        ' The computing label is widened to 440 only when the current row index is beyond 500 and
        ' the label is already visible. Otherwise it is hidden.
        If grdMainNoAutoSize.CurrentRowIndex > 500 AndAlso lblComputing.Width > 1 Then
            lblComputing.Width = 440
        Else
            lblComputing.Width = 0
        End If

        If dsMain.AccDocumentGoods.DefaultView.Count > 0 Then
            ' The running balance starts from the previous credit total minus the previous debit
            ' total and is accumulated in view order.
            Dim Remin As Decimal = (lblSumCreditPrev.Value - lblSumDebitPrev.Value)

            For Each drv As DataRowView In dsMain.AccDocumentGoods.DefaultView
                Dim dr As dsReports.AccDocumentGoodsRow = CType(drv.Row, dsReports.AccDocumentGoodsRow)

                ' Detached rows and rows coloured MistyRose are skipped; they do not change the
                ' balance and keep their old Remain.
                If dr.RowState = DataRowState.Detached OrElse (dr.IsBackColorNull = False AndAlso dr.BackColor = Drawing.Color.MistyRose.ToArgb) Then
                    Continue For
                End If

                ' Company settings can force the sign. With only the ValueNegativeDebit setting
                ' on, each row adds credit minus debit; with only ValueNegativeCredit on, it adds
                ' debit minus credit. Otherwise the sign follows the credit type of the row's
                ' TotalID. For example, a start of 1000 plus a credit-type row with credit 200 and
                ' debit 0 gives 1200.
                If Not SharedData.AppConfig.Company.ValueNegativeBoth AndAlso (SharedData.AppConfig.Company.ValueNegativeDebit OrElse SharedData.AppConfig.Company.ValueNegativeCredit) Then
                    If SharedData.AppConfig.Company.ValueNegativeDebit Then
                        Remin += (dr.Credit - dr.Debit)
                    ElseIf SharedData.AppConfig.Company.ValueNegativeCredit Then
                        Remin += (dr.Debit - dr.Credit)
                    End If
                ElseIf Common.GetCreditType(dr.TotalID) = Common.AccCreditType.Credit Then
                    Remin += (dr.Credit - dr.Debit)
                Else
                    Remin += (dr.Debit - dr.Credit)
                End If

                dr.Remain = Remin
            Next
        End If

        dgcRemain.Visible = True
    End Sub
End Class
