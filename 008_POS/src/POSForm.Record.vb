' Runs a point-of-sale receipt window. It opens one receipt header row (ActiveRow) with its item
' rows in dsoPOS, shows the items in a grid, totals them, rounds the discount, and writes
' everything back through DataObj on save. ShowDialog creates DataObj and calls LoadRec. LoadRec
' checks for unsaved edits, permissions and locks, fills dsoPOS, then finds the header or adds a
' new numbered one before ShowData populates the controls. SavePOS copies control values into
' ActiveRow and SaveToDB persists them, after which LoadRec(-1) starts the next receipt.
' Permission bits in PublicValues.CurUser.Access.POS gate opening, viewing, adding, deleting,
' printing and editing throughout.
Imports AccWin
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Partial Public Class POSForm
    Inherits AccWin.AccTools.BaseForm

#Region "Form ShowDialog"
    ''' <summary>
    ''' Opens the form on a given receipt ID; without Edit permission it returns Cancel and shows
    ''' nothing. InitialID is read by the parameterless ShowDialog, which does the actual loading.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal MainID As Long) As DialogResult

        If CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Edit) = False Then Return DialogResult.Cancel

        If Me.DesignMode = False Then
            InitialID = MainID
            Return Me.ShowDialog()
        Else
        End If
    End Function

    ''' <summary>
    ''' Without Edit permission the form is not shown. The order matters here: DataObj must exist
    ''' and ActiveRow must be cleared before LoadRec, because LoadRec tests ActiveRow for unsaved
    ''' edits and calls DataObj to fill dsoPOS.
    ''' </summary>
    Public Overloads Function ShowDialog() As DialogResult
        If CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Edit) = False Then Return DialogResult.Cancel

        If Me.DesignMode = False Then
            Me.Cursor = Cursors.WaitCursor

            DataObj = New POSData
            ActiveRow = Nothing
            LoadRec(InitialID)

            Me.btnPrint.Enabled = CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Print)
            Me.btnDelete.Enabled = CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Delete)
            Me.btnNewCustomer.Enabled = CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.AddPerson)

            ' Newest item rows come first. The grid binds to the view itself, so the row filters
            ' set in LoadRec and ShowData decide which rows it shows.
            dsoPOS.ViwPOSDetail.DefaultView.Sort = " ID DESC "
            Me.grdMainAutoResize.DataMember = ""
            Me.grdMainAutoResize.DataSource = dsoPOS.ViwPOSDetail.DefaultView

            Common.SetSmallListComboBox(Me.cbUnit, AccTools.AccTypes.SmallListTypes.Unit)

            ' After the modal loop ends, headers still having no person (PersonTotalID = 0) are
            ' removed from the dataset. The loop relies on each Common.DeleteRow taking the row
            ' out of the filtered view; otherwise Count would never drop.
            Dim DResult As DialogResult = MyBase.ShowDialog
            dsoPOS.POSMain.DefaultView.RowFilter = "PersonTotalID = 0"
            Do While dsoPOS.POSMain.DefaultView.Count > 0
                Common.DeleteRow(dsoPOS.POSMain.DefaultView(0).Row)
            Loop
            ' Resetting InitialID makes a later parameterless ShowDialog start on a new receipt,
            ' and OldRow keeps the last header for the next ShowData.
            InitialID = -1
            OldRow = ActiveRow
            Return DResult
        Else
            Return DialogResult.Cancel
        End If
    End Function

    ''' <summary>
    ''' Exits early when txtDescription.Enabled already matches Enable, so that control's state is
    ''' used as the current mode. Print and new-customer buttons stay disabled without those
    ''' permissions even when Enable is True.
    ''' </summary>
    Private Sub EnableForm(Optional ByVal Enable As Boolean = True)
        If Me.txtDescription.Enabled = Enable Then Exit Sub

        Me.Panel2.Enabled = Enable
        Me.Panel5.Enabled = Enable
        Me.Panel6.Enabled = Enable
        Me.GroupBox2.Enabled = Enable

        Me.btnSave.Enabled = Enable
        Me.btnPrint.Enabled = Enable AndAlso CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Print)
        Me.btnDeletePOS.Enabled = Enable
        Me.btnNewCustomer.Enabled = Enable AndAlso CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.AddPerson)
        Me.btnReturn.Enabled = Enable
        Me.btnUser.Enabled = Enable
    End Sub

    Private Sub POSForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode = False Then
            Me.Cursor = Cursors.WaitCursor

            ' Both currency labels show the configured price unit, and description suggestions
            ' come from existing POSMain descriptions.
            Me.Label19.Text = AccTools.SharedData.AppConfig.Company.PriceUnit
            Me.lblToman.Text = AccTools.SharedData.AppConfig.Company.PriceUnit
            Me.txtDescription.AutoCompleteCustomSource = Common.GetList("POSMain", "Description", 1)
            Me.txtDiscont.Value = 0
            ' Tag holds the automatic rounding part of the discount. ComputeDetailSums adds back
            ' the old Tag before applying the new one, so it must start at 0.
            Me.txtDiscont.Tag = 0
            Me.txtPOS.Value = 0
            Me.txtPayed.Value = 0

            Me.Cursor = Cursors.Default
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Loads a receipt by ID, or starts a new one when no header comes back; Number is used only as
    ''' the first number when the table is empty. Returns False when the user keeps pending edits,
    ''' the receipt is locked, or a new receipt is needed without AddNew permission.
    ''' </summary>
    Private Function LoadRec(ByVal ID As Long, Optional ByVal Number As Long = -1) As Boolean
        ' Pending edits are detected only on a header that is still Unchanged: SavePOS copies the
        ' controls into it, and ModifyType 1 means the controls differed. Those copied values are
        ' rejected before asking, and any answer but Yes keeps the current receipt shown. SavePOS
        ' returns False when the grid has no items, so an empty receipt skips this check.
        If ActiveRow IsNot Nothing AndAlso ActiveRow.RowState = DataRowState.Unchanged Then
            Dim ModifyType As Integer
            If SavePOS(ModifyType) Then
                If ModifyType > 0 Then
                    ActiveRow.RejectChanges()
                    If DalsaTor.Show(FormName & " در حال ويرايش، ذخيره نشده است." & vbCrLf & vbCrLf & "آيا مي‌خواهيد تغييرات از بين بروند؟!", "خطر از بين رفتن تغييرات", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                        Return False
                    End If
                End If
            End If
        End If

        Dim Access As Boolean = False
        Access = CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.View)
        ' Users with View access, or any call for a new record (ID < 0), get the lock check and an
        ' editable form. Everyone else gets the data read-only with the form disabled.
        If Access OrElse (ID < 0) Then
            If DataObj.IsLocked(ID) Then
                DalsaTor.Show(FormName & " شماره " & DataObj.GetNumberByID(ID) & " در حال ويرايش توسط شخص ديگري است!", "استفاده همزمان")
                Return False
            Else
                DataObj.FillByID(ID, dsoPOS, True, False)
                EnableForm(True)
            End If
        Else
            DataObj.FillByID(ID, dsoPOS, False, False)
            EnableForm(False)
        End If
        ' The grid shows only this receipt's items and hides returned items (Status 1) unless
        ' cbShowReturned is checked; ShowData and btnDelete_Click repeat this same filter.
        dsoPOS.ViwPOSDetail.DefaultView.RowFilter = "MainID=" & ID
        If Me.cbShowReturned.Checked = False Then
            dsoPOS.ViwPOSDetail.DefaultView.RowFilter += " AND Status <> 1"
        End If

        If dsoPOS.POSMain.Count > 0 Then
            ' A receipt from another cash register (CashName differs from txtCashName) is shown
            ' read-only. A missing CashName is first filled with this register's name, which makes
            ' it match.
            ActiveRow = dsoPOS.POSMain.FindByID(ID)
            If ActiveRow.IsCashNameNull Then
                ActiveRow.CashName = Me.txtCashName.Text
            End If
            If ActiveRow.CashName.Trim <> Me.txtCashName.Text.Trim Then
                EnableForm(False)
            End If
        Else
            If CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.AddNew) = False Then Return False
            ActiveRow = Nothing
        End If
        IsNew = (ActiveRow Is Nothing)
        ' The new number is last + 1. When GetLastNumber returns 0, TmpNumber is 1, so
        ' LoadRecByNumber(500) starts numbering at 500; otherwise the passed Number is ignored.
        If IsNew Then
            Dim TmpNumber As Long = DataObj.GetLastNumber + 1
            If TmpNumber = 1 AndAlso Number > 0 Then TmpNumber = Number
            ActiveRow = dsoPOS.POSMain.AddPOSMainRow(0, 0, TmpNumber, Now, 0, 0, 0, 0, AccTools.SharedData.AppConfig.POS.POSDiscription.Trim, 0, False, 0, 0, Now, PublicValues.CurUser.ID, Now, 0, Me.txtCashName.Text, Nothing, Nothing, Nothing, "", False, PublicValues.CurUser.Title, "", Nothing, Nothing)
        End If

        ShowData()
        Return True
    End Function

    ''' <summary>
    ''' Copies ActiveRow into the controls and decorates the item rows for display; ShowingData
    ''' stays True until the end of this method.
    ''' </summary>
    Private Sub ShowData()
        Me.Text = AccTools.SharedData.AppConfig.POS.POSName.Trim
        Me.FormName = Me.Text
        Me.ShowingData = True

        Dim DetRow As dsAccounts.AccListRow
        ' OldRow falls back to this user's last receipt when nothing was kept from a previous
        ' session.
        If Me.OldRow Is Nothing Then
            Me.OldRow = DataObj.GetLastPOS(PublicValues.CurUser.ID)
        End If

        Me.epMain.SetError(Me.txtNumber, "")
        Me.epMain.SetError(Me.txtDayNumber, "")
        Me.epMain.SetError(Me.grdMainAutoResize, "")

        Me.btnDeletePOS.Enabled = (Me.IsNew = False)

        With Me.ActiveRow
            ToolTip1.SetToolTip(Me.btnUser, AccTools.Security.GetUserName(.Updater) & " ساعت " & .UpdateDate.ToShortTimeString & " " & New PersianDate(.UpdateDate).GetLongDate(3, False))
            Me.txtNumber.Value = .Number
            ' The day number is the count of receipts dated today plus one. It is built from the
            ' current clock, not the receipt's own date, so an older receipt also shows today's
            ' next number.
            Me.txtDayNumber.Value = DataObj.GetCountMain(" YEAR(Date) = " & Now.Year & _
                                                         " and Month(Date) = " & Now.Month & _
                                                         " and Day(Date) = " & Now.Day) + 1
            Me.lblDateTime.Text = New PersianDate(._Date).GetDateTime(True, False)

            Me.acPerson.SetSelected(.PersonTotalID, .PersonControlID, .PersonDetailID1, .PersonDetailID2)
            Me.txtDescription.Text = .Description.Trim

            ' Clears the item entry line so a loaded receipt starts ready for a new item code.
            btnNew_Click(Nothing, Nothing)
        End With

        dsoPOS.ViwPOSDetail.DefaultView.RowFilter = "MainID=" & ActiveRow.ID
        If Me.cbShowReturned.Checked = False Then
            dsoPOS.ViwPOSDetail.DefaultView.RowFilter += " AND Status <> 1"
        End If
        ' Item rows are taken through the header's relation, so this loop also updates returned
        ' rows that the filter hides.
        Dim DetRows() As dsPOS.ViwPOSDetailRow = ActiveRow.GetViwPOSDetailRows
        For Each ViwDetailRow As dsPOS.ViwPOSDetailRow In DetRows
            If ViwDetailRow.Status = 1 Then
                ViwDetailRow.ForeColor = Color.Red.ToArgb
            End If

            ' Title and code come from the shared account list. ChrW(8234) and ChrW(8235) are the
            ' Unicode left-to-right and right-to-left embedding marks, removed so the code text is
            ' plain.
            DetRow = AccTools.SharedData.FindAccListRow(ViwDetailRow.OrderTotalID, ViwDetailRow.OrderControlID, ViwDetailRow.OrderDetailID1, ViwDetailRow.OrderDetailID2, True, False)
            If DetRow IsNot Nothing Then
                ViwDetailRow.OrderTitle = DetRow.Title
                ViwDetailRow.OrderCode = DetRow.Code.Replace(ChrW(8234), "")
                ViwDetailRow.OrderCode = ViwDetailRow.OrderCode.Replace(ChrW(8235), "")

                ' Long codes are cut to the part after the last "-", but never to fewer than
                ' CodeLen characters. With CodeLen 4, "12-345678" gives LastDot 3, which is not
                ' above 9 - 4 = 5, so "345678" remains. "123456-78" gives LastDot 7, capped to 5,
                ' so "6-78" remains. A code with no "-" stays whole.
                If ViwDetailRow.OrderCode.Length > AccTools.SharedData.AppConfig.POS.CodeLen Then
                    Dim LastDot As Integer = ViwDetailRow.OrderCode.LastIndexOf("-") + 1
                    If LastDot > (ViwDetailRow.OrderCode.Length - AccTools.SharedData.AppConfig.POS.CodeLen) Then
                        LastDot = ViwDetailRow.OrderCode.Length - AccTools.SharedData.AppConfig.POS.CodeLen
                    End If
                    ViwDetailRow.OrderCode = ViwDetailRow.OrderCode.Substring(LastDot)
                End If
            End If
            If ViwDetailRow.IsStatusNull Then ViwDetailRow.Status = 0
            If ViwDetailRow.POSDetailRow.IsUnitNull = True Then ViwDetailRow.POSDetailRow.Unit = 0
            ' The unit name is found by selecting the unit value in cbUnit and reading its text,
            ' with a fallback label when nothing matches.
            Me.cbUnit.SelectedValue = ViwDetailRow.POSDetailRow.Unit
            If Me.cbUnit.Text <> "" Then
                ViwDetailRow.UnitName = Me.cbUnit.Text
            Else
                ViwDetailRow.UnitName = "واحد"
            End If
            ' AcceptChanges keeps these display-only edits from leaving the view row marked
            ' Modified.
            ViwDetailRow.AcceptChanges()
        Next

        ' IChangingSum brackets the direct writes to the amount boxes. The stored discount also
        ' becomes the Tag baseline, so ComputeDetailSums treats all of it as the automatic part
        ' when recomputing.
        Me.IChangingSum = True
        Me.txtDiscont.Value = ActiveRow.Discont
        Me.txtDiscont.Tag = ActiveRow.Discont
        Me.txtPOS.Value = ActiveRow.PayPOS
        Me.txtCash.Value = ActiveRow.PayCash
        Me.IChangingSum = False

        ComputeDetailSums()

        Me.txtOrderCode.Focus()
        Me.txtOrderCode.SelectAll()

        Me.ShowingData = False
    End Sub

    Private Function LoadRecByNumber(ByVal Number As Long) As Boolean
        Return LoadRec(DataObj.GetIDByNumber(Number), Number)
    End Function

    ''' <summary>
    ''' Holding Shift switches the return button to its return-from-return caption; the key and
    ''' mouse handlers below all keep this caption in step.
    ''' </summary>
    Private Sub DefDocument_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            Me.btnReturn.Text = "برگشت از &عودتي"
        Else
            Me.btnReturn.Text = "&عودتي"
        End If
    End Sub

    Private Sub DefDocument_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If My.Computer.Keyboard.ShiftKeyDown = True Then
            Me.btnReturn.Text = "برگشت از &عودتي"
        Else
            Me.btnReturn.Text = "&عودتي"
        End If

        ' BypassKey swallows exactly one KeyPress and then clears itself.
        If Me.BypassKey Then
            e.Handled = True
            Me.BypassKey = False
        End If
    End Sub

    Private Sub btnPrevNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevNum.Click
        GoPrev()
    End Sub

    Private Sub btnNextNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextNum.Click
        GoNext()
    End Sub

    ''' <summary>
    ''' Moves to the receipt with the previous number, or beeps when there is none.
    ''' </summary>
    Private Function GoPrev() As Boolean
        Dim PrevNumberID As Long = DataObj.GetPrevNumberID(ActiveRow.Number)
        If PrevNumberID > 0 Then
            LoadRec(PrevNumberID)
            Return True
        Else
            Tools.MultiBeep()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Past the last receipt it opens a new blank one, so it always reports success.
    ''' </summary>
    Private Function GoNext() As Boolean
        Dim NextNumberID As Long = DataObj.GetNextNumberID(ActiveRow.Number)
        If NextNumberID > 0 Then
            LoadRec(NextNumberID)
            Return True
        Else
            LoadRec(-1)
            Return True
        End If
    End Function
