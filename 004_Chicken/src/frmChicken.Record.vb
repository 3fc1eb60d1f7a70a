' Edits one chicken shipment row in dsMain.Chicken and can write its accounting voucher lines.
' LoadRec fills dsMain for an ID or a number, or builds a new row with defaults, and ShowData
' copies ActiveRow into the controls. SaveFactor validates the form and copies the controls back
' into ActiveRow, SaveToDB writes dsMain through DataObj, and AfterSave either opens a fresh
' record or returns OK. btnComplete_Click runs SaveFactor, pairs the lines from
' DataObj.GenerateArticle with earlier voucher lines or newly added ones, and then saves.
' ShowingData is True only while ShowData fills the controls.
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.PublicValues
Imports AccWin.AccReports
Imports AccWinData
Imports AccWinData.dsChicken
Imports DorraTia

Partial Public Class frmChicken
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' btnShowDoc asks the main program to open the voucher of this shipment.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler

    ''' <summary>
    ''' DataObj and DocObj are created before LoadRec because LoadRec and every later handler call
    ''' through them; InitialID picks the first record, and with no matching row a new one is built.
    ''' </summary>
    Private Sub frmChicken_Load(sender As Object, e As EventArgs) Handles Me.Load
        DataObj = New AccWin.AccReports.Chicken
        DocObj = New Document
        LoadRec(InitialID, -1)
    End Sub

    ''' <summary>
    ''' Loads shipment ID (or the one numbered Number when ID is not above 0); with neither, a new
    ''' shipment numbered after the last one.
    ''' </summary>
    Private Function LoadRec(ByVal ID As Long, ByVal Number As Long) As Boolean
        ' The number is looked up only when no positive ID is given, so a positive ID wins even
        ' when Number is also set.
        If ID <= 0 AndAlso Number > 0 Then ID = DataObj.GetIDByNumber(Number)
        ' The lock check runs before FillByID, so a record open elsewhere is not loaded; on False
        ' the form keeps ActiveRow and the controls as they were.
        If DataObj.IsLocked(ID) Then
            DalsaTor.Show("اين فرم در حال ويرايش توسط شخص ديگري است!", "استفاده همزمان")
            Return False
        End If
        DataObj.FillByID(ID, dsMain, True)
        ' Nothing here means the ID was 0 or less or not found, and the record is treated as new.
        ActiveRow = dsMain.Chicken.FindByID(ID)
        IsNew = ActiveRow Is Nothing
        If IsNew Then
            ActiveRow = dsMain.Chicken.NewChickenRow
            ' Every column that is not auto-increment gets a non-null default, so the typed
            ' property reads in ShowData do not meet DBNull: empty text, today's date, False, or 0
            ' converted to the column type, such as 0 as Long or Decimal.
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
            ' The new number is one past DataObj.GetLastNumber at load time, e.g. a last number of
            ' 57 gives 58.
            ActiveRow.Number = DataObj.GetLastNumber + 1
            ' Adding the row now lets a later Save insert it and lets FindByID find it.
            dsMain.Chicken.AddChickenRow(ActiveRow)
        End If
        ' With UsedItemIsNull True, AfterSave opens a new record after saving instead of closing,
        ' unless _CloseAfterSave is set.
        UsedItem = Nothing
        UsedItemIsNull = True
        ShowData()
        Return True
    End Function

    Private Sub ShowData()
        ' Change handlers that test ShowingData can tell this filling of controls from edits by
        ' the user.
        ShowingData = True
        ' Clearing epMain drops the error marks left from the previous record.
        epMain.Clear()
        With ActiveRow
            txtNumber.Value = .Number
            txtOrderDate.DateValue = New PersianDate(.OrderDate)
            ' Each account picker gets the four level IDs from its own columns; the truck account
            ' is shown in acDriver.
            acOrder.SetSelected(.OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
            acSeller.SetSelected(.SellerTotalID, .SellerControlID, .SellerDetailID1, .SellerDetailID2)
            acBuyer.SetSelected(.BuyerTotalID, .BuyerControlID, .BuyerDetailID1, .BuyerDetailID2)
            acDriver.SetSelected(.TruckTotalID, .TruckControlID, .TruckDetailID1, .TruckDetailID2)
            txtRequest.Value = .Request
            txtTotalCount.Value = .TotalCount
            txtMean.Value = .Mean
            txtZayeat.Value = .Zayeat
            cbBuyType.SelectedIndex = .BuyType
            txtBuyDays.Value = .BuyDays
            txtBuyPrice.Value = .BuyPrice
            cbSellType.SelectedIndex = .SellType
            txtSellDays.Value = .SellDays
            txtSellPrice.Value = .SellPrice
            txtDriver.Text = .TruckRunner
            txtTruckNo.Text = .TruckNo
            txtBarName.Text = .TruckBarName
            txtTruckTel.Text = .TruckTel
            txtHamlePrice1.Value = .TruckPrice
            txtHamlePrice2.Value = .TruckPrice2
            txtCity.Text = .City
            txtDestination.Text = .Destination
            txtMorghdari.Text = .Morghdari
            txtSendDate.DateValue = New PersianDate(.SendDate)
            txtBuyEndDate.DateValue = New PersianDate(.BuyPayTime)
            txtSellEndDate.DateValue = New PersianDate(.SellPayTime)
            cbCanceled.Checked = .Canceled
            txtCancelDate.DateValue = New PersianDate(.CancelDate)
            txtDescription.Text = .Description
            txtFormPrice.Value = .FormPrice
            txtBasePrice.Value = .BasePrice
            cbBuyerPaid.Checked = .BuyerPaid
            cbSellerPaid.Checked = .SellerPaid
            cbIsPermanent.Checked = .IsPermanent
            lblPrintCount.Text = .PrintCount.ToString
            ' The voucher number, date and line count come from the header only when that header
            ' row is in dsMain; otherwise the date is empty, the count is 0 and NumDocNumber keeps
            ' its earlier value.
            Dim Header As AccDocHeaderRow = dsMain.AccDocHeader.FindByID(.DocHeaderID)
            If .DocHeaderID > 0 AndAlso Header IsNot Nothing Then
                NumDocNumber.Value = Header.Number
                lblDocDate.Text = New PersianDate(Header.DocDate).GetLongDate(3, False)
                lblDocNum.Text = Header.GetAccDocItemRows.Length.ToString
            Else
                lblDocDate.Text = ""
                lblDocNum.Text = "0"
            End If
            ' The tooltip names the last updater and update time, or the inserter and insert time
            ' while Updater is 0.
            ToolTip1.SetToolTip(btnUser, Security.GetUserName(If(.Updater > 0, .Updater, .Inserter)) & " " & New PersianDate(If(.Updater > 0, .UpdateDate, .InsertDate)).GetDateTime(True, False))
        End With
        btnDelete.Enabled = Not IsNew
        ' The voucher can be opened only after btnComplete_Click has set DocItemID.
        btnShowDoc.Enabled = ActiveRow.DocItemID > 0
        ShowingData = False
    End Sub

    ''' <summary>
    ''' The voucher lines need the three accounts and a quantity.
    ''' </summary>
    Private Function ValidateForm(ByVal ShowError As Boolean) As Boolean
        ' Every check runs, so all missing fields are marked at once; Valid tests the same four
        ' conditions again instead of reading the marks, and acDriver is not required.
        epMain.Clear()
        If acOrder.SelectedRow Is Nothing Then epMain.SetError(acOrder, "كالا را انتخاب كنيد.")
        If acSeller.SelectedRow Is Nothing Then epMain.SetError(acSeller, "فروشنده را انتخاب كنيد.")
        If acBuyer.SelectedRow Is Nothing Then epMain.SetError(acBuyer, "خريدار را انتخاب كنيد.")
        If txtRequest.Value <= 0 Then epMain.SetError(txtRequest, "مقدار را وارد كنيد.")
        Dim Valid As Boolean = acOrder.SelectedRow IsNot Nothing AndAlso acSeller.SelectedRow IsNot Nothing AndAlso acBuyer.SelectedRow IsNot Nothing AndAlso txtRequest.Value > 0
        ' ShowError only decides whether the message box appears; the marks are set either way.
        If Not Valid AndAlso ShowError Then DalsaTor.Show("اطلاعات فرم كامل نيست.", "خطا")
        Return Valid
    End Function

    ''' <summary>
    ''' Copies the form into the shipment row and stamps it; False when the form is not valid.
    ''' </summary>
    Private Function SaveFactor() As Boolean
        If Not ValidateForm(True) Then Return False
        With ActiveRow
            ' Each picker writes its four levels into columns named prefix plus level, e.g.
            ' "Seller" and "DetailID1" give SellerDetailID1; no selection writes 0 to all four,
            ' which after validation can happen only for acDriver.
            Dim Levels() As String = {"TotalID", "ControlID", "DetailID1", "DetailID2"}
            For Each Pair In New Object()() {New Object() {acOrder, "Order"}, New Object() {acSeller, "Seller"}, New Object() {acBuyer, "Buyer"}, New Object() {acDriver, "Truck"}}
                Dim Acc As dsAccounts.AccListRow = CType(Pair(0), AccAccountFull).SelectedRow
                For Each Level As String In Levels
                    ActiveRow(Pair(1) & Level) = If(Acc Is Nothing, 0L, CLng(Acc(Level)))
                Next
            Next
            .OrderDate = txtOrderDate.DateValue.GeorgianValue.Date
            ' Request is rounded to AppConfig.Chicken.Decimals places, e.g. with 2 places 1234.567
            ' is stored as 1234.57.
            .Request = Math.Round(txtRequest.Value, AppConfig.Chicken.Decimals)
            .TotalCount = txtTotalCount.Value
            .Zayeat = txtZayeat.Value
            .BuyType = cbBuyType.SelectedIndex
            .BuyDays = txtBuyDays.Value
            .BuyPrice = txtBuyPrice.Value
            .SellType = cbSellType.SelectedIndex
            .SellDays = txtSellDays.Value
            .SellPrice = txtSellPrice.Value
            .TruckRunner = txtDriver.Text.Trim
            .TruckNo = txtTruckNo.Text.Trim
            .TruckBarName = txtBarName.Text.Trim
            .TruckTel = txtTruckTel.Text.Trim
            .TruckPrice = txtHamlePrice1.Value
            .TruckPrice2 = txtHamlePrice2.Value
            .City = txtCity.Text.Trim
            .Destination = txtDestination.Text.Trim
            .Morghdari = txtMorghdari.Text.Trim
            .SendDate = txtSendDate.DateValue.GeorgianValue.Date
            .BuyPayTime = txtBuyEndDate.DateValue.GeorgianValue.Date
            .SellPayTime = txtSellEndDate.DateValue.GeorgianValue.Date
            .Canceled = cbCanceled.Checked
            ' CancelDate is written only when the shipment is cancelled, so clearing the box keeps
            ' the earlier date.
            If cbCanceled.Checked Then .CancelDate = txtCancelDate.DateValue.GeorgianValue.Date
            .Description = txtDescription.Text.Trim
            .FormPrice = txtFormPrice.Value
            .BasePrice = txtBasePrice.Value
            ' btnComplete_Click needs this header ID to match a header row in dsMain; otherwise it
            ' stops with a message.
            .DocHeaderID = DataObj.AddDocHeader(CInt(NumDocNumber.Value), dsMain)
            .BuyerPaid = cbBuyerPaid.Checked
            .SellerPaid = cbSellerPaid.Checked
            .IsPermanent = cbIsPermanent.Checked
            ' New rows get Inserter 0 from the LoadRec defaults, so the first save stamps the
            ' insert fields and every later save stamps the update fields.
            If .Inserter = 0 Then
                .InsertDate = Now
                .Inserter = CurUser.ID
            Else
                .UpdateDate = Now
                .Updater = CurUser.ID
            End If
        End With
        ' Only the row in memory has changed; nothing reaches the database until SaveToDB.
        Return True
    End Function

    Private Sub SaveToDB()
        ' The whole of dsMain is saved, so voucher lines changed in btnComplete_Click or
        ' btnDelete_Click go out together with the shipment.
        DataObj.Save(dsMain, False)
        SavedID = ActiveRow.ID
        SavedNumber = ActiveRow.Number
    End Sub

    Private Sub AfterSave()
        ' Setting DialogResult on a form shown modally closes it and hands OK to the caller.
        If UsedItemIsNull AndAlso Not _CloseAfterSave Then
            LoadRec(-1, -1)
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click, miSave.Click
        ' A failed validation stops here, before anything is written.
        If Not SaveFactor() Then Exit Sub
        SaveToDB()
        AfterSave()
    End Sub

    ''' <summary>
    ''' Saves with the voucher lines: the lines made before (same header and relation) are
    ''' rewritten in their order, or new ones are added under a new relation of the voucher.
    ''' </summary>
    Private Sub btnComplete_Click(sender As Object, e As EventArgs) Handles btnComplete.Click, miComplete.Click
        If Not SaveFactor() Then Exit Sub
        With ActiveRow
            Dim Header As AccDocHeaderRow = dsMain.AccDocHeader.FindByID(.DocHeaderID)
            ' SaveFactor has already changed ActiveRow, so leaving here keeps those changes in
            ' memory unsaved.
            If .DocHeaderID <= 0 OrElse Header Is Nothing Then
                DalsaTor.Show("سندي با اين شماره يافت نشد.", "توليد سند")
                Exit Sub
            End If
            Dim Lines() As AccDocItemRow = {}
            ' Earlier lines are looked up only when both DocItemID and DocItemRelationID are set;
            ' sorting by ID pairs them with the generated lines in the same order.
            If .DocItemID > 0 AndAlso .DocItemRelationID > 0 Then Lines = dsMain.AccDocItem.Select("HeaderID=" & .DocHeaderID & " AND RelationID=" & .DocItemRelationID, "ID")
            Dim Generated As AccDocItemDataTable = DataObj.GenerateArticle(ActiveRow)
            If Lines.Length = 0 Then
                ' The relation starts one past DocObj.GetMaxRelationID and is pushed above every
                ' relation already in this header's lines in dsMain, e.g. a maximum of 3 with a
                ' local line at 5 gives 4 and then 6.
                .DocItemRelationID = DocObj.GetMaxRelationID(.DocHeaderID) + 1
                For Each Line As AccDocItemRow In Header.GetAccDocItemRows
                    If .DocItemRelationID <= Line.RelationID Then .DocItemRelationID = Line.RelationID + 1
                Next
                Dim Added As New List(Of AccDocItemRow)
                For Each G As AccDocItemRow In Generated
                    ' One empty line is added per generated line, all with the new relation and
                    ' this shipment's ID; Header.GetAccDocItemRows.Length + 1 grows with each
                    ' added row, e.g. 5, 6 and 7 for a header that had four lines.
                    Added.Add(dsMain.AccDocItem.AddAccDocItemRow(Header, 0, 0, 0, 0, 0, 0, "", Header.GetAccDocItemRows.Length + 1, .DocItemRelationID, Now, CurUser.ID, Document.RelatedObjectType.Chikcen, .ID, False, "", 0, 0))
                Next
                Lines = Added.ToArray
            End If
            ' Only as many lines as the smaller count are filled; earlier lines beyond the
            ' generated ones keep their old values, and generated lines beyond the earlier ones
            ' are not added.
            For Counter As Integer = 0 To Math.Min(Lines.Length, Generated.Count) - 1
                Lines(Counter).TotalID = Generated(Counter).TotalID
                Lines(Counter).ControlID = Generated(Counter).ControlID
                Lines(Counter).DetailID1 = Generated(Counter).DetailID1
                Lines(Counter).DetailID2 = Generated(Counter).DetailID2
                Lines(Counter).Credit = Generated(Counter).Credit
                Lines(Counter).Debit = Generated(Counter).Debit
                Lines(Counter).Description = Generated(Counter).Description
                Lines(Counter).Updater = CurUser.ID
                Lines(Counter).UpdateDate = Now
            Next
            ' The shipment points at its first voucher line, which btnShowDoc_Click passes on and
            ' which later runs of this handler test.
            .DocItemID = Lines(0).ID
            .Status = 1
        End With
        SaveToDB()
        AfterSave()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If IsNew Then Exit Sub
        ' The default button is No, so pressing Enter does not delete.
        If DalsaTor.Show("آيا مي" & ChrW(&H200C) & "خواهيد اين فرم حذف شود؟", "حذف", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
        ' The voucher lines with this shipment's relation are removed first, and a single Save
        ' with True then writes both deletions.
        If ActiveRow.DocItemID > 0 AndAlso ActiveRow.DocItemRelationID > 0 Then
            For Each Line As AccDocItemRow In dsMain.AccDocItem.Select("HeaderID=" & ActiveRow.DocHeaderID & " AND RelationID=" & ActiveRow.DocItemRelationID)
                Common.DeleteRow(Line)
            Next
        End If
        ActiveRow.Delete()
        DataObj.Save(dsMain, True)
        ' After deleting, the form moves on to a new blank record.
        LoadRec(-1, -1)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, miCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the shipment and counts the print.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Only a row that has been saved can be printed and counted.
        If IsNew Then Exit Sub
        Using Report As New CrystalDecisions.CrystalReports.Engine.ReportDocument
            ' The filter leaves Chicken.DefaultView showing only this ID after printing.
            dsMain.Chicken.DefaultView.RowFilter = "ID=" & ActiveRow.ID
            Report.SetDataSource(dsMain.Chicken.DefaultView.ToTable)
            Report.PrintToPrinter(1, False, 0, 0)
        End Using
        ' The label shows the count plus one only when AddPrintCount returns True;
        ' ActiveRow.PrintCount itself is not changed here.
        If DataObj.AddPrintCount(ActiveRow.ID) Then lblPrintCount.Text = (ActiveRow.PrintCount + 1).ToString
    End Sub

    Private Sub btnShowDoc_Click(sender As Object, e As EventArgs) Handles btnShowDoc.Click
        ' This guard matches the Enabled state set in ShowData.
        If ActiveRow.DocItemID <= 0 Then Exit Sub
        RaiseEvent ShowDocument(Me, New LedgerShow.ShowDocEvent(ActiveRow.DocHeaderID, ActiveRow.DocItemID))
    End Sub

    Private Sub btnUser_Click(sender As Object, e As EventArgs) Handles btnUser.Click
        ' The saved tooltip text is also shown on a click, not only when hovering.
        ToolTip1.Active = True
        ToolTip1.Show(ToolTip1.GetToolTip(btnUser), btnUser)
    End Sub

    Private Sub cbCanceled_CheckedChanged(sender As Object, e As EventArgs) Handles cbCanceled.CheckedChanged
        ' The cancel date can be edited only while the box is checked, which is also the only time
        ' SaveFactor reads it.
        txtCancelDate.Enabled = cbCanceled.Checked
    End Sub

End Class
