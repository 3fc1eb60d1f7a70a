' Partial of the sale-entry form that builds a sale's lines from typed item codes, keeps the
' discount, cash, txtPOS, paid and change amounts consistent with the total, and handles returns,
' deletion, printing and moving between sales. Each line lives twice, as a POSDetail row and as a
' ViwPOSDetail row shown in the grid, and every edit here updates both. ActiveRow is the sale
' header that all handlers read. IChangingSum is shared by the amount handlers so that a value set
' by one of them does not set off another's recompute. The text of btnAdd also serves as state:
' its add caption means "new line", and any other caption means "edit DetailRow".
Imports DalsaTor = DorraTia.DalsaTor
Imports Tools = DorraTia.Tools
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData

Partial Public Class POSForm
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Runs only when the Yes/No prompt returns Yes. It removes every line in the grid's view, then
    ''' the header, calls SaveToDBDeleted, marks the form's result Yes and recomputes the sums.
    ''' </summary>
    Private Sub btnDeletePOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePOS.Click, miDeletePOS.Click
        If DalsaTor.Show("شما در حال حذف همه اطلاعات نمايش داده شده هستيد." & vbCrLf & vbCrLf & "آيا مطمئن هستيد؟", "خطر حذف", MessageBoxButtons.YesNo, MessageBoxIcon.Hand) = Windows.Forms.DialogResult.Yes Then
            ' Index 0 is read on each pass, so the loop depends on DeleteRow taking the row out of
            ' the view and lowering Count. The view's current filter decides which lines are
            ' removed.
            While dsoPOS.ViwPOSDetail.DefaultView.Count > 0
                AccWin.AccTools.Common.DeleteRow(dsoPOS.ViwPOSDetail.DefaultView(0).Row)
            End While
            ' The header is removed only after all of its shown lines are gone.
            AccWin.AccTools.Common.DeleteRow(ActiveRow)
            SaveToDBDeleted()
            Me.DialogResult = Windows.Forms.DialogResult.Yes
            ComputeDetailSums()
        End If
    End Sub

    ''' <summary>
    ''' Undoes edits only when the form closes with Cancel and the sale is new and still attached.
    ''' Each detail row, its view row and the header have their pending changes rejected. In
    ''' ADO.NET, rejecting a row that was only added removes it from its table.
    ''' </summary>
    Private Sub DocPOS_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.Cancel Then
            If Not ActiveRow Is Nothing AndAlso Not ActiveRow.RowState = DataRowState.Detached Then
                If IsNew Then
                    For Each POSRow As dsPOS.POSDetailRow In ActiveRow.GetPOSDetailRows
                        ' Assumes every POSDetail row has at least one child view row. Only the
                        ' first of those is rejected.
                        POSRow.GetViwPOSDetailRows(0).RejectChanges()
                        POSRow.RejectChanges()
                    Next
                    ActiveRow.RejectChanges()
                End If
            End If
        End If
        ' Runs for every close reason, not just Cancel.
        txtOrderCode.Focus()
    End Sub

    ''' <summary>
    ''' No record (none is left once the form has closed), a deleted or a detached one is
    ''' skipped, since reading its fields would fail.
    ''' </summary>
    Private Sub txtNumber_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNumber.Validating
        If ActiveRow Is Nothing OrElse ActiveRow.RowState = DataRowState.Detached OrElse
            ActiveRow.RowState = DataRowState.Deleted Then Return
        ' Zero or a negative number is refused, and the Validating cancel keeps focus in the box.
        If txtNumber.Value <= 0 Then
            e.Cancel = True
        ElseIf txtNumber.Value <> ActiveRow.Number Then
            If Not LoadRec(DataObj.GetIDByNumber(CInt(txtNumber.Value)), CLng(txtNumber.Value)) Then
                txtNumber.Value = ActiveRow.Number
            End If
        End If
        ' A zero day number takes the sale number, which by now may belong to the record that was
        ' just loaded.
        If txtDayNumber.Value = 0 Then txtDayNumber.Value = txtNumber.Value
    End Sub

    ''' <summary>
    ''' Prints only if SavePOS succeeds. The save writes the data, refreshes the lines, and then
    ''' opens the print dialog on the header.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click, miPrint.Click
        Dim ModifyType As Integer
        If SavePOS(ModifyType) Then
            SaveToDB()
            ' The save gave a new sale its ID: the lines are shown under it again.
            cbShowReturned_CheckedChanged(Nothing, Nothing)
            Dim PrintForm As New POSPrint
            PrintForm.ShowDialog(ActiveRow, False, False)
            ' A form opened with ShowDialog is not disposed when it closes, so it is disposed
            ' here.
            PrintForm.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Cash becomes whatever the total leaves after discount and txtPOS. The flag stops the txtCash
    ''' handler that this assignment triggers from shifting the amount back onto txtPOS.
    ''' </summary>
    Private Sub lblTotalSum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTotalSum.TextChanged
        If IChangingSum Then Return
        IChangingSum = True
        ' Total 120000, discount 20000 and txtPOS 30000 give cash 70000.
        txtCash.Value = lblTotalSum.Value - txtDiscont.Value - txtPOS.Value
        ShowPayable()
        IChangingSum = False
    End Sub

    ''' <summary>
    ''' A changed discount comes out of cash, and txtPOS stays as it is.
    ''' </summary>
    Private Sub txtDiscont_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscont.TextChanged
        If IChangingSum Then Return
        IChangingSum = True
        txtCash.Value = lblTotalSum.Value - txtDiscont.Value - txtPOS.Value
        ShowPayable()
        IChangingSum = False
    End Sub

    ''' <summary>
    ''' The colour check comes before the guard, so negative cash is tinted even while another
    ''' handler is setting it.
    ''' </summary>
    Private Sub txtCash_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCash.TextChanged
        If txtCash.Value < 0 Then
            txtCash.BackColor = Color.RosyBrown
        Else
            txtCash.BackColor = Color.FromKnownColor(KnownColor.Window)
        End If
        If IChangingSum Then Return
        IChangingSum = True
        ' Edits to cash push the remainder onto txtPOS. With total 120000, no discount and cash
        ' 50000, txtPOS becomes 70000.
        txtPOS.Value = lblTotalSum.Value - txtDiscont.Value - txtCash.Value
        ShowPayable()
        IChangingSum = False
    End Sub

    ''' <summary>
    ''' Edits to txtPOS push the remainder onto cash, which is the mirror of the cash handler.
    ''' </summary>
    Private Sub txtPOS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPOS.TextChanged
        If IChangingSum Then Return
        IChangingSum = True
        txtCash.Value = lblTotalSum.Value - txtDiscont.Value - txtPOS.Value
        ShowPayable()
        IChangingSum = False
    End Sub

    Private Sub txtPayed_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayed.TextChanged
        ' Change equals paid minus cash. Paid 100000 against cash 70000 shows 30000; a negative
        ' value means too little was paid.
        lblReturn.Value = txtPayed.Value - txtCash.Value
    End Sub

    Private Sub lblReturn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblReturn.TextChanged
        If lblReturn.Value < 0 Then
            lblReturn.BackColor = Color.Maroon
        Else
            lblReturn.BackColor = Color.Navy
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the change first. When HundredValue is zero or less, it does nothing more, and
    ''' lblPayable and lblPayText keep their old text.
    ''' </summary>
    Private Sub ShowPayable()
        txtPayed_TextChanged(Nothing, Nothing)
        If SharedData.AppConfig.POS.HundredValue > 0 Then
            Dim Payable As Decimal = lblTotalSum.Value - txtDiscont.Value
            ' HundredValue is a digit count, so the step is 10^HundredValue. With 3, a payable of
            ' 123456 leaves 456 and gets rounded. This step is skipped while IChangingSum is set,
            ' and the handlers in this file call ShowPayable with it set.
            If Not IChangingSum AndAlso Payable Mod 10 ^ SharedData.AppConfig.POS.HundredValue > 0 Then
                If SharedData.AppConfig.POS.HundredDiscont Then
                    ' Cuts the remainder, so 123456 becomes 123000.
                    Payable -= (Payable Mod 10 ^ SharedData.AppConfig.POS.HundredValue)
                Else
                    ' Rounds to the nearest step, with halves going to the even multiple. For
                    ' example, 123456 becomes 123000, 123500 becomes 124000 and 122500 becomes
                    ' 122000.
                    Payable = Math.Round(Payable / CDec(10 ^ SharedData.AppConfig.POS.HundredValue), MidpointRounding.ToEven) * CDec(10 ^ SharedData.AppConfig.POS.HundredValue)
                End If
                ' The rounding difference goes into the discount. Total 123456 with payable 123000
                ' adds 456. Rounding up to 124000 from 123600 lowers the discount by 400.
                txtDiscont.Value += lblTotalSum.Value - txtDiscont.Value - Payable
                txtCash.Value = lblTotalSum.Value - txtDiscont.Value - txtPOS.Value
            End If
            ' The shown payable is either the rial figure or that figure divided by 10 and
            ' rounded, so 123000 shows as 12300.
            If SharedData.AppConfig.POS.ShowPayAsRial Then
                lblToman.Text = "ريال"
                lblPayable.Value = Payable
            Else
                lblToman.Text = "تومان"
                lblPayable.Value = Math.Round(Payable / 10)
            End If
            ' The words use the same choice of unit as the figure, with the toman amount divided
            ' by 10 in the same way.
            If SharedData.AppConfig.POS.ShowPayLetterAsRial Then
                lblPayText.Text = Tools.Num2Alphabet(Payable) & " " & SharedData.AppConfig.Company.PriceUnit
            Else
                lblPayText.Text = Tools.Num2Alphabet(Math.Round(Payable / 10)) & " تومان"
            End If
        End If
    End Sub

    Private Sub btnNewCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewCustomer.Click, miNewCustomer.Click
        DalsaTor.ShowUnderConstruction()
    End Sub

    ''' <summary>
    ''' Without Shift, selected lines with Status 0 get Status 1 and a red fore colour. With Shift,
    ''' selected Status 1 lines go back to 0 and lose the colour. Each change is written to both the
    ''' POSDetail row and the view row. Only lines in the grid's view are looked at. Sums are
    ''' recomputed even when nothing was selected and nothing was saved.
    ''' </summary>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click, miReturn.Click
        Dim SelCount As Integer
        If My.Computer.Keyboard.ShiftKeyDown Then
            For Each Row As DataRowView In dsoPOS.ViwPOSDetail.DefaultView
                Dim POSRow As dsPOS.ViwPOSDetailRow = Row.Row
                If POSRow.Status = 1 AndAlso POSRow.Selected Then
                    ' Depends on the view row's ID being the POSDetail key; a miss would return no
                    ' row here.
                    dsoPOS.POSDetail.FindByID(POSRow.ID).Status = 0
                    POSRow.Status = 0
                    POSRow.SetForeColorNull()
                    SelCount += 1
                End If
            Next
            If SelCount <= 0 Then
                DalsaTor.Show("كالاهاي «برگشت از عودتي» را مشخص كنيد")
            Else
                SaveToDB()
            End If
        Else
            For Each Row As DataRowView In dsoPOS.ViwPOSDetail.DefaultView
                Dim POSRow As dsPOS.ViwPOSDetailRow = Row.Row
                If POSRow.Status = 0 AndAlso POSRow.Selected Then
                    dsoPOS.POSDetail.FindByID(POSRow.ID).Status = 1
                    POSRow.Status = 1
                    POSRow.ForeColor = Color.Red.ToArgb
                    SelCount += 1
                End If
            Next
            If SelCount <= 0 Then
                DalsaTor.Show("كالاهاي «عودتي» را مشخص كنيد")
            Else
                SaveToDB()
            End If
        End If
        ComputeDetailSums()
    End Sub

    Private Sub btnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUser.Click
        ToolTip1.Active = True
    End Sub

    ''' <summary>
    ''' Maps the code type to a column of AccWarehouseInfo and returns the account only when exactly
    ''' one row holds that code. Zero or several matches return Nothing, as does Ignore.
    ''' </summary>
    Public Function FindAccByCode(ByVal Type As AccTypes.CodeTypes, ByVal AccCode As String) As dsAccounts.AccListRow
        Dim Restrict As String = ""
        Select Case Type
            Case AccTypes.CodeTypes.Ignore
                Return Nothing
            Case AccTypes.CodeTypes.BarCode
                Restrict = "BarCode"
            Case AccTypes.CodeTypes.UserCode
                Restrict = "IranCode"
            Case AccTypes.CodeTypes.StandardCode
                Restrict = "StandardCode"
        End Select
        Dim r As dsAccounts.AccWarehouseInfoRow()
        ' Doubling each quote keeps a code that contains an apostrophe inside the filter's string
        ' literal.
        r = SharedData.dsoAccounts.AccWarehouseInfo.Select(Restrict & " = '" & Replace(AccCode, "'", "''") & "'")
        Dim ar As dsAccounts.AccListRow() = Nothing
        If r.Length = 1 Then
            ' The warehouse row's Type picks which argument of FindAccListRows gets AccID: 0 the
            ' first, 3 the fourth. Any other Type returns Nothing.
            Select Case r(0).Type
                Case 3
                    ar = SharedData.FindAccListRows(0, 0, 0, r(0).AccID, True)
                Case 2
                    ar = SharedData.FindAccListRows(0, 0, r(0).AccID, 0, True)
                Case 1
                    ar = SharedData.FindAccListRows(0, r(0).AccID, 0, 0, True)
                Case 0
                    ar = SharedData.FindAccListRows(r(0).AccID, 0, 0, 0, True)
            End Select
            If Not ar Is Nothing AndAlso ar.Length > 0 Then Return ar(0)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The trimmed box text is first checked against command words. F2 to F12 press the matching
    ''' buttons, and amount words add ten times their face value to the paid amount. Only when none
    ''' matches is the text read as an item code followed by a quantity.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, miAdd.Click
        txtOrderCode.Text = txtOrderCode.Text.Trim
        Dim Handled As Boolean = False
        If txtOrderCode.Text = "F2" Then
            btnSave.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F3" Then
            btnNew.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F4" Then
            btnPrint.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F5" Then
            btnGoList.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F6" Then
            btnDeletePOS.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F7" Then
            btnDelete.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F8" Then
            btnNewCustomer.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F9" Then
            ' The box is emptied first, so the add does not meet F9 again.
            txtOrderCode.Text = ""
            btnAdd.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F10" Then
            ' F10 does nothing except what follows for every handled word: the box is cleared.
            Handled = True
        ElseIf txtOrderCode.Text = "F11" Then
            miActivatePayed.PerformClick()
            Handled = True
        ElseIf txtOrderCode.Text = "F12" Then
            btnShowPrev.PerformClick()
            Handled = True

        ElseIf txtOrderCode.Text = "1000" Then
            ' Each amount word adds ten times the number typed. "1000" adds 10000, "10.000" adds
            ' 100000 and "1000.000" adds 10000000.
            txtPayed.Value += 10000
            Handled = True
        ElseIf txtOrderCode.Text = "2000" Then
            txtPayed.Value += 20000
            Handled = True
        ElseIf txtOrderCode.Text = "3000" Then
            txtPayed.Value += 30000
            Handled = True
        ElseIf txtOrderCode.Text = "4000" Then
            txtPayed.Value += 40000
            Handled = True
        ElseIf txtOrderCode.Text = "5000" Then
            txtPayed.Value += 50000
            Handled = True
        ElseIf txtOrderCode.Text = "6000" Then
            txtPayed.Value += 60000
            Handled = True
        ElseIf txtOrderCode.Text = "7000" Then
            txtPayed.Value += 70000
            Handled = True
        ElseIf txtOrderCode.Text = "8000" Then
            txtPayed.Value += 80000
            Handled = True
        ElseIf txtOrderCode.Text = "9000" Then
            txtPayed.Value += 90000
            Handled = True

        ElseIf txtOrderCode.Text = "10.000" Then
            txtPayed.Value += 100000
            Handled = True
        ElseIf txtOrderCode.Text = "20.000" Then
            txtPayed.Value += 200000
            Handled = True
        ElseIf txtOrderCode.Text = "30.000" Then
            txtPayed.Value += 300000
            Handled = True
        ElseIf txtOrderCode.Text = "40.000" Then
            txtPayed.Value += 400000
            Handled = True
        ElseIf txtOrderCode.Text = "50.000" Then
            txtPayed.Value += 500000
            Handled = True
        ElseIf txtOrderCode.Text = "60.000" Then
            txtPayed.Value += 600000
            Handled = True
        ElseIf txtOrderCode.Text = "70.000" Then
            txtPayed.Value += 700000
            Handled = True
        ElseIf txtOrderCode.Text = "80.000" Then
            txtPayed.Value += 800000
            Handled = True
        ElseIf txtOrderCode.Text = "90.000" Then
            txtPayed.Value += 900000
            Handled = True

        ElseIf txtOrderCode.Text = "100.000" Then
            txtPayed.Value += 1000000
            Handled = True
        ElseIf txtOrderCode.Text = "200.000" Then
            txtPayed.Value += 2000000
            Handled = True
        ElseIf txtOrderCode.Text = "300.000" Then
            txtPayed.Value += 3000000
            Handled = True
        ElseIf txtOrderCode.Text = "400.000" Then
            txtPayed.Value += 4000000
            Handled = True
        ElseIf txtOrderCode.Text = "500.000" Then
            txtPayed.Value += 5000000
            Handled = True
        ElseIf txtOrderCode.Text = "600.000" Then
            txtPayed.Value += 6000000
            Handled = True
        ElseIf txtOrderCode.Text = "700.000" Then
            txtPayed.Value += 7000000
            Handled = True
        ElseIf txtOrderCode.Text = "800.000" Then
            txtPayed.Value += 8000000
            Handled = True
        ElseIf txtOrderCode.Text = "900.000" Then
            txtPayed.Value += 9000000
            Handled = True

        ElseIf txtOrderCode.Text = "1000.000" Then
            txtPayed.Value += 10000000
            Handled = True
        End If

        If Handled Then
            txtOrderCode.Text = ""
            ' Restores the exact caption that the comparison further down treats as add mode.
            btnAdd.Text = "F9: ا&ضافه"
            txtOrderCode.Focus()
            Return
        End If

        ' Text shorter than CodeLen cannot hold a code, so it is refused and selected for
        ' retyping.
        If txtOrderCode.Text.Length < SharedData.AppConfig.POS.CodeLen Then
            Dim TimeMessage As New AccWin.AccTools.TimeMessage
            TimeMessage.Show(2, "كد كالا و تعداد وارد نشده است", 14)
            txtOrderCode.Focus()
            txtOrderCode.SelectAll()
            Return
        End If

        ' The first CodeLen characters are tried as the code and the rest as the quantity. With
        ' CodeLen 6, "1234562" gives code "123456" and rest "2".
        Dim Code As String = txtOrderCode.Text.Substring(0, SharedData.AppConfig.POS.CodeLen)

        Dim CodeRow As dsAccounts.AccListRow = Nothing
        ' With Ignore, the code is first looked up with a "%" prefix as a POSBarCode account, then
        ' the whole text the same way, then as a warehouse BarCode. Otherwise the configured code
        ' type is tried on the prefix and then on the whole text.
        If SharedData.AppConfig.POS.UseCode = AccTypes.CodeTypes.Ignore Then
            CodeRow = SharedData.FindAccListRow("%" & Code, AccTypes.AccType.POSBarCode)
            If CodeRow Is Nothing Then
                ' If the whole text matches, Code equals the text, so the quantity test below
                ' fails and the quantity stays 1.
                Code = txtOrderCode.Text
                CodeRow = SharedData.FindAccListRow("%" & Code, AccTypes.AccType.POSBarCode)
            End If
            If CodeRow Is Nothing Then CodeRow = FindAccByCode(AccTypes.CodeTypes.BarCode, Code)
        Else
            CodeRow = FindAccByCode(SharedData.AppConfig.POS.UseCode, Code)
            If CodeRow Is Nothing Then
                Code = txtOrderCode.Text
                CodeRow = FindAccByCode(SharedData.AppConfig.POS.UseCode, Code)
            End If
        End If

        If CodeRow Is Nothing Then
            Dim TimeMessage As New AccWin.AccTools.TimeMessage
            TimeMessage.Show(5, "كالا با كد <RED><B>" & Code & "</B></RED> يافت نشد." & vbCrLf & "اگر كد وجود دارد، دقت كنيد در دو محل تعريف نشده باشد!", 15)
            txtOrderCode.Focus()
            txtOrderCode.SelectAll()
            Return
        End If

        Dim Request As Decimal = 1
        ' A quantity is read only when the prefix matched and something follows it.
        If Code <> txtOrderCode.Text AndAlso txtOrderCode.Text.Length > SharedData.AppConfig.POS.CodeLen Then
            Dim strRequest = txtOrderCode.Text.Substring(SharedData.AppConfig.POS.CodeLen)
            ' With FixedDecimal, at most ValueLen characters are read, and a value above 1 is
            ' divided by 10^(ValueLen−FixedLen). With ValueLen 5 and FixedLen 2, "01250" reads as
            ' 1250 and becomes 1.25, while "00001" stays 1.
            If SharedData.AppConfig.POS.FixedDecimal Then
                If strRequest.Length > SharedData.AppConfig.POS.ValueLen Then
                    strRequest = strRequest.Substring(0, SharedData.AppConfig.POS.ValueLen)
                End If
            End If
            ' A quantity that cannot be read becomes 1, and a timed notice says so.
            If Not Decimal.TryParse(strRequest, Request) Then
                Dim TimeMessage As New AccWin.AccTools.TimeMessage
                TimeMessage.Show(2, "تعداد قابل خواندن نيست، 1 فرض شد", 14)
                Request = 1
            End If
            If SharedData.AppConfig.POS.FixedDecimal Then
                If Request > 1 Then
                    Request /= 10 ^ (SharedData.AppConfig.POS.ValueLen - SharedData.AppConfig.POS.FixedLen)
                End If
            End If
        End If

        Dim OrderLevel As Integer
        Dim OrderID As Long
        ' The deepest nonzero level names the item. Levels 3 to 0 are the same Type values that
        ' FindAccByCode uses.
        If CodeRow.DetailID2 > 0 Then
            OrderLevel = 3
            OrderID = CodeRow.DetailID2
        ElseIf CodeRow.DetailID1 > 0 Then
            OrderLevel = 2
            OrderID = CodeRow.DetailID1
        ElseIf CodeRow.ControlID > 0 Then
            OrderLevel = 1
            OrderID = CodeRow.ControlID
        Else
            OrderLevel = 0
            OrderID = CodeRow.TotalID
        End If

        Dim Price As Decimal
        Dim Unit As Long
        Dim UnitName As String = ""
        ' A price typed into txtNetPrice wins, together with the unit in cbUnit. Otherwise the
        ' last AccWarehouseInfo row for that level and ID supplies the unit and sell price. The
        ' row filter stays on that shared DefaultView after this method ends.
        If txtNetPrice.Value > 0 Then
            Price = txtNetPrice.Value
            Unit = cbUnit.SelectedValue
            UnitName = cbUnit.Text
        Else
            SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=" & OrderLevel & ") AND (AccID=" & OrderID & ")"
            If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count > 0 Then
                Dim Row As dsAccounts.AccWarehouseInfoRow = SharedData.dsoAccounts.AccWarehouseInfo.DefaultView(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count - 1).Row
                Unit = Row.Unit
                cbUnit.SelectedValue = Row.Unit
                ' A unit that cbUnit does not list leaves no selection, so the name is left blank
                ' and takes the default further down.
                If cbUnit.SelectedIndex >= 0 Then
                    UnitName = cbUnit.Text
                Else
                    UnitName = ""
                End If
                Price = Row.PriceSell
            Else
                Dim TimeMessage As New AccWin.AccTools.TimeMessage
                TimeMessage.Show(2, "براي كالاي مشخص شده، في تعريف نشده است!", 15)
                txtNetPrice.Focus()
                txtNetPrice.SelectAll()
                Return
            End If
        End If
        ' A price of zero or less still adds the line; only the price box is reset.
        If Not Price > 0 Then txtNetPrice.Value = 0
        If UnitName = "" Then UnitName = "واحد"

        Dim drow As dsAccounts.AccListRow = CodeRow
        ' Add mode creates a POSDetail row and a matching view row with the same accounts,
        ' quantity, price and total. The total is the rounded product: 1.25 × 10000 gives 12500.
        ' The grid then moves to the new line.
        If btnAdd.Text = "F9: ا&ضافه" Then
            dsoPOS.POSDetail.AddPOSDetailRow(ActiveRow, drow.TotalID, drow.ControlID, drow.DetailID1, drow.DetailID2, Request, Price, Math.Round(Request * Price), 0, Now, PublicValues.CurUser.ID, Unit)
            Dim NewRow As dsPOS.ViwPOSDetailRow = dsoPOS.ViwPOSDetail.AddViwPOSDetailRow(ActiveRow, Request, Price, Math.Round(Request * Price), drow.Title, drow.TotalID, drow.ControlID, drow.DetailID1, drow.DetailID2, 0, False, UnitName, 0, 0, Code.Replace("-", AccWin.AccTools.Common.CodeSeparator))
            NewRow.SetBackColorNull()
            NewRow.SetForeColorNull()
            grdMainAutoResize.ActivateRow("ID=" & NewRow.ID)
        Else
            ' Edit mode overwrites the selected line and its POSDetail row with the same values,
            ' so the shown line and the stored line stay equal.
            With DetailRow
                .NetPrice = Price
                .OrderCode = Code.Replace("-", AccWin.AccTools.Common.CodeSeparator)
                .OrderControlID = CodeRow.ControlID
                .OrderDetailID1 = CodeRow.DetailID1
                .OrderDetailID2 = CodeRow.DetailID2
                .OrderTotalID = CodeRow.TotalID
                .OrderTitle = CodeRow.Title
                .Request = Request
                .TotalPrice = Math.Round(Request * Price)
                .UnitName = UnitName
                With .POSDetailRow
                    .NetPrice = Price
                    .OrderControlID = CodeRow.ControlID
                    .OrderDetailID1 = CodeRow.DetailID1
                    .OrderDetailID2 = CodeRow.DetailID2
                    .OrderTotalID = CodeRow.TotalID
                    .Request = Request
                    .TotalPrice = Math.Round(Request * Price)
                    .UpdateDate = Now
                    .Updater = PublicValues.CurUser.ID
                    .Unit = Unit
                End With
            End With
        End If
        ' After a line is stored, the code and price boxes are cleared so that the next item uses
        ' its own price. Add mode returns and the sums are recomputed.
        txtOrderCode.Text = ""
        txtNetPrice.Value = 0
        btnAdd.Text = "F9: ا&ضافه"
        txtOrderCode.Focus()
        ComputeDetailSums()
    End Sub

    Private Sub miActivatePayed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miActivatePayed.Click
        txtPayed.Focus()
        txtPayed.SelectAll()
    End Sub

    ''' <summary>
    ''' Focusing the button, for example by tabbing out of the code box, runs an add. The add sends
    ''' focus back to the code box.
    ''' </summary>
    Private Sub btnAdd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Enter
        btnAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' The previous number is saved before anything changes. A sale with lines is saved and becomes
    ''' the new "previous" in the labels, and then the sale first remembered is loaded. For example,
    ''' with previous 41 and current 42 holding 3 items, sale 42 is saved, the labels show 42 and
    ''' sale 41 opens.
    ''' </summary>
    Private Sub btnShowPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowPrev.Click
        Dim LastNumber As Integer = lblPrevNum.Value
        If lblCount.Value > 0 Then
            Dim ModifyType As Integer
            If SavePOS(ModifyType) Then
                SaveToDB()
                lblPrevNum.Value = txtNumber.Value
                lblPrevCount.Value = lblCount.Value
                lblPrevRial.Value = lblPayable.Value
            End If
        End If
        ' LoadRec's result is not checked, so a failed load leaves the form as it is.
        LoadRec(DataObj.GetIDByNumber(LastNumber), LastNumber)
    End Sub

    Private Sub miShowPrev_Click(sender As Object, e As EventArgs) Handles miShowPrev.Click
        btnShowPrev_Click(sender, e)
    End Sub

End Class