#End Region

#Region "Form KeyDown"
    Private Sub POSForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.Shift Then
            Me.btnReturn.Text = "برگشت از &عودتي"
        Else
            Me.btnReturn.Text = "&عودتي"
        End If
    End Sub

    Private Sub DocPOS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift Then
            Me.btnReturn.Text = "برگشت از &عودتي"
        Else
            Me.btnReturn.Text = "&عودتي"
        End If

        ' Ctrl+Left goes forward and Ctrl+Right goes back, matching a right-to-left layout.
        If e.KeyCode = Keys.Left AndAlso (e.Modifiers) = Keys.Control Then
            e.Handled = GoNext()
        ElseIf e.KeyCode = Keys.Right AndAlso (e.Modifiers) = Keys.Control Then
            e.Handled = GoPrev()
        ElseIf (e.KeyCode = Keys.Enter) Then                                                ' آمادگي ويرايش يا اضافه
            ' Enter in the item grid loads the selected item into the entry line for editing, and
            ' Insert there clears the entry line for a new item. Focus then returns to the grid.
            If (e.Handled AndAlso Me.lblTotalSum.ContainsFocus) OrElse (e.Handled = False And Me.grdMainAutoResize.ContainsFocus) Then
                btnGoList_Click(Nothing, Nothing)
                e.Handled = True
                Me.grdMainAutoResize.Focus()
            End If
        ElseIf (e.KeyCode = Keys.Insert) Then                                               ' براي اينکه بعد از ذخيره آمادگي ورود رکورد جديد را داشته باشد
            If (e.Handled AndAlso Me.lblTotalSum.ContainsFocus) OrElse (e.Handled = False And Me.grdMainAutoResize.ContainsFocus) Then
                btnNew_Click(Nothing, Nothing)
                e.Handled = True
                Me.grdMainAutoResize.Focus()
            End If
        End If
    End Sub

    Private Sub DocPOS_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If DataObj IsNot Nothing Then DataObj.Clear()
        If ActiveRow IsNot Nothing Then ActiveRow = Nothing
    End Sub
