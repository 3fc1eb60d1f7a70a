' Edits a chicken shipment with more fields than the short form, such as box counts, price
' additions, actual prices, source and address, along the same load, show, validate and save path
' through DataObj and dsMain. LoadRec also keeps OldRow, the current user's last record from
' DataObj.GetLastFactor, which the copy menu items read city and destination from.
' btnComplete_Click saves through SaveFactor(ModifyType), adds the voucher lines with
' CreateDetailedArticle and then writes dsMain, and deletion removes voucher lines through
' DeleteDocItems.
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.PublicValues
Imports AccWin.AccReports
Imports AccWinData
Imports DorraTia

Partial Public Class frmChickenFull
    Inherits BaseForm

    ''' <summary>
    ''' btnShowDoc asks the main program to open the voucher of this shipment.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler

    ''' <summary>
    ''' DataObj and DocObj must exist before LoadRec, which calls through them.
    ''' </summary>
    Private Sub frmChickenFull_Load(sender As Object, e As EventArgs) Handles Me.Load
        DataObj = New AccWin.AccReports.Chicken
        DocObj = New Document
        LoadRec(InitialID, -1)
    End Sub

    ''' <summary>
    ''' Loads shipment ID (or the one numbered Number when ID is not above 0); with neither, a new
    ''' shipment numbered after the last one.
    ''' </summary>
    Private Function LoadRec(ByVal ID As Long, ByVal Number As Long) As Boolean
        ' The number is looked up only when no positive ID is given.
        If ID <= 0 AndAlso Number > 0 Then ID = DataObj.GetIDByNumber(Number)
        ' A record open elsewhere is not loaded; on False the form keeps what it showed.
        If DataObj.IsLocked(ID) Then
            DalsaTor.Show("اين فرم در حال ويرايش توسط شخص ديگري است!", "استفاده همزمان")
            Return False
        End If
        DataObj.FillByID(ID, dsMain, True)
        ActiveRow = dsMain.Chicken.FindByID(ID)
        IsNew = ActiveRow Is Nothing
        If IsNew Then
            ActiveRow = dsMain.Chicken.NewChickenRow
            ' Non-null defaults by column type keep the typed property reads in ShowData away from
            ' DBNull, e.g. 0 converted to a Decimal column.
            For Each Col As DataColumn In dsMain.Chicken.Columns
                If Col.AutoIncrement Then Continue For
                If Col.DataType Is GetType(String) Then
                    ActiveRow(Col) = ""
                ElseIf Col.DataType Is GetType(Date) Then
                    ActiveRow(Col) = Today
                ElseIf Col.DataType Is GetType(Boolean) Then
                    ActiveRow(Col) = False
                Else
                    ActiveRow(Col) = Convert.ChangeType(0, Col.DataType)
                End If
            Next
            ' The new number is one past the last one, e.g. 120 gives 121.
            ActiveRow.Number = DataObj.GetLastNumber + 1
            dsMain.Chicken.AddChickenRow(ActiveRow)
        End If
        UsedItem = Nothing
        UsedItemIsNull = True
        ' OldRow is fetched only on the first LoadRec of this form, so records saved later in the
        ' same form do not replace it.
        If OldRow Is Nothing Then OldRow = DataObj.GetLastFactor(CurUser.ID)
        ShowData()
        Return True
    End Function

    Private Sub ShowData()
        ShowingData = True
        epMain.Clear()
        With ActiveRow
            txtNumber.Value = .Number
            txtOrderDate.DateValue = New PersianDate(.OrderDate)
            acOrder.SetSelected(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
            acSeller.SetSelected(.SellerTotalID, .SellerControlID, .SellerDetailID1, .SellerDetailID2)
            acBuyer.SetSelected(.BuyerTotalID, .BuyerControlID, .BuyerDetailID1, .BuyerDetailID2)
            acDriver.SetSelected(.TruckTotalID, .TruckControlID, .TruckDetailID1, .TruckDetailID2)
            txtRequest.Value = .Request
            ' The box fields and the used mean are shown here, in addition to the fields of the
            ' short form.
            txtCountInBox.Value = .EachBox
            txtCountBox.Value = .Box
            txtTotalCount.Value = .TotalCount
            txtMean.Value = .Mean
            txtUsedMean.Value = .UsedMean
            cbBuyType.SelectedIndex = .BuyType
            txtBuyDays.Value = .BuyDays
            txtBuyPrice.Value = .BuyPrice
            txtBuyPriceAdd.Value = .BuyPriceTypeAdd
            txtBuyPriceActual.Value = .BuyPriceActual
            cbSellType.SelectedIndex = .SellType
            txtSellDays.Value = .SellDays
            txtSellPrice.Value = .SellPrice
            txtSellPriceAdd.Value = .SellPriceTypeAdd
            txtSellPriceActual.Value = .SellPriceActual
            txtDriver.Text = .TruckRunner
            txtTruckNo.Text = .TruckNo
            txtBarName.Text = .TruckBarName
            txtTruckTel.Text = .TruckTel
            txtHamlePrice1.Value = .TruckPrice
            txtHamlePrice2.Value = .TruckPrice2
            txtSource.Text = .Source
            txtMelliCode.Text = .MelliCode
            txtCity.Text = .City
            txtDestination.Text = .Destination
            txtMorghdari.Text = .Morghdari
            txtSendDate.DateValue = New PersianDate(.SendDate)
            txtBuyEndDate.DateValue = New PersianDate(.BuyPayTime)
            txtSellEndDate.DateValue = New PersianDate(.SellPayTime)
            cbCanceled.Checked = .Canceled
            txtCancelDate.DateValue = New PersianDate(.CancelDate)
            txtAddress.Text = .Address
            txtDescription.Text = .Description
            txtFormPrice.Value = .FormPrice
            txtBasePrice.Value = .BasePrice
            cbBuyerPaid.Checked = .BuyerPaid
            cbSellerPaid.Checked = .SellerPaid
            cbIsPermanent.Checked = .IsPermanent
            lblPrintCount.Text = .PrintCount.ToString
            ' The voucher number, date and line count come from the header only when that row is
            ' in dsMain; otherwise the date is empty and the count is 0.
            Dim Header As dsChicken.AccDocHeaderRow = dsMain.AccDocHeader.FindByID(.DocHeaderID)
            If .DocHeaderID > 0 AndAlso Header IsNot Nothing Then
                NumDocNumber.Value = Header.Number
                lblDocDate.Text = New PersianDate(Header.DocDate).GetLongDate(3, False)
                lblDocNum.Text = Header.GetAccDocItemRows.Length.ToString
            Else
                lblDocDate.Text = ""
                lblDocNum.Text = "0"
            End If
            ' The tooltip uses the updater and update time once Updater is above 0, otherwise the
            ' inserter and insert time.
            ToolTip1.SetToolTip(btnUser, Security.GetUserName(If(.Updater > 0, .Updater, .Inserter)) & " " & New PersianDate(If(.Updater > 0, .UpdateDate, .InsertDate)).GetDateTime(True, False))
        End With
        btnDelete.Enabled = Not IsNew
        btnShowDoc.Enabled = ActiveRow.DocItemID > 0
        ShowingData = False
    End Sub

    ''' <summary>
    ''' The voucher lines need the three accounts and a quantity.
    ''' </summary>
    Private Function ValidateForm(ByVal ShowError As Boolean) As Boolean
        ' All four checks run so every missing field is marked; acDriver is not required.
        epMain.Clear()
        If acOrder.SelectedRow Is Nothing Then epMain.SetError(acOrder, "كالا را انتخاب كنيد.")
        If acSeller.SelectedRow Is Nothing Then epMain.SetError(acSeller, "فروشنده را انتخاب كنيد.")
        If acBuyer.SelectedRow Is Nothing Then epMain.SetError(acBuyer, "خريدار را انتخاب كنيد.")
        If txtRequest.Value <= 0 Then epMain.SetError(txtRequest, "مقدار را وارد كنيد.")
        Dim Valid As Boolean = acOrder.SelectedRow IsNot Nothing AndAlso acSeller.SelectedRow IsNot Nothing AndAlso acBuyer.SelectedRow IsNot Nothing AndAlso txtRequest.Value > 0
        If Not Valid AndAlso ShowError Then DalsaTor.Show("اطلاعات فرم كامل نيست.", "خطا")
        Return Valid
    End Function

    Private Sub SaveToDB()
        ' One Save writes dsMain with the shipment and any voucher lines changed in memory.
        DataObj.Save(dsMain, False)
        SavedID = ActiveRow.ID
        SavedNumber = ActiveRow.Number
    End Sub

    Private Sub btnComplete_Click(sender As Object, e As EventArgs) Handles btnComplete.Click, miComplete.Click
        Dim ModifyType As Integer
        ' ModifyType is handed to SaveFactor and is not read again in this handler.
        If Not SaveFactor(ModifyType) Then Exit Sub
        ' RejectChanges undoes the uncommitted changes of the row, so what SaveFactor copied in is
        ' not saved later.
        If ActiveRow.DocHeaderID <= 0 Then
            ActiveRow.RejectChanges()
            DalsaTor.Show("سندي با اين شماره يافت نشد.", "توليد سند")
            Exit Sub
        End If
        ' The lines are built before SaveToDB so that the row and its lines are written in the
        ' same Save.
        CreateDetailedArticle()
        SaveToDB()
        ' With no UsedItem and no close flag the form opens a new record; otherwise DialogResult
        ' OK closes a modal form.
        If UsedItemIsNull AndAlso Not _CloseAfterSave Then
            LoadRec(-1, -1)
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If IsNew Then Exit Sub
        ' The default button is No.
        If DalsaTor.Show("آيا مي" & ChrW(&H200C) & "خواهيد اين فرم حذف شود؟", "حذف", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        ' Voucher lines are removed only when the shipment already has them, before the row is
        ' deleted and saved with True.
        If ActiveRow.DocItemID > 0 Then DeleteDocItems()
        ActiveRow.Delete()
        DataObj.Save(dsMain, True)
        LoadRec(-1, -1)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, miCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the shipment and counts the print.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Only a saved row is printed and counted.
        If IsNew Then Exit Sub
        Using Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            dsMain.Chicken.DefaultView.RowFilter = "ID=" & ActiveRow.ID
            Report.SetDataSource(dsMain.Chicken.DefaultView.ToTable)
            Report.PrintToPrinter(1, False, 0, 0)
        End Using
        ' The label shows the count plus one only when AddPrintCount returns True;
        ' ActiveRow.PrintCount is not changed here.
        If DataObj.AddPrintCount(ActiveRow.ID) Then lblPrintCount.Text = (ActiveRow.PrintCount + 1).ToString
    End Sub

    Private Sub btnShowDoc_Click(sender As Object, e As EventArgs) Handles btnShowDoc.Click
        ' This guard matches the Enabled state set in ShowData.
        If ActiveRow.DocItemID <= 0 Then Exit Sub
        RaiseEvent ShowDocument(Me, New LedgerShow.ShowDocEvent(ActiveRow.DocHeaderID, ActiveRow.DocItemID))
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        ToolTip1.Active = True
        ToolTip1.Show(ToolTip1.GetToolTip(btnUser), btnUser)
    End Sub

    ''' <summary>
    ''' Ctrl+A / Ctrl+L take the city / the receiver of the user's last shipment.
    ''' </summary>
    Private Sub miCopyCity_Click(sender As Object, e As EventArgs) Handles miCopyCity.Click
        ' Nothing is copied when the user has no earlier record and OldRow is still Nothing.
        If OldRow IsNot Nothing Then txtCity.Text = OldRow.City
    End Sub

    Private Sub miCopyDestination_Click(sender As Object, e As EventArgs) Handles miCopyDestination.Click
        ' The receiver comes from the same OldRow, read once in LoadRec.
        If OldRow IsNot Nothing Then txtDestination.Text = OldRow.Destination
    End Sub

End Class
