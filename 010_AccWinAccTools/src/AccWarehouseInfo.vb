''' <summary>
''' A modal dialog for viewing or editing the warehouse details of one account, kept as a row of the
''' shared AccWarehouseInfo table in SharedData.dsoAccounts. A caller uses one of the two Show
''' overloads, which store the account in _AccRow and _AccType, set the labels, and call InitScreen
''' before ShowDialog. Opening the form raises Load, which calls LoadData to find or create
''' ActiveRow and then FillDataEntry to copy that row into the controls. The update button or menu
''' item copies the controls back into ActiveRow through SaveDataEntry and closes with OK. Cancel
''' closes without copying, although FillDataEntry may already have replaced nulls in the row with
''' defaults.
''' </summary>
Public Class AccWarehouseInfo
    Inherits AccWin.AccTools.BaseFormRad
    ''' <summary>
    ''' The warehouse row being edited, chosen or added by LoadData. FillDataEntry and SaveDataEntry
    ''' return at once while it is Nothing.
    ''' </summary>
    Private ActiveRow As AccWinData.dsAccounts.AccWarehouseInfoRow
    ''' <summary>
    ''' Holds an AccListRow when _AccType is -1. Otherwise LoadData reads it as either a Long
    ''' account ID or an object indexed by "ID".
    ''' </summary>
    Private _AccRow As Object
    ''' <summary>
    ''' -1 selects the AccListRow path in LoadData. Any other value is matched against the Type
    ''' column, and btnShowImages_Click maps 0, 1 and 2 to the account tables.
    ''' </summary>
    Private _AccType As Int16

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Passing False gives a read-only view: text boxes become read-only and panels, combos and
    ''' btnUpdate are disabled. LoadData's fallback search checks btnUpdate.Enabled, so this must
    ''' run before the form loads.
    ''' </summary>
    Private Sub InitScreen(ByVal Enabled As Boolean)
        Me.txtName.ReadOnly = Not Enabled
        Me.txtCode.ReadOnly = Not Enabled
        Me.pnlBasePakage.Enabled = Enabled
        Me.pnlTypeForm.Enabled = Enabled
        Me.cbUnitSecondary.Enabled = Enabled
        Me.cbUnit.Enabled = Enabled

        Me.txtPrice.ReadOnly = Not Enabled
        Me.txtDescription.ReadOnly = Not Enabled

        Me.txtMinimumIn.ReadOnly = Not Enabled 'حداقل موجودی
        Me.txtAvarez.ReadOnly = Not Enabled
        Me.txtBarCode.ReadOnly = Not Enabled
        Me.txtIranCode.ReadOnly = Not Enabled
        Me.txtOrderPoint.ReadOnly = Not Enabled 'نقطه سفارش
        Me.txtPriceSell.ReadOnly = Not Enabled
        Me.txtStandardCode.ReadOnly = Not Enabled
        Me.txtWareAddress.ReadOnly = Not Enabled

        Me.txtOft.ReadOnly = Not Enabled
        Me.txtRotubatFasli.ReadOnly = Not Enabled
        Me.txtRotubatPayeh.ReadOnly = Not Enabled
        Me.cbStandardFormula.Enabled = Enabled
        Me.cbMohasebehMostaghel.Enabled = Enabled

        Me.btnUpdate.Enabled = Enabled

        Dim sl1, sl2, sl3, sl4, sl5, sl6 As New AccWinData.dsApplication.SmallListsDataTable
        ' The combo lists are filled here, before Load, so the SelectedValue assignments in
        ' FillDataEntry can find their items.
        Common.SetSmallListComboBox(Me.cbUnit, AccTypes.SmallListTypes.Units)
        Common.SetSmallListComboBox(Me.cbUnitSecondary, AccTypes.SmallListTypes.Units)
        Common.SetSmallListComboBox(Me.cbBase, AccTypes.SmallListTypes.ProdBase)
        Common.SetSmallListComboBox(Me.cbPakage, AccTypes.SmallListTypes.ProdPacking)
        Common.SetSmallListComboBox(Me.cbType, AccTypes.SmallListTypes.ProdTypes)
        Common.SetSmallListComboBox(Me.cbPhisics, AccTypes.SmallListTypes.ProdPhysic)
    End Sub

    ''' <summary>
    ''' Shadows the base Show with a modal call for an AccListRow. Setting _AccType to -1 makes
    ''' LoadData match rows by the TotalID, ControlID, DetailID1 and DetailID2 levels instead of by
    ''' AccID.
    ''' </summary>
    Public Shadows Function Show(ByVal Row As AccWinData.dsAccounts.AccListRow, ByVal Enabled As Boolean) As DialogResult
        Me.lblAccount.Text = Row.Title
        Me.lblCode.Text = Row.Code
        _AccRow = Row
        _AccType = -1
        InitScreen(Enabled)
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>
    ''' Overload for an account given by ID. Row is either a Long or a row with an "ID" column, and
    ''' AccType is kept for the Type filter and the image lookup.
    ''' </summary>
    Public Shadows Function Show(ByVal Row As Object, ByVal AccType As Int16, ByVal AccTitle As String, ByVal AccCode As String, ByVal Enabled As Boolean) As DialogResult
        Me.lblAccount.Text = AccTitle
        Me.lblCode.Text = AccCode
        _AccRow = Row
        _AccType = AccType
        InitScreen(Enabled)
        Return MyBase.ShowDialog()
    End Function

    ''' <summary>
    ''' Order matters here: the price-unit captions and the saved position are applied first, and
    ''' LoadData must run before FillDataEntry because FillDataEntry reads ActiveRow.
    ''' </summary>
    Private Sub AccWarehouseInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        Me.Cursor = Cursors.WaitCursor
        Me.Label13.Text = "(" & SharedData.AppConfig.Company.PriceUnit & ")"
        Me.Label2.Text = "(" & SharedData.AppConfig.Company.PriceUnit & ")"

        Me.Location = SharedData.AppConfig.AccWarehouseInfo.Location
        LoadData()
        FillDataEntry()
        Me.txtPrice.Focus()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AccWarehouseInfo_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LocationChanged
        ' Skips location changes raised while no control is active yet, such as the assignment in
        ' Load.
        If Me.ActiveControl Is Nothing Then Return
        ' Only moves in the Normal window state are stored, so a maximized or minimized position
        ' never becomes the saved location.
        If Me.WindowState = FormWindowState.Normal Then
            SharedData.AppConfig.AccWarehouseInfo.Location = Me.Location
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets ActiveRow on one of two paths. An AccListRow is matched by its hierarchy levels, and
    ''' any other account by Type and AccID. A new row with default values is added when nothing
    ''' matches.
    ''' </summary>
    Private Sub LoadData()
        If _AccType = -1 Then
            Dim r As AccWinData.dsAccounts.AccListRow
            r = CType(_AccRow, AccWinData.dsAccounts.AccListRow)
            ' Each level whose ID is not positive is matched as NULL. For example, TotalID=5,
            ' ControlID=12, DetailID1=0 and DetailID2=0 give "(Type=255 OR Type=-1) AND TotalID=5
            ' AND ControlID=12 AND DetailID1 is NULL AND DetailID2 is NULL".
            Dim str As String = "(Type=255 OR Type=-1) AND TotalID=" & r.TotalID
            If r.ControlID > 0 Then
                str &= " AND ControlID=" & r.ControlID
            Else
                str &= " AND ControlID is NULL"
            End If
            If r.DetailID1 > 0 Then
                str &= " AND DetailID1=" & r.DetailID1
            Else
                str &= " AND DetailID1 is NULL"
            End If
            If r.DetailID2 > 0 Then
                str &= " AND DetailID2=" & r.DetailID2
            Else
                str &= " AND DetailID2 is NULL"
            End If
            SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = str

            ' Only in read-only mode, and only when the exact match fails, the search moves up one
            ' level at a time. It drops DetailID2, then DetailID1, then ControlID, so a lower
            ' account shows the nearest parent level's details.
            If Not Me.btnUpdate.Enabled And SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = "(Type=255 OR Type=-1) AND TotalID=" & r.TotalID & " AND ControlID=" & r.ControlID & " AND DetailID1=" & r.DetailID1 & " AND DetailID2 is null"
                If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                    SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = "(Type=255 OR Type=-1) AND TotalID=" & r.TotalID & " AND ControlID=" & r.ControlID & " AND DetailID1 is Null AND DetailID2 is null"
                    If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                        SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = "(Type=255 OR Type=-1) AND TotalID=" & r.TotalID & " AND ControlID is null AND DetailID1 is null AND DetailID2 is null "
                    End If
                End If
            End If


            ' Constraints are turned off while the new row is built, because several columns are
            ' set to null only after AddAccWarehouseInfoRow. Type is stored as _AccType, which is
            ' -1 on this path.
            If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
                SharedData.dsoAccounts.EnforceConstraints = False
                ActiveRow = SharedData.dsoAccounts.AccWarehouseInfo.AddAccWarehouseInfoRow(_AccType, 0, 0, SharedData.AppConfig.Global.DefaultUnit, "", 0, Now, PublicValues.CurUser.ID, 0, r.TotalID, r.ControlID, r.DetailID1, r.DetailID2, 0, "", "", "", 0, "", CInt(SharedData.AppConfig.Warehouse.Oft), CInt(SharedData.AppConfig.Warehouse.RotubatPayeh), CInt(SharedData.AppConfig.Warehouse.RotubatFasli), True, False, "", "", 0, 0, 0, 0, 0, 0, 0, 0, 0)
                If Not SharedData.AppConfig.Warehouse.MohasebehStandard.HasValue Then
                    ActiveRow.SetStandardFormulaNull()
                Else
                    ActiveRow.StandardFormula = SharedData.AppConfig.Warehouse.MohasebehStandard.Value
                End If
                ActiveRow.SetTotalID1Null()
                ActiveRow.SetControlID1Null()
                ActiveRow.SetDetailID11Null()
                ActiveRow.SetDetailID21Null()

                ' Levels that are 0 become null, so the new row matches the "is NULL" parts of the
                ' filter the next time it is opened.
                If r.DetailID2 = 0 Then ActiveRow.SetDetailID2Null()
                If r.DetailID1 = 0 Then ActiveRow.SetDetailID1Null()
                If r.ControlID = 0 Then ActiveRow.SetControlIDNull()
                If r.TotalID = 0 Then ActiveRow.SetTotalIDNull()
                SharedData.dsoAccounts.EnforceConstraints = True
            Else
                ' When several rows match, the last one in the view is used.
                ActiveRow = CType(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Item(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count - 1).Row, AccWinData.dsAccounts.AccWarehouseInfoRow)
            End If
            r = Nothing
            Return
        End If
        ' Only the ID path reloads the table from daWarehouseInfo before filtering. The AccListRow
        ' path works on whatever the table already holds.
        Common.ReFill(SharedData.daWarehouseInfo, SharedData.dsoAccounts.AccWarehouseInfo)
        Dim AccId As Long
        ' A boxed Long is used directly; any other object must expose an "ID" item.
        If _AccRow.GetType Is GetType(Long) Then
            AccId = CLng(_AccRow)
        Else
            AccId = CLng(_AccRow("ID"))
        End If
        ' For example, _AccType=2 and AccId=340 give " (Type=2) AND (AccID=340)".
        SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.RowFilter = " (Type=" & _AccType & ") AND (AccID=" & AccId & ")"
        If SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count = 0 Then
            SharedData.dsoAccounts.EnforceConstraints = False
            ActiveRow = SharedData.dsoAccounts.AccWarehouseInfo.AddAccWarehouseInfoRow(_AccType, AccId, 0, SharedData.AppConfig.Global.DefaultUnit, "", 0, Now, PublicValues.CurUser.ID, 0, 0, 0, 0, 0, 0, "", "", "", 0, "", CInt(SharedData.AppConfig.Warehouse.Oft), CInt(SharedData.AppConfig.Warehouse.RotubatPayeh), CInt(SharedData.AppConfig.Warehouse.RotubatFasli), True, False, "", "", 0, 0, 0, 0, 0, 0, 0, 0, 0)
            If Not SharedData.AppConfig.Warehouse.MohasebehStandard.HasValue Then
                ActiveRow.SetStandardFormulaNull()
            Else
                ActiveRow.StandardFormula = SharedData.AppConfig.Warehouse.MohasebehStandard.Value
            End If
            ' The new row is read back from the view, which holds only this row because the count
            ' was 0 before it was added.
            ActiveRow = CType(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Item(0).Row, AccWinData.dsAccounts.AccWarehouseInfoRow)
            ' On this path a row is keyed by AccID alone, so every hierarchy column, both the
            ' plain ones and those ending in 1, is set to null.
            ActiveRow.SetTotalID1Null()
            ActiveRow.SetControlID1Null()
            ActiveRow.SetDetailID11Null()
            ActiveRow.SetDetailID21Null()
            ActiveRow.SetTotalIDNull()
            ActiveRow.SetControlIDNull()
            ActiveRow.SetDetailID1Null()
            ActiveRow.SetDetailID2Null()
            SharedData.dsoAccounts.EnforceConstraints = True
            Return
        Else
            ActiveRow = CType(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Item(SharedData.dsoAccounts.AccWarehouseInfo.DefaultView.Count - 1).Row, AccWinData.dsAccounts.AccWarehouseInfoRow)
        End If
    End Sub

    ''' <summary>
    ''' Copies every control into ActiveRow. Name and description pass through StandardText, which
    ''' follows the ChangeDigitShapes setting, and code-like fields pass through
    ''' ReversNumFromStandardText. A combo with no selection gives CLng(Nothing), which is 0.
    ''' </summary>
    Private Sub SaveDataEntry()
        If ActiveRow Is Nothing Then Return
        With ActiveRow
            .Name = DorraTia.Language.StandardText(Me.txtName.Text, False, SharedData.AppConfig.Global.ChangeDigitShapes)
            .Code = DorraTia.Language.ReversNumFromStandardText(Me.txtCode.Text.Trim)
            .Base = CLng(Me.cbBase.SelectedValue)
            .Pakaging = CLng(Me.cbPakage.SelectedValue)
            .ProdType = CLng(Me.cbType.SelectedValue)
            .Phisics = CLng(Me.cbPhisics.SelectedValue)
            .UnitSecondary = CLng(Me.cbUnitSecondary.SelectedValue)

            .Price = Me.txtPrice.Value
            .Unit = CLng(Me.cbUnit.SelectedValue)

            .MinimumIn = Me.txtMinimumIn.Value 'حداقل موجودی
            .OrderPoint = Me.txtOrderPoint.Value 'نقطه سفارش
            .Avarez = Convert.ToDouble(Me.txtAvarez.Value)
            .BarCode = DorraTia.Language.ReversNumFromStandardText(Me.txtBarCode.Text.Trim)
            .IranCode = DorraTia.Language.ReversNumFromStandardText(Me.txtIranCode.Text.Trim)
            .PriceSell = Me.txtPriceSell.Value
            .StandardCode = DorraTia.Language.ReversNumFromStandardText(Me.txtStandardCode.Text.Trim)
            .WareAddress = DorraTia.Language.ReversNumFromStandardText(Me.txtWareAddress.Text.Trim)
            .Oft = Convert.ToInt32(Me.txtOft.Value)
            .RotubatFasli = Convert.ToInt32(Me.txtRotubatFasli.Value)
            .RotubatPayeh = Convert.ToInt32(Me.txtRotubatPayeh.Value)
            .StandardFormula = Me.cbStandardFormula.Checked
            .UseLocallRotubatSetting = Me.cbMohasebehMostaghel.Checked

            ' Blank or whitespace-only text is stored as null rather than as an empty string.
            If Me.txtDescription.Text.Trim = String.Empty Then
                .SetDescriptionNull()
            Else
                .Description = DorraTia.Language.StandardText(Me.txtDescription.Text, False, SharedData.AppConfig.Global.ChangeDigitShapes)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies ActiveRow into the controls. A null or non-positive lookup ID leaves that combo at
    ''' its current selection, except Unit, which falls back to the configured DefaultUnit.
    ''' </summary>
    Private Sub FillDataEntry()
        If ActiveRow Is Nothing Then Return
        With ActiveRow
            Me.txtName.Text = .Name
            Me.txtCode.Text = .Code.Trim
            If .IsBaseNull OrElse .Base <= 0 Then
            Else
                Me.cbBase.SelectedValue = .Base
            End If
            If .IsPakagingNull OrElse .Pakaging <= 0 Then
            Else
                Me.cbPakage.SelectedValue = .Pakaging
            End If
            If .IsProdTypeNull OrElse .ProdType <= 0 Then
            Else
                Me.cbType.SelectedValue = .ProdType
            End If
            If .IsPhisicsNull OrElse .Phisics <= 0 Then
            Else
                Me.cbPhisics.SelectedValue = .Phisics
            End If
            If .IsUnitSecondaryNull OrElse .UnitSecondary <= 0 Then
            Else
                Me.cbUnitSecondary.SelectedValue = .UnitSecondary
            End If

            If .IsPriceNull Then
                Me.txtPrice.Value = 0
            Else
                Me.txtPrice.Value = .Price
            End If
            If .IsUnitNull OrElse .Unit <= 0 Then
                Me.cbUnit.SelectedValue = SharedData.AppConfig.Global.DefaultUnit
            Else
                Me.cbUnit.SelectedValue = .Unit
            End If
            If .IsDescriptionNull Then
                Me.txtDescription.Text = String.Empty
            Else
                Me.txtDescription.Text = .Description.Trim
            End If

            If .IsMinimumInNull Then
                Me.txtMinimumIn.Value = 0
            Else
                Me.txtMinimumIn.Value = .MinimumIn
            End If

            If .IsOrderPointNull Then
                Me.txtOrderPoint.Value = 0
            Else
                Me.txtOrderPoint.Value = .OrderPoint
            End If

            ' These nulls are replaced in the row itself, not only in the controls, so the row
            ' already holds the defaults even if the dialog is later cancelled.
            If .IsAvarezNull Then .Avarez = 0
            If .IsBarCodeNull Then .BarCode = ""
            If .IsIranCodeNull Then .IranCode = ""
            If .IsPriceSellNull Then .PriceSell = 0
            If .IsStandardCodeNull Then .StandardCode = ""
            If .IsWareAddressNull Then .WareAddress = ""

            Me.txtAvarez.Value = CDec(.Avarez)
            Me.txtBarCode.Text = .BarCode.Trim
            Me.txtIranCode.Text = .IranCode.Trim
            Me.txtPriceSell.Value = .PriceSell
            Me.txtStandardCode.Text = .StandardCode.Trim
            Me.txtWareAddress.Text = .WareAddress.Trim

            ' Null Oft and Rotubat values take the warehouse configuration values that LoadData
            ' also uses for new rows.
            If .IsOftNull Then
                .Oft = CInt(SharedData.AppConfig.Warehouse.Oft)
            End If
            If .IsRotubatFasliNull Then
                .RotubatFasli = CInt(SharedData.AppConfig.Warehouse.RotubatFasli)
            End If
            If .IsRotubatPayehNull Then
                .RotubatPayeh = CInt(SharedData.AppConfig.Warehouse.RotubatPayeh)
            End If
            ' A null StandardFormula takes the configured value, and False when the config has
            ' none.
            If .IsStandardFormulaNull Then
                If Not SharedData.AppConfig.Warehouse.MohasebehStandard.HasValue Then
                    ActiveRow.StandardFormula = False
                Else
                    ActiveRow.StandardFormula = SharedData.AppConfig.Warehouse.MohasebehStandard.Value
                End If
            End If
            ' A null UseLocallRotubatSetting is written back to the row as False.
            If .IsUseLocallRotubatSettingNull Then
                .UseLocallRotubatSetting = False
            End If

            Me.txtOft.Value = .Oft
            Me.txtRotubatFasli.Value = .RotubatFasli
            Me.txtRotubatPayeh.Value = .RotubatPayeh
            Me.cbStandardFormula.Checked = .StandardFormula
            ' Setting Checked raises CheckedChanged only when the value changes, and only then
            ' does pnlKhoskKoni follow it.
            Me.cbMohasebehMostaghel.Checked = .UseLocallRotubatSetting
        End With
    End Sub

    ''' <summary>
    ''' Copies the edits into ActiveRow before closing with OK. The caller decides what happens to
    ''' the dataset afterwards.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        SaveDataEntry()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' _AccType values 0, 1 and 2 look up ActiveRow.AccID in AccTotal, AccControl and AccDetail.
    ''' Any other type, including -1, leaves R as Nothing, and the handler returns silently.
    ''' </summary>
    Private Sub btnShowImages_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowImages.Click
        Dim R As DataRow = Nothing
        Select Case _AccType
            Case 0
                R = SharedData.dsoAccounts.AccTotal.FindByID(ActiveRow.AccID)
            Case 1
                R = SharedData.dsoAccounts.AccControl.FindByID(ActiveRow.AccID)
            Case 2
                R = SharedData.dsoAccounts.AccDetail.FindByID(ActiveRow.AccID)
        End Select
        If R Is Nothing Then Return
        ' A null or blank AttachPath shows a notice instead of opening the image viewer.
        If R.IsNull("AttachPath") OrElse CStr(R.Item("AttachPath")).Trim = "" Then
            DorraTia.DalsaTor.Show("برای این حساب «محل فایل‌های مرتبط» تعریف نشده است.", "توجه")
        Else
            Dim f As New ShowDirectoryImage
            f.Owner = Me.FindForm
            f.InitialPath = CStr(R.Item("AttachPath"))
            f.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            f.Dispose()
        End If

    End Sub
    ''' <summary>
    ''' The menu items reuse the button handlers, so both paths behave the same.
    ''' </summary>
    Private Sub miUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miUpdate.Click
        btnUpdate_Click(sender, e)
    End Sub

    Private Sub miEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEnd.Click
        btnCancel_Click(sender, e)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' On Yes, ActiveRow is only marked deleted in the dataset. On No, DialogResult is set to
        ' None, which keeps the modal dialog open.
        If DorraTia.DalsaTor.Show("آیا اطلاعات تكمیلی حذف شوند؟", "توجه", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ActiveRow.Delete()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Private Sub cbMohasebehMostaghel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMohasebehMostaghel.CheckedChanged
        ' The panel's enabled state follows the checkbox.
        pnlKhoskKoni.Enabled = cbMohasebehMostaghel.Checked
    End Sub

    Private Sub txtIranCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIranCode.TextChanged
        ' Checking starts only after more than 5 characters. For example, 8 characters show the
        ' length hint and 12 clear it, while 5 or fewer leave any earlier error as it was.
        If txtIranCode.Text.Length > 5 Then
            If txtIranCode.Text.Length > 13 OrElse txtIranCode.Text.Length < 10 Then
                ErrMain.SetError(Me.txtIranCode, "معمولا ۱۰ الی ۱۳ رقم هست")
            Else
                ErrMain.SetError(Me.txtIranCode, "")
            End If
        End If
    End Sub
End Class
