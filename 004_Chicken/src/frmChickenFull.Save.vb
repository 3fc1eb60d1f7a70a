' Copies the edited form values into the current chicken record, saves it, and builds the four
' accounting document items linked to that record. btnSave_Click drives the save: SaveFactor
' validates, calls UpdateActiveRow to move control values into ActiveRow and stamps the insert or
' update audit fields, then SaveToDB persists. CreateDetailedArticle finds or allocates a group of
' document items under the record's document header, grouped by a relation ID, and trims or pads
' that group to four rows. ModifyArticleDetailed then overwrites those rows with the lines
' returned by DataObj.GenerateArticle. All of these share ActiveRow and dsMain, and use the
' AccDocItem default view filter as working state.
Option Explicit On

Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.PublicValues
Imports AccWin.AccTools.Common
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine
Imports FenletorTools
Imports DorraTia
Imports AccReports

Partial Public Class frmChickenFull
    Inherits BaseForm

    ''' <summary>
    ''' Returns False without touching the row when ActiveRow is deleted or detached. Each field is
    ''' compared before it is assigned, so an equal value leaves RowState Unchanged. ModifyType
    ''' depends on that: it becomes 1 when any field up to Morghdari differs, and 2 when only the
    ''' later dates, order date or prices differ. DocHeaderID, the paid flags and IsPermanent are
    ''' written after the last check, so they never affect ModifyType.
    ''' </summary>
    Private Function UpdateActiveRow(Optional ByRef ModifyType As Integer = 0) As Boolean
        If ActiveRow.RowState = DataRowState.Detached OrElse ActiveRow.RowState = DataRowState.Deleted Then
            DalsaTor.Show("اين اطلاعات حذف شده است.")
            Return False
        End If
        With ActiveRow
            ' The order picker's row supplies four account levels, copied onto the Order* columns.
            ' With nothing selected, all four are zeroed only when OrderTotalID is non-zero, so an
            ' empty record stays Unchanged. Seller, buyer and truck below follow the same pattern.
            If acOrder.SelectedRow IsNot Nothing Then
                With DirectCast(acOrder.SelectedRow, dsAccounts.AccListRow)
                    If ActiveRow.OrderTotalID <> .TotalID Then ActiveRow.OrderTotalID = .TotalID
                    If ActiveRow.OrderControlID <> .ControlID Then ActiveRow.OrderControlID = .ControlID
                    If ActiveRow.OrderDetailID1 <> .DetailID1 Then ActiveRow.OrderDetailID1 = .DetailID1
                    If ActiveRow.OrderDetailID2 <> .DetailID2 Then ActiveRow.OrderDetailID2 = .DetailID2
                End With
            Else
                If .OrderTotalID <> 0 Then
                    .OrderTotalID = 0
                    .OrderControlID = 0
                    .OrderDetailID1 = 0
                    .OrderDetailID2 = 0
                End If
            End If

            If acSeller.SelectedRow IsNot Nothing Then
                With DirectCast(acSeller.SelectedRow, dsAccounts.AccListRow)
                    If ActiveRow.SellerTotalID <> .TotalID Then ActiveRow.SellerTotalID = .TotalID
                    If ActiveRow.SellerControlID <> .ControlID Then ActiveRow.SellerControlID = .ControlID
                    If ActiveRow.SellerDetailID1 <> .DetailID1 Then ActiveRow.SellerDetailID1 = .DetailID1
                    If ActiveRow.SellerDetailID2 <> .DetailID2 Then ActiveRow.SellerDetailID2 = .DetailID2
                End With
            Else
                If .SellerTotalID <> 0 Then
                    .SellerTotalID = 0
                    .SellerControlID = 0
                    .SellerDetailID1 = 0
                    .SellerDetailID2 = 0
                End If
            End If

            If acBuyer.SelectedRow IsNot Nothing Then
                With DirectCast(acBuyer.SelectedRow, dsAccounts.AccListRow)
                    If ActiveRow.BuyerTotalID <> .TotalID Then ActiveRow.BuyerTotalID = .TotalID
                    If ActiveRow.BuyerControlID <> .ControlID Then ActiveRow.BuyerControlID = .ControlID
                    If ActiveRow.BuyerDetailID1 <> .DetailID1 Then ActiveRow.BuyerDetailID1 = .DetailID1
                    If ActiveRow.BuyerDetailID2 <> .DetailID2 Then ActiveRow.BuyerDetailID2 = .DetailID2
                End With
            Else
                If .BuyerTotalID <> 0 Then
                    .BuyerTotalID = 0
                    .BuyerControlID = 0
                    .BuyerDetailID1 = 0
                    .BuyerDetailID2 = 0
                End If
            End If

            ' Each numeric box is rounded to AppConfig.Chicken.Decimals and written back to the
            ' control, so the screen and the row hold the same value. With 2 decimals, for
            ' example, 12.347 becomes 12.35 in both places.
            txtRequest.Value = Math.Round(txtRequest.Value, AppConfig.Chicken.Decimals)
            If .Request <> txtRequest.Value Then .Request = txtRequest.Value
            txtCountInBox.Value = Math.Round(txtCountInBox.Value, AppConfig.Chicken.Decimals)
            If .EachBox <> txtCountInBox.Value Then .EachBox = txtCountInBox.Value
            txtCountBox.Value = Math.Round(txtCountBox.Value, AppConfig.Chicken.Decimals)
            If .Box <> txtCountBox.Value Then .Box = txtCountBox.Value
            txtUsedMean.Value = Math.Round(txtUsedMean.Value, AppConfig.Chicken.Decimals)
            If .UsedMean <> txtUsedMean.Value Then .UsedMean = txtUsedMean.Value
            If .BuyType <> cbBuyType.SelectedIndex Then .BuyType = cbBuyType.SelectedIndex
            If .BuyDays <> txtBuyDays.Value Then .BuyDays = txtBuyDays.Value
            If .BuyPrice <> txtBuyPrice.Value Then .BuyPrice = txtBuyPrice.Value
            If .BuyPriceTypeAdd <> txtBuyPriceAdd.Value Then .BuyPriceTypeAdd = txtBuyPriceAdd.Value
            If .SellType <> cbSellType.SelectedIndex Then .SellType = cbSellType.SelectedIndex
            If .SellDays <> txtSellDays.Value Then .SellDays = txtSellDays.Value
            If .SellPrice <> txtSellPrice.Value Then .SellPrice = txtSellPrice.Value
            If .SellPriceTypeAdd <> txtSellPriceAdd.Value Then .SellPriceTypeAdd = txtSellPriceAdd.Value

            ' Text is trimmed in the control itself, and names are normalized by StandardText
            ' using the global digit-shape setting before the comparison. Text that differs only
            ' in surrounding spaces or digit shapes therefore does not count as an edit.
            txtDriver.Text = txtDriver.Text.Trim
            If .TruckRunner <> txtDriver.Text.StandardText(False, AppConfig.Global.ChangeDigitShapes) Then .TruckRunner = txtDriver.Text.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            txtTruckNo.Text = txtTruckNo.Text.Trim
            If .TruckNo <> txtTruckNo.Text Then .TruckNo = txtTruckNo.Text
            txtBarName.Text = txtBarName.Text.Trim
            If .TruckBarName <> txtBarName.Text Then .TruckBarName = txtBarName.Text
            txtTruckTel.Text = txtTruckTel.Text.Trim
            If .TruckTel <> txtTruckTel.Text Then .TruckTel = txtTruckTel.Text
            If .TruckPrice <> txtHamlePrice1.Value Then .TruckPrice = txtHamlePrice1.Value
            If .TruckPrice2 <> txtHamlePrice2.Value Then .TruckPrice2 = txtHamlePrice2.Value

            If acDriver.SelectedRow IsNot Nothing Then
                With DirectCast(acDriver.SelectedRow, dsAccounts.AccListRow)
                    If ActiveRow.TruckTotalID <> .TotalID Then ActiveRow.TruckTotalID = .TotalID
                    If ActiveRow.TruckControlID <> .ControlID Then ActiveRow.TruckControlID = .ControlID
                    If ActiveRow.TruckDetailID1 <> .DetailID1 Then ActiveRow.TruckDetailID1 = .DetailID1
                    If ActiveRow.TruckDetailID2 <> .DetailID2 Then ActiveRow.TruckDetailID2 = .DetailID2
                End With
            Else
                If .TruckTotalID <> 0 Then
                    .TruckTotalID = 0
                    .TruckControlID = 0
                    .TruckDetailID1 = 0
                    .TruckDetailID2 = 0
                End If
            End If

            If .Source <> txtSource.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes) Then .Source = txtSource.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            ' The stored MelliCode is trimmed before comparing, so trailing spaces already in the
            ' row do not trigger a change.
            If .MelliCode.Trim <> txtMelliCode.Text.Trim Then .MelliCode = txtMelliCode.Text.Trim
            If .City <> txtCity.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes) Then .City = txtCity.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            If .Destination <> txtDestination.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes) Then .Destination = txtDestination.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            If .Morghdari <> txtMorghdari.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes) Then .Morghdari = txtMorghdari.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            ' Any change made so far marks the save as type 1, which btnSave_Click answers with an
            ' extra confirmation.
            If .RowState <> DataRowState.Unchanged Then ModifyType = 1

            ' Dates are compared as yyyy/MM/dd strings, so only the calendar day matters. A stored
            ' value on the same day with a different time is not a change, and the picker's
            ' Gregorian value is stored with its time stripped.
            If .SendDate.ToString("yyyy/MM/dd") <> txtSendDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd") Then .SendDate = txtSendDate.DateValue.GeorgianValue.Date
            If .BuyPayTime.ToString("yyyy/MM/dd") <> txtBuyEndDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd") Then .BuyPayTime = txtBuyEndDate.DateValue.GeorgianValue.Date
            If .SellPayTime.ToString("yyyy/MM/dd") <> txtSellEndDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd") Then .SellPayTime = txtSellEndDate.DateValue.GeorgianValue.Date
            If .CancelDate.ToString("yyyy/MM/dd") <> txtCancelDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd") Then .CancelDate = txtCancelDate.DateValue.GeorgianValue.Date
            txtAddress.Text = txtAddress.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            If .Address <> txtAddress.Text.Trim Then .Address = txtAddress.Text
            txtDescription.Text = txtDescription.Text.Trim.StandardText(False, AppConfig.Global.ChangeDigitShapes)
            If .Description.Trim <> txtDescription.Text.Trim Then .Description = txtDescription.Text

            ' Formatting to yyyy/MM/dd and converting back with CDate drops the time part, so both
            ' the comparison and the stored OrderDate are date-only.
            If .OrderDate <> CDate(txtOrderDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd")) Then .OrderDate = CDate(txtOrderDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd"))
            If .FormPrice <> txtFormPrice.Value Then .FormPrice = txtFormPrice.Value
            If .BasePrice <> txtBasePrice.Value Then .BasePrice = txtBasePrice.Value

            ' Type 2 is set only when no earlier field changed, so a type 1 result is never
            ' downgraded.
            If .RowState <> DataRowState.Unchanged AndAlso ModifyType = 0 Then ModifyType = 2
            ' AddDocHeader is called on every update with the document number box. When the header
            ' ID it returns differs from the stored one, it replaces DocHeaderID, and
            ' CreateDetailedArticle later places items under that ID.
            Dim NewDocHeaderID As Long = DataObj.AddDocHeader(CInt(NumDocNumber.Value), dsMain)
            If .DocHeaderID <> NewDocHeaderID Then .DocHeaderID = NewDocHeaderID
            If .BuyerPaid <> cbBuyerPaid.Checked Then .BuyerPaid = cbBuyerPaid.Checked
            If .SellerPaid <> cbSellerPaid.Checked Then .SellerPaid = cbSellerPaid.Checked
            If .IsPermanent <> cbIsPermanent.Checked Then .IsPermanent = cbIsPermanent.Checked
        End With
        Return True
    End Function
    ''' <summary>
    ''' ModifyType is passed ByRef so btnSave_Click can read it: 0 for no change, 1 or 2 from
    ''' UpdateActiveRow, and 3 when validation fails.
    ''' </summary>
    Private Function SaveFactor(Optional ByRef ModifyType As Integer = 0) As Boolean
        ModifyType = 0
        If ValidateForm(True) = False Then
            ModifyType = 3
            Return False
        End If
        If Not UpdateActiveRow(ModifyType) Then Return False
        With ActiveRow
            ' For a canceled record, CancelDate is rewritten date-only from the cancel picker.
            If cbCanceled.Checked AndAlso .CancelDate.ToString("yyyy/MM/dd") <> txtCancelDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd") Then .CancelDate = CDate(txtCancelDate.DateValue.GeorgianValue.ToString("yyyy/MM/dd"))

            ' Audit stamping happens only when something changed. Inserter 0 means the row has
            ' never been stamped, so the first save sets the insert fields and later saves set the
            ' update fields.
            If ActiveRow.RowState <> DataRowState.Unchanged Then
                If .Inserter = 0 Then
                    .InsertDate = Now
                    .Inserter = CurUser.ID
                Else
                    .UpdateDate = Now
                    .Updater = CurUser.ID
                End If
            End If
        End With
        Return True
    End Function
    ''' <summary>
    ''' Auto-save skips both prompts. Otherwise, a record that is not canceled and has no document
    ''' item (DocItemID &lt;= 0) needs confirmation first, with No as the default button.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click, miSave.Click
        If (Not _AutoSave) Then
            If ActiveRow.Canceled = False AndAlso ActiveRow.DocItemID <= 0 Then
                If DalsaTor.Show("اين فرم توليد سند نشده است." & vbCrLf & vbCrLf & "آيا مي" & ChrW(&H200C) & "خواهيد ذخيره نماييد", "توجه كنيد", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    Exit Sub
                End If
            End If
        End If
        Dim ModifyType As Integer
        ' After a type 1 change, the user is asked again. Answering No rejects every pending
        ' change on the row, including the values UpdateActiveRow just copied, and nothing is
        ' written.
        If Not SaveFactor(ModifyType) Then Exit Sub
        If (Not _AutoSave) Then
            If ModifyType = 1 Then
                If DalsaTor.Show("تغييرات داده شده در اسناد موثر هستند، ولي شما توليد سند ننموده ايد" & vbCrLf & vbCrLf & "آيا مي" & ChrW(&H200C) & "خواهيد ذخيره نماييد", "توجه كنيد", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then
                    ActiveRow.RejectChanges()
                    Exit Sub
                End If
            End If
        End If
        ' After saving, when UsedItemIsNull is set and the form is not meant to close, the form
        ' reloads through LoadRec(-1, -1). Otherwise DialogResult is set to OK, which closes a
        ' form shown modally.
        SaveToDB()
        If UsedItemIsNull AndAlso Not _CloseAfterSave Then
            LoadRec(-1, -1)
        Else
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' NumDoc fixes the group size at four document items per record. The group is identified by
    ''' DocHeaderID plus DocItemRelationID, and DocItemID points at one member of it.
    ''' </summary>
    Private Sub CreateDetailedArticle()
        Dim NewRelation As Integer
        Dim NumDoc As Integer = 4
        With ActiveRow
            Dim drItem As dsChicken.AccDocItemRow = Nothing
            Dim drItems() As dsChicken.AccDocItemRow
            Dim ItemFilter As String
            ' If the stored item is no longer in dsMain, a warning is shown and the link is
            ' cleared, so a new group gets allocated below.
            If .DocItemID > 0 Then
                drItem = dsMain.AccDocItem.FindByID(.DocItemID)
                If drItem Is Nothing Then
                    DalsaTor.Show("اسناد قبلاً توليد شده اين فرم يافت نشد. دقت كنيد تا اسناد تكراري توليد نشده باشند", "تذكر")
                    .DocItemID = 0
                Else
                    .DocItemRelationID = drItem.RelationID
                    ' A missing relation ID is allocated as one above the larger of
                    ' GetMaxRelationID and every relation ID among the header's rows in dsMain.
                    ' For example, if GetMaxRelationID returns 5 and the loaded rows hold 3 and 7,
                    ' the value goes 6, then 8.
                    If .DocItemRelationID <= 0 Then
                        .DocItemRelationID = DocObj.GetMaxRelationID(drItem.HeaderID) + 1
                        For Each drItemi As dsChicken.AccDocItemRow In .AccDocItemRow.AccDocHeaderRow.GetAccDocItemRows
                            If .DocItemRelationID <= drItemi.RelationID Then .DocItemRelationID = drItemi.RelationID + 1
                        Next
                        drItem.RelationID = .DocItemRelationID
                    End If
                End If
            End If
            If Not drItem Is Nothing Then
                ' When the record moved to another header, the dataset is saved, the old group is
                ' removed through DeleteDocItems, the link is cleared, and the dataset is saved
                ' again. A fresh group is then created under the new header.
                If drItem.HeaderID <> .DocHeaderID Then
                    DataObj.Save(dsMain, False)
                    DeleteDocItems()
                    If drItem.RowState = DataRowState.Deleted OrElse drItem.RowState = DataRowState.Detached Then
                        drItem = Nothing
                        .DocItemID = 0
                    Else
                        drItem = Nothing
                        .DocItemID = 0
                    End If
                    DataObj.Save(dsMain, True)
                End If
            End If
            ' With no existing item, a relation ID is allocated the same way. Balanced rows of the
            ' header that have no relation yet (Credit = Debit, RelationID 0) are claimed into the
            ' group, and the first of them becomes the record's item. When there are none, one
            ' empty row is added, numbered after the header's existing rows and pointing back to
            ' this record's ID.
            If drItem Is Nothing Then
                .DocItemRelationID = DocObj.GetMaxRelationID(.DocHeaderID) + 1
                If Not dsMain.AccDocHeader.FindByID(.DocHeaderID) Is Nothing Then
                    For Each drItemi As dsChicken.AccDocItemRow In dsMain.AccDocHeader.FindByID(.DocHeaderID).GetAccDocItemRows
                        If .DocItemRelationID <= drItemi.RelationID Then .DocItemRelationID = drItemi.RelationID + 1
                    Next
                End If
                drItems = dsMain.AccDocItem.Select("Credit = Debit and RelationID=0 and HeaderID=" & .DocHeaderID, "", DataViewRowState.CurrentRows)
                For Each drItemi As dsChicken.AccDocItemRow In drItems
                    drItemi.RelationID = .DocItemRelationID
                Next
                If drItems.Length > 0 Then
                    drItem = drItems(0)
                Else
                    drItem = dsMain.AccDocItem.AddAccDocItemRow(dsMain.AccDocHeader.FindByID(.DocHeaderID), 0, 0, 0, 0, 0, 0, "", dsMain.AccDocHeader.FindByID(.DocHeaderID).GetAccDocItemRows.Length + 1, .DocItemRelationID, Now, CurUser.ID, AccWin.AccReports.Document.RelatedObjectType.Chikcen, .ID, 0, "", 0, 0)
                End If
                .DocItemID = drItem.ID
            End If
            ' A relation ID of 0 widens the group to every row of the header.
            If drItem.RelationID > 0 Then
                ItemFilter = "HeaderID=" & .DocHeaderID & " AND RelationID=" & drItem.RelationID
            Else
                ItemFilter = "HeaderID=" & .DocHeaderID
            End If
            drItems = dsMain.AccDocItem.Select(ItemFilter, "", DataViewRowState.CurrentRows)
            dsMain.AccDocItem.DefaultView.RowFilter = ItemFilter
            ' With more than four rows, the ones whose description contains the truck number are
            ' moved to a fresh relation ID, computed as above. drItems then holds only those moved
            ' rows, and the next step resizes that set to four.
            If drItems.Length > 4 Then 'print driver payment detailedaccount
                ItemFilter += " AND Description like '%كاميون " & .TruckNo.StandardText(True, AppConfig.Global.ChangeDigitShapes) & "%'"
                NewRelation = DocObj.GetMaxRelationID(.DocHeaderID)
                If .DocItemRelationID <= NewRelation Then .DocItemRelationID = NewRelation + 1
                For Each drItemi As dsChicken.AccDocItemRow In .AccDocItemRow.AccDocHeaderRow.GetAccDocItemRows
                    If .DocItemRelationID <= drItemi.RelationID Then .DocItemRelationID = drItemi.RelationID + 1
                Next
                drItems = dsMain.AccDocItem.Select(ItemFilter, "", DataViewRowState.CurrentRows)
                For Each drItemi As dsChicken.AccDocItemRow In drItems
                    drItemi.RelationID = .DocItemRelationID
                Next
            End If
            ' The group is resized to NumDoc rows. With 6 rows the value is -2: the loop walks
            ' from the end and deletes the last two rows that are not deleted, moving DocItemID to
            ' the previous row when it pointed at a deleted one. With 2 rows, two empty rows are
            ' added under the current relation ID.
            NewRelation = NumDoc
            NewRelation -= drItems.Length
            If NewRelation < 0 Then
                While NewRelation < 0
                    For Counter As Integer = drItems.Length - 1 To 0 Step -1
                        If drItems(Counter).RowState <> DataRowState.Deleted Then
                            If drItems(Counter).ID = .DocItemID Then
                                .DocItemID = drItems(Counter - 1).ID
                            End If
                            DeleteRow(drItems(Counter))
                            NewRelation += 1
                            If NewRelation >= 0 Then Exit For
                        End If
                    Next
                End While
            ElseIf NewRelation > 0 Then
                For Counter As Integer = 1 To NewRelation
                    dsMain.AccDocItem.AddAccDocItemRow(dsMain.AccDocHeader.FindByID(.DocHeaderID), 0, 0, 0, 0, 0, 0, "", .AccDocItemRow.AccDocHeaderRow.GetAccDocItemRows.Length + 1, .DocItemRelationID, Now, CurUser.ID, AccWin.AccReports.Document.RelatedObjectType.Chikcen, .ID, 0, "", 0, 0)
                Next
            End If
            ' ModifyArticleDetailed requires exactly four rows, which the resizing above provides.
            ' Status 1 is set only after the rows are filled.
            ModifyArticleDetailed(ActiveRow, NumDoc)
            .Status = 1
        End With
    End Sub
    ''' <summary>
    ''' Stores the header ID in the form's Tag, filters the default view to the group by header and
    ''' relation, and clears its sort. It throws unless the view holds exactly NumDoc rows and the
    ''' record is Added, Modified or Unchanged. Rows from GenerateArticle are copied by position:
    ''' generated row N overwrites view row N's accounts, amounts, description and relation ID, and
    ''' stamps the update audit. GenerateArticle must therefore return at least NumDoc rows.
    ''' </summary>
    Private Sub ModifyArticleDetailed(tr As dsChicken.ChickenRow, NumDoc As Integer)
        With tr
            Dim drItem As dsChicken.AccDocItemRow = dsMain.AccDocItem.FindByID(.DocItemID)
            Tag = drItem.HeaderID
            dsMain.AccDocItem.DefaultView.RowFilter = "HeaderID=" & ActiveRow.DocHeaderID & " AND RelationID=" & ActiveRow.DocItemRelationID
            dsMain.AccDocItem.DefaultView.Sort = String.Empty
            If dsMain.AccDocItem.DefaultView.Count <> NumDoc Then Throw New Exception("توليد سند - خطاي داخلي - تعداد موجود با فرض تطابق ندارد.")
            If .RowState <> DataRowState.Modified AndAlso .RowState <> DataRowState.Added AndAlso .RowState <> DataRowState.Unchanged Then
                Throw New Exception("توليد سند - خطاي داخلي - وضعيت با فرض تطابق ندارد.")
            End If

            CompbineShowOrders(dsMain.AccDocItem, dsMain.AccDocItem.DefaultView.Count < NumDoc)
            Dim GeneratedItems() As dsChicken.AccDocItemRow = DataObj.GenerateArticle(ActiveRow).Select
            For Counter As Integer = 0 To NumDoc - 1
                drItem = dsMain.AccDocItem.DefaultView(Counter).Row
                With GeneratedItems(Counter)
                    drItem.TotalID = .TotalID
                    drItem.ControlID = .ControlID
                    drItem.DetailID1 = .DetailID1
                    drItem.DetailID2 = .DetailID2
                    drItem.Credit = .Credit
                    drItem.Debit = .Debit
                    drItem.Description = .Description
                    drItem.RelationID = tr.DocItemRelationID
                    drItem.Updater = CurUser.ID
                    drItem.UpdateDate = Now
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' Needs DocItemID to reference a row in dsMain. The view is filtered to rows in that item's
    ''' group whose description contains the truck number, and drItems holds the group's other rows,
    ''' or for relation 0, every header row without the truck number. The loop keeps deleting the
    ''' view's first row until the view is empty, so it relies on DeleteRow taking the row out of
    ''' the filtered view. If DocItemID matches the row about to be deleted, it is moved to the
    ''' first row of drItems.
    ''' </summary>
    Private Sub DeleteDocItems()
        With ActiveRow
            Dim drItem As dsChicken.AccDocItemRow = dsMain.AccDocItem.FindByID(.DocItemID)
            dsMain.AccDocItem.DefaultView.RowFilter = "HeaderID=" & drItem.HeaderID & " AND RelationID=" & drItem.RelationID & " AND Description like '%" & .TruckNo.Trim.StandardText(True, AppConfig.Global.ChangeDigitShapes) & "%'"
            Dim drItems() As dsChicken.AccDocItemRow
            If drItem.RelationID > 0 Then
                drItems = dsMain.AccDocItem.Select("HeaderID=" & drItem.HeaderID & " AND RelationID=" & drItem.RelationID & " AND (NOT Description like '%" & .TruckNo.Trim.StandardText(True, AppConfig.Global.ChangeDigitShapes) & "%')", "", DataViewRowState.CurrentRows)
            Else
                drItems = dsMain.AccDocItem.Select("HeaderID=" & drItem.HeaderID & " AND (NOT Description like '%" & .TruckNo.Trim.StandardText(True, AppConfig.Global.ChangeDigitShapes) & "%')", "", DataViewRowState.CurrentRows)
            End If
            .DocItemID = 0
            While dsMain.AccDocItem.DefaultView.Count > 0
                If drItems.Length > 0 Then
                    If .DocItemID = dsMain.AccDocItem.DefaultView(0).Item("ID") Then .DocItemID = drItems(0).ID
                End If
                DeleteRow(dsMain.AccDocItem.DefaultView(0).Row)
            End While
        End With
    End Sub

End Class
