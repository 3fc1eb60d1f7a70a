' Lets the user view and edit the supplementary contact record (an AccPersonInfoRow) for one
' account in the shared dsoAccounts dataset, in a modal dialog. The caller uses Show, which stores
' the account ID and type, sets every input's read-only or enabled state, and opens the dialog.
' Its Load handler then finds or creates the row through LoadData and copies it into the controls
' through FillDataEntry. On update, SaveDataEntry writes the controls back into that same row, or
' the row is deleted if the main contact fields are all blank and the user agrees. Only the
' in-memory row changes; no database call is made here.
Imports AccWinData

Public Class AccPersonInfo

    ''' <summary>
    ''' The row being edited. It is set by LoadData during Load and read by FillDataEntry,
    ''' SaveDataEntry and btnShowImages_Click, and it is Nothing until Load runs.
    ''' </summary>
    Dim ActiveRow As dsAccounts.AccPersonInfoRow
    ''' <summary>
    ''' Untyped account ID from Show. LoadData both converts it with CLng and concatenates it into
    ''' filter text, so it must hold a numeric value.
    ''' </summary>
    Dim _AccRow
    ''' <summary>
    ''' The Type key of the row, also used by btnShowImages_Click to pick the account table: 0
    ''' AccTotal, 1 AccControl, 2 AccDetail.
    ''' </summary>
    Dim _AccType As Short

    ''' <summary>
    ''' Callers must open the form through this method, not plain ShowDialog, because _AccRow and
    ''' _AccType must be set before Load calls LoadData. With Enabled False every input is locked
    ''' and btnUpdate is disabled, so nothing can be saved. Returns OK after an update or delete,
    ''' and Cancel from the cancel path.
    ''' </summary>
    Public Overloads Function Show(ByVal Row As Object, ByVal AccType As Short, ByVal AccTitle As String, ByVal AccCode As String, ByVal Enabled As Boolean) As DialogResult
        lblAccount.Text = AccTitle
        lblCode.Text = AccCode
        _AccRow = Row
        _AccType = AccType
        txtName.ReadOnly = Not Enabled
        txtCode.ReadOnly = Not Enabled
        pnlCountry.Enabled = Enabled
        pnlCompanyType.Enabled = Enabled
        pnlRealOrCompany.Enabled = Enabled
        pnlGroupType.Enabled = Enabled
        acVizitor.ReadOnly = Not Enabled
        txtVizitorPercent.ReadOnly = Not Enabled
        txtDiscontPercent.ReadOnly = Not Enabled
        txtTel1.ReadOnly = Not Enabled
        txtTel2.ReadOnly = Not Enabled
        txtMobile.ReadOnly = Not Enabled
        txtFinancialCode.ReadOnly = Not Enabled
        txtMelliID.ReadOnly = Not Enabled
        txtFax.ReadOnly = Not Enabled
        txtAddress.ReadOnly = Not Enabled
        txtEmail.ReadOnly = Not Enabled
        txtCodePosti.ReadOnly = Not Enabled
        txtCodeSabt.ReadOnly = Not Enabled
        txtWeb.ReadOnly = Not Enabled
        txtMaxCredit.ReadOnly = Not Enabled
        txtDescription.ReadOnly = Not Enabled
        btnNoCreditControl.Enabled = Enabled
        txtBranch.ReadOnly = Not Enabled
        ' Shows the configured company price unit wrapped in parentheses.
        Label11.Text = "(" & SharedData.AppConfig.Company.PriceUnit & ")"
        ' The city list is rebuilt on every Show and used as txtCity's autocomplete source.
        Dim Cities As New AutoCompleteStringCollection
        Common.LoadCities(Cities)
        txtCity.AutoCompleteCustomSource = Cities
        btnUpdate.Enabled = Enabled
        Return Me.ShowDialog()
    End Function

    ''' <summary>
    ''' Skipped in the designer. LoadData must run before FillDataEntry, because FillDataEntry reads
    ''' the ActiveRow that LoadData sets.
    ''' </summary>
    Private Sub AccPersonInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            Me.Cursor = Cursors.WaitCursor
            Me.Location = SharedData.AppConfig.AccPersonInfo.Location
            LoadData()
            FillDataEntry()
            txtAddress.Focus()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Saves the window position to config. Moves while no control is active are not saved, and
    ''' neither are positions while the form is minimized or maximized.
    ''' </summary>
    Private Sub AccPersonInfo_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        If Not Me.ActiveControl Is Nothing Then
            If Me.WindowState = FormWindowState.Normal Then
                SharedData.AppConfig.AccPersonInfo.Location = Me.Location
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes without calling SaveDataEntry, so edits in the controls are not copied into the row.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FillPersonInfo(ByVal Type As Integer, ByVal AccID As Long)
        If Not SharedData.dsoAccounts.AccPersonInfo.Select("Type=" & Type & " AND AccID=" & AccID).Length > 0 Then
        End If
    End Sub

    ''' <summary>
    ''' Filters the shared table's DefaultView to this Type and AccID. For example, _AccType 2 and
    ''' _AccRow 15 give "(Type=2) AND (AccID=15)". The filter stays on the shared view after this
    ''' form closes. If nothing matches, a new row is added with blank strings, zero numbers, the
    ''' current time and the current user's ID.
    ''' </summary>
    Private Sub LoadData()
        FillPersonInfo(_AccType, CLng(_AccRow))
        SharedData.dsoAccounts.AccPersonInfo.DefaultView.RowFilter = "(Type=" & _AccType & ") AND (AccID=" & _AccRow & ")"
        If SharedData.dsoAccounts.AccPersonInfo.DefaultView.Count = 0 Then
            ' Constraints are off while the row is added with zero IDs. Those IDs are replaced by
            ' nulls before constraints are turned back on, so the check on re-enabling runs
            ' against the nulled row.
            SharedData.dsoAccounts.EnforceConstraints = False
            ActiveRow = SharedData.dsoAccounts.AccPersonInfo.AddAccPersonInfoRow(CByte(_AccType), CLng(_AccRow), "", "", "", "", "", "", 0D, "", "", Now, PublicValues.CurUser.ID, "", "", "", "", 0L, 0L, True, True, 1, 1, 0L, 0L, 0L, 0L, 0L, "", "", 0.0, 0L, 0L, 0L, 0L, 0.0, "0000")
            ActiveRow.SetVizitorTotalIDNull()
            ActiveRow.SetVizitorControlIDNull()
            ActiveRow.SetVizitorDetailID1Null()
            ActiveRow.SetVizitorDetailID2Null()
            ActiveRow.SetTotalIDNull()
            ActiveRow.SetControlIDNull()
            ActiveRow.SetDetailID1Null()
            ActiveRow.SetDetailID2Null()
            SharedData.dsoAccounts.EnforceConstraints = True
            ' A null MaxCredit means no credit limit, and FillDataEntry shows the marker text for
            ' it.
            ActiveRow.SetMaxCreditNull()
            ' In locked mode, Show has made txtTel1 read-only, so a missing record is not offered
            ' for editing. The attached-files viewer opens and the form closes, while the row
            ' added above stays in the table.
            If txtTel1.ReadOnly Then
                btnShowImages.PerformClick()
                Me.Close()
            End If
        Else
            ' If several rows match, the last one in the view is edited.
            ActiveRow = CType(SharedData.dsoAccounts.AccPersonInfo.DefaultView(SharedData.dsoAccounts.AccPersonInfo.DefaultView.Count - 1).Row, dsAccounts.AccPersonInfoRow)
        End If
    End Sub

    ''' <summary>
    ''' Maps the four radio buttons to codes 1 to 4. The getter returns 2 when none is checked, and
    ''' the setter checks rbPrivate for any code outside 1 to 4. A stored 7 is therefore saved back
    ''' as 2.
    ''' </summary>
    Public Property CompanyType() As Integer
        Get
            If rbState.Checked Then
                Return 1
            ElseIf rbPrivate.Checked Then
                Return 2
            ElseIf rbSemiPrivate.Checked Then
                Return 3
            ElseIf rbOther.Checked Then
                Return 4
            Else
                Return 2
            End If
        End Get
        Set(ByVal value As Integer)
            Select Case value
                Case 1
                    rbState.Checked = True
                Case 2
                    rbPrivate.Checked = True
                Case 3
                    rbSemiPrivate.Checked = True
                Case 4
                    rbOther.Checked = True
                Case Else
                    rbPrivate.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Maps the five radio buttons to codes 1 to 5. When none is checked the getter returns 2, but
    ''' the setter sends unknown codes to rbOtherGroup. A stored 0 is therefore shown as the other
    ''' group and saved back as 5.
    ''' </summary>
    Public Property GroupType() As Integer
        Get
            If rbIdustrial.Checked Then
                Return 1
            ElseIf rbGuild.Checked Then
                Return 2
            ElseIf rbCommerical.Checked Then
                Return 3
            ElseIf rbDelegate.Checked Then
                Return 4
            ElseIf rbOtherGroup.Checked Then
                Return 5
            Else
                Return 2
            End If
        End Get
        Set(ByVal value As Integer)
            Select Case value
                Case 1
                    rbIdustrial.Checked = True
                Case 2
                    rbGuild.Checked = True
                Case 3
                    rbCommerical.Checked = True
                Case 4
                    rbDelegate.Checked = True
                Case 5
                    rbOtherGroup.Checked = True
                Case Else
                    rbOtherGroup.Checked = True
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Copies the controls into ActiveRow and does nothing if there is no row. Name, Address and
    ''' Description go through StandardText using the global ChangeDigitShapes setting. Phone-like
    ''' fields go through StandardText with both flags False and then ReversNumFromStandardText.
    ''' </summary>
    Private Sub SaveDataEntry()
        If ActiveRow Is Nothing Then Return
        With ActiveRow
            .Type = CByte(_AccType)
            .Name = DorraTia.Language.StandardText(txtName.Text, False, SharedData.AppConfig.[Global].ChangeDigitShapes)
            .Code = DorraTia.Language.ReversNumFromStandardText(txtCode.Text.Trim)
            .InIran = rbIran.Checked
            .City = Common.GetShahrCode(txtCity.Text)
            ' CLng(Nothing) is 0, so a country combo with no selection stores 0.
            ' cbCountry_Validating keeps typed text limited to the list items.
            .Country = CLng(cbCountry.SelectedValue)
            .RealOrCompany = rbReal.Checked
            .CompanyType = CompanyType
            .GroupType = GroupType
            .OtherGroupType = CLng(cbOperation.SelectedValue)
            ' Only positive ID parts are copied, so a zero part is stored as null.
            If Not acVizitor.SelectedRow Is Nothing Then
                With CType(acVizitor.SelectedRow, dsAccounts.AccListRow)
                    If .TotalID > 0 Then ActiveRow.VizitorTotalID = .TotalID Else ActiveRow.SetVizitorTotalIDNull()
                    If .ControlID > 0 Then ActiveRow.VizitorControlID = .ControlID Else ActiveRow.SetVizitorControlIDNull()
                    If .DetailID1 > 0 Then ActiveRow.VizitorDetailID1 = .DetailID1 Else ActiveRow.SetVizitorDetailID1Null()
                    If .DetailID2 > 0 Then ActiveRow.VizitorDetailID2 = .DetailID2 Else ActiveRow.SetVizitorDetailID2Null()
                End With
            Else
                .SetVizitorTotalIDNull()
                .SetVizitorControlIDNull()
                .SetVizitorDetailID1Null()
                .SetVizitorDetailID2Null()
            End If
            ' The numeric controls' Decimal values are stored as Double.
            .VizitorPercent = Convert.ToDouble(txtVizitorPercent.Value)
            .DiscontPercent = Convert.ToDouble(txtDiscontPercent.Value)
            .Address = DorraTia.Language.StandardText(txtAddress.Text, False, SharedData.AppConfig.[Global].ChangeDigitShapes)
            .Tel1 = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(txtTel1.Text, False, False))
            .Tel2 = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(txtTel2.Text, False, False))
            .Mobile = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(txtMobile.Text, False, False))
            .FinancialCode = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(txtFinancialCode.Text, False, False))
            .MelliID = DorraTia.Language.ReversNumFromStandardText(txtMelliID.Text)
            .Fax = DorraTia.Language.ReversNumFromStandardText(DorraTia.Language.StandardText(txtFax.Text, False, False))
            .Email = DorraTia.Language.ReversNumFromStandardText(txtEmail.Text)
            .CodePosti = DorraTia.Language.ReversNumFromStandardText(txtCodePosti.Text)
            .Web = DorraTia.Language.ReversNumFromStandardText(txtWeb.Text)
            .CodePosti = DorraTia.Language.ReversNumFromStandardText(txtCodePosti.Text)
            .CodeSabt = DorraTia.Language.ReversNumFromStandardText(txtCodeSabt.Text)
            .Branch = DorraTia.Language.ReversNumFromStandardText(txtBranch.Text)
            ' NumberStyles.Number accepts group separators and a sign. Under a culture whose group
            ' separator is a comma, "1,500,000" is stored as 1500000. Any parse failure, including
            ' the marker text or empty text, stores null, meaning no limit.
            Try
                .MaxCredit = Long.Parse(txtMaxCredit.Text, Globalization.NumberStyles.Number)
            Catch ex As Exception
                .SetMaxCreditNull()
            End Try
            ' Blank descriptions are stored as null rather than as empty text.
            If txtDescription.Text.Trim = String.Empty Then
                .SetDescriptionNull()
            Else
                .Description = DorraTia.Language.StandardText(txtDescription.Text, False, SharedData.AppConfig.[Global].ChangeDigitShapes)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the controls from ActiveRow, the reverse of SaveDataEntry. Null text columns become
    ''' empty text. For Country and OtherGroupType, a null or non-positive value leaves the combo's
    ''' selection unchanged.
    ''' </summary>
    Private Sub FillDataEntry()
        If ActiveRow Is Nothing Then Return
        With ActiveRow
            txtName.Text = .Name
            txtCode.Text = .Code.Trim
            If .InIran Then
                rbIran.Checked = True
            Else
                rbCountry.Checked = True
            End If
            ' A city of 0 or null clears the box. Otherwise the code is turned into display text
            ' by GetShahrOstan.
            If .IsCityNull OrElse Not .City > 0 Then
                txtCity.Text = ""
            Else
                txtCity.Text = Common.GetShahrOstan(.City)
            End If
            If .IsCountryNull OrElse Not .Country > 0 Then
            Else
                cbCountry.SelectedValue = .Country
            End If
            If .IsOtherGroupTypeNull OrElse Not .OtherGroupType > 0 Then
            Else
                cbOperation.SelectedValue = .OtherGroupType
            End If
            If .RealOrCompany Then
                rbReal.Checked = True
            Else
                rbCompany.Checked = True
            End If
            ' Goes through the property setters, so out-of-range codes fall back as those setters
            ' define.
            CompanyType = .CompanyType
            GroupType = .GroupType
            ' A null VizitorTotalID clears the marketer selection, and null lower parts are read
            ' as 0. All-zero IDs clear the marketer selection.
            If .IsVizitorTotalIDNull Then
                acVizitor.SetSelected(0, 0, 0, 0)
            Else
                acVizitor.SetSelected(.VizitorTotalID, If(.IsNull("VizitorControlID"), 0, .VizitorControlID), If(.IsNull("VizitorDetailID1"), 0, .VizitorDetailID1), If(.IsNull("VizitorDetailID2"), 0, .VizitorDetailID2))
            End If
            ' Null percentages are replaced by 0 in the row itself, not only in the control, so
            ' the row changes even when it is only viewed.
            If .IsVizitorPercentNull Then .VizitorPercent = 0
            txtVizitorPercent.Value = CDec(.VizitorPercent)
            If .IsDiscontPercentNull Then .DiscontPercent = 0
            txtDiscontPercent.Value = CDec(.DiscontPercent)
            If .IsAddressNull Then
                txtAddress.Text = String.Empty
            Else
                txtAddress.Text = .Address.Trim
            End If
            If .IsTel1Null Then
                txtTel1.Text = String.Empty
            Else
                txtTel1.Text = .Tel1.Trim
            End If
            If .IsTel2Null Then
                txtTel2.Text = String.Empty
            Else
                txtTel2.Text = .Tel2.Trim
            End If
            If .IsMobileNull Then
                txtMobile.Text = String.Empty
            Else
                txtMobile.Text = .Mobile.Trim
            End If
            If .IsFinancialCodeNull Then
                txtFinancialCode.Text = String.Empty
            Else
                txtFinancialCode.Text = .FinancialCode.Trim
            End If
            If .IsMelliIDNull Then
                txtMelliID.Text = String.Empty
            Else
                txtMelliID.Text = .MelliID.Trim
            End If
            If .IsFaxNull Then
                txtFax.Text = String.Empty
            Else
                txtFax.Text = .Fax.Trim
            End If
            If .IsEmailNull Then
                txtEmail.Text = String.Empty
            Else
                txtEmail.Text = .Email.Trim
            End If
            If .IsCodePostiNull Then
                txtCodePosti.Text = String.Empty
            Else
                txtCodePosti.Text = .CodePosti.Trim
            End If
            If .IsWebNull Then
                txtWeb.Text = String.Empty
            Else
                txtWeb.Text = .Web.Trim
            End If
            If .IsCodePostiNull Then
                txtCodePosti.Text = String.Empty
            Else
                txtCodePosti.Text = .CodePosti.Trim
            End If
            If .IsCodeSabtNull Then
                txtCodeSabt.Text = String.Empty
            Else
                txtCodeSabt.Text = .CodeSabt.Trim
            End If
            txtBranch.Text = .Branch.Trim
            ' Uses the same marker text as btnNoCreditControl. Saving it fails the parse in
            ' SaveDataEntry, so null round-trips as null.
            If .IsMaxCreditNull Then
                txtMaxCredit.Text = "«عدم كنترل»"
            Else
                txtMaxCredit.Text = CStr(.MaxCredit)
            End If
            If .IsDescriptionNull Then
                txtDescription.Text = String.Empty
            Else
                txtDescription.Text = .Description.Trim
            End If
        End With
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' The delete prompt appears only when all five fields (MelliID, Address, Tel1, Mobile and
        ' Name) are blank after trimming.
        If txtMelliID.Text.Trim.Length = 0 AndAlso txtAddress.Text.Trim.Length = 0 AndAlso txtTel1.Text.Trim.Length = 0 AndAlso txtMobile.Text.Trim.Length = 0 AndAlso txtName.Text.Trim.Length = 0 Then
            If DorraTia.DalsaTor.Show("آدرس، تلفن، همراه، نام و شناسه/کد ملی خالی است." & vbCrLf & vbCrLf & "آیا اطلاعات تكمیلی حذف شود؟", "توجه", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Setting DialogResult on a modal form closes it, so the Yes path ends the dialog
                ' without Close. Answering No falls through to a normal save.
                Me.DialogResult = DialogResult.OK
                ActiveRow.Delete()
                Return
            End If
        End If
        ' Saves before setting OK, so the caller sees the row already updated.
        SaveDataEntry()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the marker text in the box. The TextChanged handler then sets lblMaxCredit to 0, and
    ''' saving stores null.
    ''' </summary>
    Private Sub btnNoCreditControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoCreditControl.Click
        txtMaxCredit.Text = "«عدم كنترل»"
    End Sub

    ''' <summary>
    ''' The keyboard layout switches to English while Email or Web has focus and back to Farsi when
    ''' focus leaves.
    ''' </summary>
    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.English
    End Sub

    Private Sub txtEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.Farsi
    End Sub

    Private Sub txtWeb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.GotFocus
        DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.English
    End Sub

    Private Sub txtWeb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeb.LostFocus
        DorraTia.Language.Keyboard = DorraTia.Language.Keyboards.Farsi
    End Sub

    ''' <summary>
    ''' Looks up the account row in the table chosen by _AccType. A type other than 0, 1 or 2 leaves
    ''' AccRow Nothing, and the click does nothing.
    ''' </summary>
    Private Sub btnShowImages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowImages.Click
        Dim AccRow As DataRow = Nothing
        Select Case _AccType
            Case 0
                AccRow = SharedData.dsoAccounts.AccTotal.FindByID(ActiveRow.AccID)
            Case 1
                AccRow = SharedData.dsoAccounts.AccControl.FindByID(ActiveRow.AccID)
            Case 2
                AccRow = SharedData.dsoAccounts.AccDetail.FindByID(ActiveRow.AccID)
        End Select
        If Not AccRow Is Nothing Then
            If AccRow.IsNull("AttachPath") OrElse CStr(AccRow("AttachPath")).Trim = "" Then
                ' ChrW(&H200C) is the Unicode zero-width non-joiner, inserted inside the message
                ' text.
                DorraTia.DalsaTor.Show("برای این حساب «محل فایل" & ChrW(&H200C) & "های مرتبط» تعریف نشده است.", "توجه")
            Else
                ' The viewer opens modally, owned by this form, at the account's AttachPath, and
                ' is disposed when it closes.
                Dim frmImages As New ShowDirectoryImage
                frmImages.Owner = Me.FindForm
                frmImages.InitialPath = CStr(AccRow("AttachPath"))
                frmImages.ShowDialog()
                frmImages.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The menu items reuse the button handlers, so their rules are the same.
    ''' </summary>
    Private Sub miUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miUpdate.Click
        btnUpdate_Click(sender, e)
    End Sub

    Private Sub miEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miEnd.Click
        btnCancel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One handler for both radio buttons. City entry is enabled only for Iran, and the country
    ''' combo only for the other choice.
    ''' </summary>
    Private Sub rbIran_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCountry.CheckedChanged, rbIran.CheckedChanged
        txtCity.Enabled = rbIran.Checked
        cbCountry.Enabled = rbCountry.Checked
    End Sub

    Private Sub cbCountry_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cbCountry.Validating
        With e
            ' Focus cannot leave while the typed text has no exact item match. An empty item list
            ' lets any text pass.
            .Cancel = sender.FindStringExact(sender.Text) < 0 And sender.Items.Count > 0
        End With
        If e.Cancel Then Beep()
    End Sub

    Private Sub txtMaxCredit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxCredit.TextChanged
        ' Long.TryParse with the default style accepts only an optionally signed integer. Text
        ' with group separators or the marker text shows 0 on the label.
        Dim IsNumber As Boolean = Long.TryParse(txtMaxCredit.Text, lblMaxCredit.Value)
        If Not IsNumber Then lblMaxCredit.Value = 0
    End Sub

    ''' <summary>
    ''' Normalizes the city text on each change and puts the caret back at its earlier index, so
    ''' typing is not pushed to the start.
    ''' </summary>
    Private Sub txtCity_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCity.TextChanged
        With CType(sender, TextBox)
            Dim SelStart As Integer = .SelectionStart
            .Text = DorraTia.Language.StandardText(.Text, False, SharedData.AppConfig.[Global].ChangeDigitShapes)
            .SelectionStart = SelStart
        End With
    End Sub

End Class