#End Region

#Region "Commands Buttons"
    ''' <summary>
    ''' Asks for confirmation only when items are shown and the form was not opened on a specific
    ''' receipt. Setting DialogResult to None keeps the dialog open.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click, miEnd.Click
        If dsoPOS.ViwPOSDetail.DefaultView.Count > 0 Then
            If (Me.InitialID = -1) Then
                If DalsaTor.Show("آيا از فرم ثبت " & FormName & " خارج مي‌شويد؟", "توجه", MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then
                    Me.DialogResult = DialogResult.None
                    Exit Sub
                End If
            End If
        End If
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the entry line and relabels btnAdd back to adding, undoing the edit mode set by
    ''' btnGoList_Click.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click, miNew.Click
        Me.txtOrderCode.Text = ""
        Me.acOrder.SetSelected(0, 0, 0, 0)

        Me.txtOrderCode.Focus()
        Me.btnAdd.Text = "F9: ا&ضافه"
    End Sub

    ''' <summary>
    ''' When the grid has focus, copies the selected item back into the entry line as its code
    ''' followed by a quantity part. Otherwise it only moves focus to the grid, so F5 first enters
    ''' the list and then edits.
    ''' </summary>
    Private Sub btnGoList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoList.Click, miGoList.Click
        If Me.grdMainAutoResize.Focused Then
            DetailRow = GetSelectedDetail()
            If DetailRow IsNot Nothing Then
                Dim QuantityText As String = DetailRow.Request.ToString
                ' Codes longer than CodeLen carry no quantity part.
                If DetailRow.OrderCode.Trim.Length > AccTools.SharedData.AppConfig.POS.CodeLen Then
                    QuantityText = ""
                Else
                    ' FixedDecimal writes the quantity as FixedLen integer characters, then
                    ' fraction digits up to ValueLen characters in total, with no decimal point.
                    ' With FixedLen 3, ValueLen 5 and Request 12.5, DotLen is 2, so Tools.Zeros(1)
                    ' goes in front. Len = 5 - 3 - 1 = 1 keeps the single fraction digit, and
                    ' Tools.Zeros fills the rest up to 5 characters.
                    If AccTools.SharedData.AppConfig.POS.FixedDecimal Then
                        '212.34
                        Dim DotLen As Integer = QuantityText.IndexOf(".")
                        If DotLen < 0 Then DotLen = QuantityText.Length

                        If DotLen > AccTools.SharedData.AppConfig.POS.FixedLen Then
                            DalsaTor.Show("طول قسمت صحيح مقدار «" & QuantityText & "» بيش از «" & AccTools.SharedData.AppConfig.POS.FixedLen & "» رقم است. ارقام از سمت چپ حذف شدند.")
                            ' An integer part longer than FixedLen loses its leftmost digits after
                            ' a warning.
                            QuantityText = QuantityText.Substring(DotLen - AccTools.SharedData.AppConfig.POS.FixedLen)
                        ElseIf DotLen < AccTools.SharedData.AppConfig.POS.FixedLen Then
                            QuantityText = Tools.Zeros(AccTools.SharedData.AppConfig.POS.FixedLen - DotLen) & QuantityText
                        End If
                        DotLen = AccTools.SharedData.AppConfig.POS.FixedLen   ' Exit of fixed length from first part of decimal

                        ' Len is the number of fraction digits present, capped at the room left
                        ' after the integer part. Zero or less means there is no fraction, so the
                        ' remaining room is filled entirely.
                        Dim Len As String = QuantityText.Length - DotLen - 1
                        If CDbl(Len) > AccTools.SharedData.AppConfig.POS.ValueLen - DotLen Then
                            Len = AccTools.SharedData.AppConfig.POS.ValueLen - DotLen
                        End If
                        If CDbl(Len) <= 0 Then
                            QuantityText = QuantityText.Substring(0, DotLen) & Tools.Zeros(AccTools.SharedData.AppConfig.POS.ValueLen - DotLen)
                        Else
                            QuantityText = QuantityText.Substring(0, DotLen) & QuantityText.Substring(DotLen + 1, CInt(Len))
                        End If
                        If QuantityText.Length > AccTools.SharedData.AppConfig.POS.ValueLen Then
                            DalsaTor.Show("طول عدد بيش از حداكثر تعداد ارقام پيش بيني شده است.")
                            QuantityText = QuantityText.Substring(0, QuantityText.Length)
                        ElseIf QuantityText.Length < AccTools.SharedData.AppConfig.POS.ValueLen Then
                            QuantityText &= Tools.Zeros(AccTools.SharedData.AppConfig.POS.ValueLen - QuantityText.Length)
                        End If
                    End If
                End If
                Me.txtOrderCode.Text = DetailRow.OrderCode & QuantityText
                ' Also restores account, price and unit; a unit name missing from cbUnit falls
                ' back to the global default unit.
                Me.acOrder.SetSelected(DetailRow.OrderTotalID, DetailRow.OrderControlID, DetailRow.OrderDetailID1, DetailRow.OrderDetailID2)
                Me.txtNetPrice.Value = DetailRow.NetPrice
                If DetailRow.IsUnitNameNull Then DetailRow.UnitName = "واحد"    ' جاهايي قرار ندارد به خاطر اشکال و يا عدم ارتباط پيدانشده است. پس در اينجا مقدار مناسب گرفته اند
                Me.cbUnit.SelectedIndex = Me.cbUnit.FindStringExact(DetailRow.UnitName)
                If Me.cbUnit.SelectedIndex < 0 Then Me.cbUnit.SelectedValue = AccTools.SharedData.AppConfig.Global.DefaultUnit

                ' The chosen unit is written back as the global default, so it carries over to
                ' later items.
                AccTools.SharedData.AppConfig.Global.DefaultUnit = Me.cbUnit.SelectedValue

                ' btnAdd now reads as correcting the selected item; btnNew_Click sets it back.
                Me.btnAdd.Text = "F9: ا&صلاح"

                Me.txtOrderCode.Focus()
                Me.txtOrderCode.SelectAll()
            End If
        Else
            Me.grdMainAutoResize.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The F5 captions show whether it will edit the selected item (grid focused) or move into the
    ''' list.
    ''' </summary>
    Private Sub grdMainAutoResize_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainAutoResize.Enter
        Me.btnGoList.Text = "F5: اص&لاح كالاي انتخاب شده"
        Me.miGoList.Text = "اصلاح كالاي انتخاب شده"
    End Sub

    Private Sub grdMainAutoResize_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainAutoResize.Leave
        Me.btnGoList.Text = "F5: &ليست فعال شود"
        Me.miGoList.Text = "ليست فعال شود"
    End Sub

    ''' <summary>
    ''' Removes the selected item after confirmation. Both the underlying POSDetail row and its view
    ''' row are deleted, and DetailRow is cleared if it pointed at that row. Totals are then
    ''' recomputed and the dataset saved at once through SaveToDBDeleted, without copying the header
    ''' controls first.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click, miDelete.Click
        Dim ViewDetailRow As dsPOS.ViwPOSDetailRow = GetSelectedDetail()
        If ViewDetailRow IsNot Nothing Then
            If DalsaTor.Show("شما در حال حذف <RED><B>" & ViewDetailRow.OrderTitle & "</B></RED> از " & FormName & " هستيد." & vbCrLf & vbCrLf & "آيا مطمئن هستيد؟", "خطر حذف", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
            If ViewDetailRow Is DetailRow Then DetailRow = Nothing
            Common.DeleteRow(ViewDetailRow.POSDetailRow)
            Common.DeleteRow(ViewDetailRow)
            ComputeDetailSums()

            SaveToDBDeleted()
            ' Reapplies the usual item filter after the deletion.
            dsoPOS.ViwPOSDetail.DefaultView.RowFilter = "MainID=" & ActiveRow.ID
            If Me.cbShowReturned.Checked = False Then
                dsoPOS.ViwPOSDetail.DefaultView.RowFilter += " AND Status <> 1"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps the current row within the view. Delete and Edit are enabled only when a non-empty
    ''' list has a current row, and Delete also needs Delete permission.
    ''' </summary>
    Private Sub grdMainAutoResize_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMainAutoResize.Paint
        If (dsoPOS.ViwPOSDetail.DefaultView.Count > 0) AndAlso _
        (grdMainAutoResize.CurrentRowIndex >= 0) Then

            If (grdMainAutoResize.CurrentRowIndex > dsoPOS.ViwPOSDetail.DefaultView.Count) Then
                grdMainAutoResize.CurrentCell = grdMainAutoResize.Rows(dsoPOS.ViwPOSDetail.DefaultView.Count - 1).Cells(Me.grdMainAutoResize.FirstColumn)
            End If

            Me.btnDelete.Enabled = CBool(PublicValues.CurUser.Access.POS And AccTools.Security.AccessLev.Delete)
            Me.btnGoList.Enabled = True
        Else
            Me.btnDelete.Enabled = False
            Me.btnGoList.Enabled = False
        End If
    End Sub

    Private Sub grdMainAutoResize_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainAutoResize.DoubleClick
        If sender Is Me.grdMainAutoResize Then
            Dim hti As DataGridView.HitTestInfo = Me.grdMainAutoResize.HitTest(Me.grdMainAutoResize.PointToClient(Control.MousePosition).X, _
                Me.grdMainAutoResize.PointToClient(Control.MousePosition).Y)

            ' Double-clicks outside a cell, or on a column bound to "selected", are ignored.
            If hti.Type <> DataGridViewHitTestType.Cell OrElse Me.grdMainAutoResize.Columns(hti.ColumnIndex).DataPropertyName.ToLower = "selected" Then
                Exit Sub
            End If

        End If

        If Me.grdMainAutoResize.CurrentRowIndex >= 0 Then
            DetailRow = GetSelectedDetail()
            btnGoList_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The grid is bound to a DataView, so the bound item is a DataRowView whose Row is the typed
    ''' detail row; returns Nothing when the grid has no current row.
    ''' </summary>
    Public Function GetSelectedDetail() As dsPOS.ViwPOSDetailRow
        If Me.grdMainAutoResize.CurrentRow IsNot Nothing Then
            Return Me.grdMainAutoResize.CurrentRow.DataBoundItem.ROW
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Sums TotalPrice over rows in the current view, skipping returned ones, into lblTotalSum. It
    ''' then adjusts the discount so that total minus discount lands on a multiple of
    ''' 10^HundredValue.
    ''' </summary>
    Private Sub ComputeDetailSums()
        Dim TotalCount As Decimal = 0
        Dim TotalSum As Decimal = 0

        Dim Enu As IEnumerator = dsoPOS.ViwPOSDetail.DefaultView.GetEnumerator
        While Enu.MoveNext
            Dim DetailViewRow As dsPOS.ViwPOSDetailRow = DirectCast(Enu.Current, DataRowView).Row

            If DetailViewRow.Status = 1 Then Continue While

            TotalCount += DetailViewRow.Request
            TotalSum += DetailViewRow.TotalPrice
        End While
        Me.lblTotalSum.Value = TotalSum

        ' TmpDiscont adds the previous automatic rounding (Tag) back, leaving total minus the
        ' manual part of the discount. Example with HundredValue 3, a total of 12,345 and no
        ' discount: TmpDiscont is 12,345, whose remainder 345 is not zero.
        Dim TmpDiscont As Decimal = (Me.lblTotalSum.Value - Me.txtDiscont.Value)
        If Me.txtDiscont.Tag IsNot Nothing Then TmpDiscont += Me.txtDiscont.Tag
        If CDbl(TmpDiscont) Mod 10 ^ AccTools.SharedData.AppConfig.POS.HundredValue > 0 Then  ' If is not zero (For '000 and so on)
            Dim TmpHundred As Decimal
            ' With HundredDiscont the remainder becomes discount, so 12,345 drops to 12,000.
            ' Otherwise the total rounds to the nearest multiple with banker's rounding: 12,345
            ' still gives 345, but 12,678 rounds to 13,000 and gives -322, a negative discount
            ' that raises the amount.
            If AccTools.SharedData.AppConfig.POS.HundredDiscont Then
                TmpHundred = CDbl(TmpDiscont) Mod 10 ^ AccTools.SharedData.AppConfig.POS.HundredValue
            Else  ' کنترل گذاشتن تخفيف براي 1000تومان (کنترل تو 1000 يا 2000  طرف گرد شود)
                TmpHundred = TmpDiscont - Math.Round(TmpDiscont / CDec(10 ^ AccTools.SharedData.AppConfig.POS.HundredValue), MidpointRounding.ToEven) * CDec(10 ^ AccTools.SharedData.AppConfig.POS.HundredValue)
            End If
            ' Only the change in the automatic part is applied, and Tag remembers the new part for
            ' the next run. When the remainder is already zero, neither value is touched.
            Me.txtDiscont.Value += (TmpHundred - Me.txtDiscont.Tag)
            Me.txtDiscont.Tag = TmpHundred
        End If
        ' lblCount counts rows in the view, so it includes returned items when cbShowReturned is
        ' checked.
        Me.lblCount.Value = dsoPOS.ViwPOSDetail.DefaultView.Count
    End Sub

    ''' <summary>
    ''' A receipt is valid only when the item view has at least one row. Totals are refreshed first
    ''' so that saving uses current figures.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim IsValid As Boolean = True
        Me.ComputeDetailSums()
        Me.epMain.SetError(Me.grdMainAutoResize, "")

        If dsoPOS.ViwPOSDetail.DefaultView.Count <= 0 Then
            Me.epMain.SetError(Me.grdMainAutoResize, "كالا(ها) را مشخص نماييد")
            IsValid = False
        Else
            Me.epMain.SetError(Me.grdMainAutoResize, "")
        End If

        Return IsValid
    End Function

    ''' <summary>
    ''' The two saves differ only in the second flag passed to DataObj.Save; the True form is used
    ''' right after an item is deleted.
    ''' </summary>
    Private Sub SaveToDB()
        DataObj.Save(dsoPOS, False, False)
    End Sub

    Private Sub SaveToDBDeleted()
        DataObj.Save(dsoPOS, True, False)
    End Sub

    ''' <summary>
    ''' Copies control values into ActiveRow, writing a field only when it differs so an untouched
    ''' row stays Unchanged. ModifyType becomes 1 when those copies changed the row, and it is
    ''' measured before the date, cash name, updater and person name are written. On failed
    ''' validation it copies nothing and returns False.
    ''' </summary>
    Private Function SavePOS(Optional ByRef ModifyType As Integer = 0) As Boolean
        ModifyType = 0
        If ValidateForm() Then
            With Me.ActiveRow
                ' When no person is selected, all four person keys are cleared to 0.
                If acPerson.SelectedRow Is Nothing Then
                    If ActiveRow.PersonTotalID <> 0 Then ActiveRow.PersonTotalID = 0
                    If ActiveRow.PersonControlID <> 0 Then ActiveRow.PersonControlID = 0
                    If ActiveRow.PersonDetailID1 <> 0 Then ActiveRow.PersonDetailID1 = 0
                    If ActiveRow.PersonDetailID2 <> 0 Then ActiveRow.PersonDetailID2 = 0
                Else
                    With DirectCast(acPerson.SelectedRow, dsAccounts.AccListRow)
                        If ActiveRow.PersonTotalID <> .TotalID Then ActiveRow.PersonTotalID = .TotalID
                        If ActiveRow.PersonControlID <> .ControlID Then ActiveRow.PersonControlID = .ControlID
                        If ActiveRow.PersonDetailID1 <> .DetailID1 Then ActiveRow.PersonDetailID1 = .DetailID1
                        If ActiveRow.PersonDetailID2 <> .DetailID2 Then ActiveRow.PersonDetailID2 = .DetailID2
                    End With
                End If

                ' The description is normalized through Language.StandardText, with digit shapes
                ' set by config, and the box then shows the normalized text.
                If Me.txtDescription.Text.Trim <> Language.StandardText(Me.txtDescription.Text.Trim, False, AccTools.SharedData.AppConfig.Global.ChangeDigitShapes) Then
                    Me.txtDescription.Text = Language.StandardText(Me.txtDescription.Text.Trim, False, AccTools.SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
                If .Description.Trim <> Me.txtDescription.Text.Trim Then .Description = Me.txtDescription.Text.Trim
                If .Discont <> Me.txtDiscont.Value Then .Discont = Me.txtDiscont.Value
                If .PayPOS <> Me.txtPOS.Value Then .PayPOS = Me.txtPOS.Value
                If .PayCash <> Me.txtCash.Value Then .PayCash = Me.txtCash.Value

                If .RowState <> DataRowState.Unchanged Then ModifyType = 1
                ' A new receipt takes the current time as its date when saved.
                If Me.IsNew Then
                    If ._Date <> Now Then ._Date = Now
                End If
                .CashName = Me.txtCashName.Text
                ' Modified rows are stamped with the current time and user.
                If ActiveRow.RowState <> DataRowState.Unchanged Then
                    If .UpdateDate <> Now Then .UpdateDate = Now
                    If .Updater <> PublicValues.CurUser.ID Then .Updater = PublicValues.CurUser.ID
                End If
                If ActiveRow.IsPersonNameNull OrElse ActiveRow.PersonName <> acPerson.txtTitle.Text.Trim Then
                    ActiveRow.PersonName = acPerson.txtTitle.Text.Trim
                End If
            End With
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' After a successful copy, it writes to the database and opens the print dialog for the saved
    ''' header. It then keeps that receipt's number, item count and payable amount in the "previous"
    ''' labels and starts a new receipt.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, miSave.Click
        Dim ModifyType As Integer
        If SavePOS(ModifyType) Then
            SaveToDB()
            Dim DocPrint As New POSPrint
            DocPrint.ShowDialog(ActiveRow, False, True)
            DocPrint.Dispose()

            lblPrevNum.Value = txtNumber.Value
            lblPrevCount.Value = lblCount.Value
            lblPrevRial.Value = lblPayable.Value

            LoadRec(-1)
        End If
    End Sub

#End Region

End Class
