' Summarises a cash drawer's open shift for the current user and records movements of money into
' and out of that drawer. RefreshValues loads the unsettled sales and cash rows for the user and
' the chosen drawer into the shared dsoPOS dataset and totals them into the display boxes, and the
' change handlers recompute the sales and drawer sums. Ending a shift or saving adjustments adds
' POSCashRow entries to that same dataset, builds accounting documents through
' ObjPos.CreateArticle, saves with SaveCash and then refreshes. A timer reruns the refresh, and
' each recompute handler pauses it while it works.
Imports DorraTia
Imports AccWin.AccTools
Public Class POSCash
#Region " Definitions "
    ''' <summary>
    ''' The integer value of each member (0 to 5 in declared order) is both the Action code stored
    ''' in cash rows and the index into ActionName, so reordering members changes the meaning of
    ''' stored rows and the labels written.
    ''' </summary>
    Enum CashTypes As Integer
        PayCash
        PayPOS
        PayCredit
        CashMissed
        CashAdd
        CashOut
    End Enum
    ''' <summary>
    ''' Needs one label per CashTypes member, in the same order, because it is indexed by the enum
    ''' value.
    ''' </summary>
    Public Shared ActionName() As String = {"فروش نقدي", "واريز به كارت بانك", "فروش اعتباري", "كسر صندوق", _
                                            "اضافه به صندوق", "برداشت از صندوق"}
    ''' <summary>
    ''' Shared by refresh and save: the save handlers add rows to whatever the last RefreshValues
    ''' loaded, so the sales they link are the ones loaded at that refresh.
    ''' </summary>
    Dim dsoPOS As New dsPOS
    Dim ObjPos As New POSData
#End Region

    Private Sub POSCash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblUser.Text = PublicValues.CurUser.Title.Trim
        Common.SetSmallListComboBox(cbCashNames, "POSMain", "CashName")
        ' The drawer is this terminal's, whose name its sales and cash rows carry.
        cbCashNames.Text = My.Settings.CashName
        ' Value is dropped to 0 before Maximum is set, so an old value can't sit above the new
        ' maximum; selecting the last number then fires NumDocNumber_ValueChanged to show its item
        ' count.
        NumDocNumber.Minimum = 0
        NumDocNumber.Value = 0
        NumDocNumber.Maximum = ObjPos.GetDocLastNumber
        NumDocNumber.Value = NumDocNumber.Maximum
        RefreshValues()
    End Sub
    Private Sub RefreshValues()
        WaitMessage.Show("در حال انجام محاسبات صندوق ...", "")
        lblDateTime.Text = New PersianDate().GetLongDateTime(3, False, True, True)
        Dim sumPayCash As Decimal = 0
        Dim sumPayPOS As Decimal = 0
        Dim sumDiscont As Decimal = 0
        Dim sumCash As Decimal = 0
        Try
            ' Keeps only rows with Status 0, last updated by this user and whose trimmed CashName
            ' equals the combo text; single quotes are doubled to stay inside the SQL literal, so
            ' O'Neil becomes 'O''Neil'.
            ObjPos.FillForCash(dsoPOS, "Status=0 and Updater=" & PublicValues.CurUser.ID & " AND LTrim(RTrim(CashName))='" & cbCashNames.Text.Trim.Replace("'", "''") & "'")
            For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                sumDiscont += row.Discont
                sumPayCash += row.PayCash
                sumPayPOS += row.PayPOS
            Next
            ' Drawer balance: CashAdd and PayCash add, CashMissed and CashOut subtract, while
            ' PayPOS and PayCredit leave it unchanged. Example: CashAdd 500, PayCash 2000 and
            ' CashOut 300 give 2200.
            For Each row As dsPOS.POSCashRow In dsoPOS.POSCash
                Select Case row.Action
                    Case CashTypes.CashAdd
                        sumCash += row.Value
                    Case CashTypes.CashMissed
                        sumCash -= row.Value
                    Case CashTypes.CashOut
                        sumCash -= row.Value
                    Case CashTypes.PayCash
                        sumCash += row.Value
                    Case CashTypes.PayPOS
                    Case CashTypes.PayCredit
                End Select
            Next
        Finally
            ' Runs even when the fill throws, so the wait message is always hidden; the exception
            ' still propagates and the boxes below keep their old values.
            WaitMessage.Hide()
        End Try
        txtPayDiscont.Value = sumDiscont
        txtPayCash.Value = sumPayCash
        txtPayPOS.Value = sumPayPOS
        ' Cash sales are copied into the drawer side as well, so that txtCashSum includes them.
        txtCashPay.Value = sumPayCash
        txtCashInitial.Value = sumCash
        ' Input boxes are cleared after each refresh, so amounts already saved are not posted
        ' again by the next save.
        txtCashAdd.Value = 0
        txtCashMissed.Value = 0
        txtCashOut.Value = 0
        txtPayCredit.Value = 0
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click, miRefresh.Click
        RefreshValues()
    End Sub

    Private Sub txtCreditSell_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPayCash.TextChanged, _
    txtPayPOS.TextChanged, txtPayCredit.TextChanged
        ' Turning the timer off and on again restarts its countdown, so a refresh does not fire in
        ' the middle of a recompute.
        Timer1.Enabled = False
        ' txtPayCredit is editable and only cleared by RefreshValues, so it counts only what the
        ' user typed.
        txtPaySum.Value = txtPayCash.Value + txtPayPOS.Value + txtPayCredit.Value
        Timer1.Enabled = True
    End Sub

    Private Sub btnEndShift_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndShift.Click, _
    miEndShift.Click
        Dim newRow As dsPOS.POSCashRow = Nothing
        ' In PerDocItem mode each nonzero amount gets its own cash row, its own document from the
        ' row-based CreateArticle overload, and an immediate save. In any other mode a single
        ' document is built for the whole dataset first, then the cash rows are added and saved
        ' once.
        If SharedData.AppConfig.POS.DocGeneration = AccConfigurationValues.WarehouseDocGenerationTypes.PerDocItem Then
            If txtPayCash.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayCash, txtPayCash.Value, Now, _
                                PublicValues.CurUser.ID, 0, _
                                Nothing, Nothing, ActionName(CashTypes.PayCash), _
                                PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                ' Links every loaded sale to the new cash row through CashIDPay.
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    row.CashIDPay = newRow.ID
                Next
                If newRow Is Nothing = False Then
                    If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                        ObjPos.SaveCash(dsoPOS, False, True, True)
                    End If
                End If
            End If
            If txtPayPOS.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayPOS, txtPayPOS.Value, Now, _
                                PublicValues.CurUser.ID, 0, _
                                Nothing, Nothing, ActionName(CashTypes.PayPOS), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    row.CashIDPay = newRow.ID
                Next
                If newRow Is Nothing = False Then
                    If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                        ObjPos.SaveCash(dsoPOS, False, True, True)
                    End If
                End If
            End If
            If txtPayCredit.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayCredit, txtPayCredit.Value, Now, _
                                PublicValues.CurUser.ID, 0, _
                                Nothing, Nothing, ActionName(CashTypes.PayCredit), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    ' Credit sales are linked through CashIDCredit instead of CashIDPay.
                    row.CashIDCredit = newRow.ID
                Next
                If newRow Is Nothing = False Then
                    If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                        ObjPos.SaveCash(dsoPOS, False, True, True)
                    End If
                End If
            End If
        Else
            ' Builds the document from the configured generation mode and the selected number, and
            ' saves it before any cash row of this shift is added.
            If ObjPos.CreateArticle(SharedData.AppConfig.POS.DocGeneration, NumDocNumber.Value, dsoPOS) Then
                ObjPos.SaveCash(dsoPOS, False, True, True)
            End If
            If txtPayCash.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayCash, txtPayCash.Value, Now, _
                                    PublicValues.CurUser.ID, 0, _
                                    Nothing, Nothing, ActionName(CashTypes.PayCash), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    row.CashIDPay = newRow.ID
                Next
            End If
            If txtPayPOS.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayPOS, txtPayPOS.Value, Now, _
                                    PublicValues.CurUser.ID, 0, _
                                    Nothing, Nothing, ActionName(CashTypes.PayPOS), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    row.CashIDPay = newRow.ID
                Next
            End If
            If txtPayCredit.Value <> 0 Then
                newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.PayCredit, txtPayCredit.Value, Now, _
                                    PublicValues.CurUser.ID, 0, _
                                    Nothing, Nothing, ActionName(CashTypes.PayCredit), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
                For Each row As dsPOS.POSMainRow In dsoPOS.POSMain
                    row.CashIDCredit = newRow.ID
                Next
            End If
            ' This one save covers all the cash rows added in this branch.
            If newRow Is Nothing = False Then
                ObjPos.SaveCash(dsoPOS, False, True, True)
            End If
        End If
        ' newRow stays Nothing only when all three amounts are zero. Otherwise the refresh reloads
        ' the totals and clears the inputs.
        If newRow Is Nothing Then
            DalsaTor.Show("عملياتي صورت نگرفت")
        Else
            btnRefresh.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Follows the end-of-shift PerDocItem pattern for manual adjustments, but links no sales and
    ''' passes False as the third argument to SaveCash.
    ''' </summary>
    Private Sub btnCashSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashSave.Click, miCashSave.Click
        Dim newRow As dsPOS.POSCashRow = Nothing
        If txtCashAdd.Value <> 0 Then
            newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.CashAdd, txtCashAdd.Value, Now, _
                                       PublicValues.CurUser.ID, 0, _
                                       Nothing, Nothing, ActionName(CashTypes.CashAdd), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
            If newRow Is Nothing = False Then
                If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                    ObjPos.SaveCash(dsoPOS, False, False, True)
                End If
            End If
        End If
        If txtCashOut.Value <> 0 Then

            newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.CashOut, txtCashOut.Value, Now, _
                                       PublicValues.CurUser.ID, 0, _
                                       Nothing, Nothing, ActionName(CashTypes.CashOut), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
            If newRow Is Nothing = False Then
                If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                    ObjPos.SaveCash(dsoPOS, False, False, True)
                End If
            End If
        End If
        If txtCashMissed.Value <> 0 Then
            newRow = dsoPOS.POSCash.AddPOSCashRow(Now, CashTypes.CashMissed, txtCashMissed.Value, Now, _
                                       PublicValues.CurUser.ID, 0, _
                                       Nothing, Nothing, ActionName(CashTypes.CashMissed), PublicValues.CurUser.Title, "", False, 0, 0, My.MySettings.Default.CashName)
            If newRow Is Nothing = False Then
                If ObjPos.CreateArticle(dsoPOS, NumDocNumber.Value, newRow) Then
                    ObjPos.SaveCash(dsoPOS, False, False, True)
                End If
            End If
        End If
        ' Holds the last row created, so the message appears only when all three adjustment
        ' amounts are zero.
        If newRow Is Nothing Then
            DalsaTor.Show("عملياتي صورت نگرفت")
        Else
            btnRefresh.PerformClick()
        End If

    End Sub

    Private Sub btnSellList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellList.Click, miSellList.Click
        ' Opens the sales list as a modal dialog owned by this form, with no panel form.
        Dim sellF As New POSReportShow
        sellF.Owner = Me
        sellF.PanelForm = Nothing
        sellF.ShowDialog()
        sellF.Activate()
    End Sub

    Private Sub btnCashList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCashList.Click, miCashList.Click
        ' Opens the cash list as a modal dialog owned by this form, with no panel form.
        Dim cashF As New POSCashShow
        cashF.Owner = Me
        cashF.PanelForm = Nothing
        cashF.ShowDialog()
        cashF.Activate()

    End Sub
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click, miEnd.Click
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Skips the timed refresh while the form is hidden.
        If Me.Visible Then
            Me.RefreshValues()
        End If
    End Sub


    Private Sub txtRefreshTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefreshTime.ValueChanged
        ' Converts minutes to milliseconds, so 1.5 gives an interval of 90000.
        Timer1.Interval = CInt(txtRefreshTime.Value * 60000)
    End Sub

    Private Sub txtCashOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCashOut.TextChanged, _
    txtCashPay.TextChanged, txtCashMissed.TextChanged, txtCashInitial.TextChanged, txtCashAdd.TextChanged
        Timer1.Enabled = False
        ' Drawer total: initial + cash sales − missed + added − withdrawn. Example: 1000 + 4000 −
        ' 50 + 200 − 500 = 4650.
        txtCashSum.Value = (txtCashInitial.Value + txtCashPay.Value - txtCashMissed.Value + txtCashAdd.Value) - txtCashOut.Value
        Timer1.Enabled = True
    End Sub

    Private Sub btnPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintList.Click, miPrintList.Click
        DalsaTor.ShowUnderConstruction()
    End Sub

    Private Sub btnPrintCash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintCash.Click, miPrintCash.Click
        Dim prnF As New POSPrintCash
        ' Passes ObjPos's last number and the current drawer total to the print form, which is
        ' disposed once its dialog returns.
        prnF.ShowDialog(ObjPos.GetLastNumber, txtCashSum.Value, False, True)
        prnF.Dispose()
    End Sub

    Private Sub NumDocNumber_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumDocNumber.ValueChanged
        ' Shows the item count of the selected document number.
        lblDocNum.Text = ObjPos.GetDocItemCount(NumDocNumber.Value)
    End Sub
End Class
