' Builds a filter panel for an eight-column warehouse turnover and balance report. Users choose a
' date, number or document range, movement types, a warehouse, an account, and how prices are
' valued. PrepareData turns these choices into parameters for the form's data adapter and fills
' the caller's dsReports2. It then adjusts each row's price, value and display code.
' btnPrint_Click runs PrepareData and hands the sorted table to the print form. btnShow_Click
' opens a separate show window and relays that window's ShowDocument event through this panel's
' own event.
Imports AccWin.AccTools
Imports System.Data.SqlClient
Imports DorraTia
Imports AccData
Imports AccWinData.dsAccounts
Imports AccFormTools
Imports LedgerShow
Imports AccWinData
Imports AccWin.AccInfoForms
Imports AccWin.AccTools.AccConfigurationValues
Imports AccWin.AccTools.SharedData

Public Class Warehouse8ColBalancePanel
    Inherits AccWin.AccTools.BaseForm
#Region " Local Variables "
    ''' <summary>
    ''' Raised with the sender and arguments of each ShowDocument event coming from a show window
    ''' this panel opened, so listeners attach here rather than to each window.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler
    ''' <summary>
    ''' Holds the show window from the most recent click; each click replaces it with a new window.
    ''' </summary>
    Private frmWarehouse8ColBalanceShow As Warehouse8ColBalanceShow
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If txtDateTo.Mask <> AppConfig.Company.TarikhMask Then
            ' Only txtDateTo's mask is compared, but the company's Shamsi flag and mask are then
            ' copied to both date boxes together, so they always share one format.
            txtDateTo.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = AppConfig.Company.TarikhMask
        End If

    End Sub

#Region " Form events "

    Private Sub Warehouse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Me.DesignMode Then
            ' The warehouse number box's ceiling comes from configuration, and
            ' cbWarehouse_SelectedIndexChanged writes the combo index into it.
            txtWarehouse.Maximum = AppConfig.Warehouse.MaxWarehouseCount
            Warehouse.FillWarehouseList(cbWarehouse, True, False, "")
            cbWarehouse.SelectedIndex = 0
            btnPrint.Enabled = True
            btnShow.Enabled = True
            miPrint.Enabled = btnPrint.Enabled
            miShow.Enabled = btnShow.Enabled
            ' Users with warehouse system access see the movement-type group, and the form is
            ' resized to 570 pixels to show it; otherwise the group is hidden and the form shrinks
            ' to 410.
            If HasSystemAccess(SystemAccessType.Warehouse) Then
                gbFormType.Visible = True
                Me.Height = 570
            Else
                gbFormType.Visible = False
                Me.Height = 410
            End If
            txtWarehouse.Maximum = AppConfig.Warehouse.MaxWarehouseCount
            Dim MeanVisible As Boolean
            Using x As New Warehouse()
                Me.Cursor = Cursors.WaitCursor
                'Find Max datebegin and min dateend in table
                txtDateTo.DateValue = New PersianDate(x.GetLastDate(""))
                txtDateFrom.DateValue = New PersianDate(x.GetFirstDate(""))

                ' A year of 0 means no usable date came back, so a newly constructed PersianDate
                ' is used instead.
                If txtDateFrom.DateValue.Year = 0 Then
                    txtDateFrom.DateValue = New PersianDate
                End If
                If txtDateTo.DateValue.Year = 0 Then
                    txtDateTo.DateValue = New PersianDate
                End If

                txtNumFrom.Minimum = 0
                ' Both number boxes accept 0 through the last number, and start spanning that
                ' whole range.
                txtNumFrom.Maximum = x.GetLastNumber()
                txtNumTo.Minimum = txtNumFrom.Minimum
                txtNumTo.Maximum = txtNumFrom.Maximum
                txtNumFrom.Value = txtNumFrom.Minimum
                txtNumTo.Value = txtNumFrom.Maximum
                Using y As New Warehouse()
                    txtDocFrom.Minimum = 0
                    ' The document range is set up the same way, running from 0 to the last number
                    ' and starting at its full span.
                    txtDocFrom.Maximum = y.GetLastNumber()
                    txtDocTo.Minimum = txtDocFrom.Minimum
                    txtDocTo.Maximum = txtDocFrom.Maximum
                    txtDocFrom.Value = txtDocFrom.Minimum
                    txtDocTo.Value = txtDocFrom.Maximum
                End Using
                Me.Cursor = Cursors.Default
            End Using
            ' The price and mean controls appear only when the user's warehouse access value
            ' shares a set bit with this constant. When hidden, cbShowMean is forced off, so
            ' PrepareData zeroes the price columns.
            MeanVisible = (PublicValues.CurUser.Access.Warehouse And 4294967296L) > 0
            cbShowMean.Visible = MeanVisible
            pnlMeanType.Visible = MeanVisible
            If MeanVisible = False Then
                Me.cbShowMean.Checked = False
            End If

            cbWarehouse.Searchable = AppConfig.Warehouse.SearchWareNames
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all three range radio buttons, so exactly the panel of the checked mode
    ''' stays enabled.
    ''' </summary>
    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDate.CheckedChanged, rbByNum.CheckedChanged, rbByDoc.CheckedChanged
        Me.pnlByDate.Enabled = Me.rbByDate.Checked
        Me.pnlByNum.Enabled = Me.rbByNum.Checked
        Me.pnlByDoc.Enabled = Me.rbByDoc.Checked
    End Sub

    Private Function ValidateOk() As Boolean
        Return True
    End Function

#Region "Event Show Ledger"

    Private Sub frmWarehouse8ColBalancePanel_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

#End Region

    ''' <summary>
    ''' A new show window is created on every click, owned by this form and placed under the same
    ''' MDI parent. Its ShowDocument event is forwarded via
    ''' frmWarehouse8ColBalancePanel_ShowDocument.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click

        If Not ValidateOk() Then Exit Sub
        frmWarehouse8ColBalanceShow = New Warehouse8ColBalanceShow
        AddHandler frmWarehouse8ColBalanceShow.ShowDocument, AddressOf frmWarehouse8ColBalancePanel_ShowDocument
        frmWarehouse8ColBalanceShow.MdiParent = Me.MdiParent
        frmWarehouse8ColBalanceShow.Show(Me)
    End Sub

    Public Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim docs As PrinterOptions = New PrinterOptions()
        Dim p As Warehouse8ColBalancePrint
        Dim Title As String
        Dim StartDate, EndDate, WareName, CodeName, UsedUnit As String
        Dim ds As dsReports2


        ' Only A4 landscape and A5 landscape can be chosen, and A4 landscape is preselected. If
        ' the dialog is not confirmed, it is disposed and nothing is queried or printed.
        docs.SetEnablePaper(PrinterOptions.PaperType.A4Landscape, True)
        docs.SetEnablePaper(PrinterOptions.PaperType.A4Portrait, False)
        docs.SetEnablePaper(PrinterOptions.PaperType.A5Landscape, True)
        docs.rbA4Landscape.IsChecked = True
        docs.cbUseAlternate.Enabled = True
        docs.cbMultiLine.Enabled = True
        docs.gbPrintRegion.Enabled = False

        If docs.ShowDialog() <> Windows.Forms.DialogResult.OK Then docs.Dispose() : Exit Sub

        p = New Warehouse8ColBalancePrint

        ds = New dsReports2
        ' The dataset is filled before the header texts are built, so the print form receives a
        ' complete table.
        PrepareData(ds)
        Title = "گردش و موجودی انبار 8 ستونی"

        ' With no account chosen, the header reads as all goods and the code label is left empty.
        If Me.acAccount.SelectedRow IsNot Nothing Then
            With CType(Me.acAccount.SelectedRow, dsAccounts.AccListRow)
                WareName = "نـام كـالا:" & .Title
                CodeName = "كـد كالا:" & .Code
            End With
        Else
            WareName = "نـام كـالا: همه"
            CodeName = "كـد كالا:"

        End If
        ' The range header follows the same three modes as PrepareData: dates formatted by the
        ' company settings, then the number range, and otherwise the document range.
        If Me.rbByDate.Checked Then
            StartDate = "از تاریخ: " & txtDateFrom.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
            EndDate = "تا تاریخ: " & txtDateTo.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
        ElseIf rbByNum.Checked Then
            StartDate = "از شماره:" & txtNumFrom.Value
            EndDate = String.Format("تا شماره:{0}", txtNumTo.Value)
        Else
            StartDate = "از سند:" & txtDocFrom.Value
            EndDate = "تا سند:" & txtDocTo.Value

        End If
        Dim MeanType As String
        Dim MeanType2 As String
        If Me.rbRialByOutput.Checked Then
            MeanType = AppConfig.Company.PriceUnit & "ی صادره‌ها"
            MeanType2 = "میانگین صادره‌ها"
        ElseIf Me.rbRialByOutputMean.Checked Then
            MeanType = AppConfig.Company.PriceUnit & "ی مانده بر اساس صادره‌ها"
            MeanType2 = "میانگین صادره‌ها"
        ElseIf Me.rbRialByWarePrice.Checked Then
            MeanType = AppConfig.Company.PriceUnit & "ی انبار"
            MeanType2 = "فی انبار"
        ElseIf Me.rbRialBySellPrice.Checked Then
            MeanType = AppConfig.Company.PriceUnit & "ی فروش"
            MeanType2 = "فی فروش"
        Else
            MeanType = "موجودی " & AppConfig.Company.PriceUnit & "ی"
            MeanType2 = "میانگین"
        End If
        ' Rows are sorted by AccCode in the default view the print form reads.
        ds.AccWarehouse8ColBalance.DefaultView.Sort = "AccCode"
        p.ShowReport(Title, ds.AccWarehouse8ColBalance, StartDate, EndDate, WareName, CodeName, docs, Me.MdiParent)
        docs.Dispose()
    End Sub

    Private Sub miShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miShow.Click
        btnShow_Click(sender, e)
    End Sub

    Private Sub miPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrint.Click
        btnPrint_Click(sender, e)
    End Sub

    ''' <summary>
    ''' This runs on GotFocus. Focus goes to the account title box, or to the start date when the
    ''' account picker is disabled because multilevel is checked.
    ''' </summary>
    Private Sub Warehouse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        If acAccount.Enabled Then
            acAccount.txtTitle.Focus()
        Else
            txtDateFrom.Focus()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region " Show Data "

    ''' <summary>
    ''' The caller's dataset is filled in place through the form's adapter. Parameters not written
    ''' here keep whatever value the adapter already held from earlier calls.
    ''' </summary>
    Public Sub PrepareData(ByRef ds As dsReports2)
        daAccWarehouse8ColBalance.SelectCommand.Connection = SharedData.MainConnection
        ' The command timeout is set equal to the connection's timeout setting.
        daAccWarehouse8ColBalance.SelectCommand.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        'Fill filter string
        Dim Filter As String = ""
        ' Each checked movement box appends ",n" for its type value. For two checked boxes with
        ' values a and b, the string becomes ",a,b" and is trimmed to "a,b". With no boxes checked
        ' it stays empty, and the parameter becomes " FormType in () ".
        If cbInput.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.Input, Integer) '0
        If cbOutput.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.Output, Integer) '1
        If cbInitial.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.Initial, Integer) '2
        If cbInReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.InReturn, Integer) '3
        If cbOutReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.OutReturn, Integer) '4
        If cbAmaniOur.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.AmaniOur, Integer) '5
        If cbAmaniOurReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.AmaniOurReturn, Integer) '6
        If cbAmaniOther.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.AmaniOther, Integer) '7
        If cbAmaniOtherReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.AmaniOtherReturn, Integer) '8
        If cbInTolid.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.InTolid, Integer) '9
        If cbInTolidReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.InTolidReturn, Integer) '10
        If cbSellOut.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.SellOut, Integer) '11
        If cbMoveFrom.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.MoveFrom, Integer) '12
        If cbMoveTo.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.MoveTo, Integer) '120
        If cbSellReturn.Checked Then Filter &= "," & CType(AccTypes.WarehouseType.SellReturn, Integer) '121
        If Filter.Length > 1 Then Filter = Filter.Substring(1)

        ' @ByDate is 1 for the date range, 0 for the number range and DBNull for the document
        ' range.
        If Me.rbByDate.Checked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@ByDate").Value = 1
        ElseIf rbByNum.Checked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@ByDate").Value = 0
        Else
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@ByDate").Value = DBNull.Value
        End If

        daAccWarehouse8ColBalance.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
        ' End of the date range is the chosen day plus 24 hours less 0.1 s: 86400 - 0.1 = 86399.9
        ' s, so 2007/01/25 00:00 becomes 2007/01/25 23:59:59.9.
        daAccWarehouse8ColBalance.SelectCommand.Parameters("@EndDate").Value = txtDateTo.DateValue.GeorgianValue.AddSeconds(60 * 60 * 24 - 0.1)
        ' The number boxes feed @StartNum and @EndNum only in number mode. In both date and
        ' document modes, the document boxes are sent.
        If Me.rbByNum.Checked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@StartNum").Value = txtNumFrom.Value
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@EndNum").Value = txtNumTo.Value
        Else
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@StartNum").Value = txtDocFrom.Value
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@EndNum").Value = txtDocTo.Value
        End If
        'Fill Total Control Detail
        If cbMultilevel.Checked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@TotalID").Value = -1
        Else
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@TotalID").Value = 0
            If acAccount.SelectedRow IsNot Nothing Then
                With CType(acAccount.SelectedRow, dsAccounts.AccListRow)
                    daAccWarehouse8ColBalance.SelectCommand.Parameters("@TotalID").Value = .TotalID
                    daAccWarehouse8ColBalance.SelectCommand.Parameters("@ControlID").Value = .ControlID
                    daAccWarehouse8ColBalance.SelectCommand.Parameters("@DetailID").Value = .DetailID1
                    daAccWarehouse8ColBalance.SelectCommand.Parameters("@ParentCode").Value = .Code
                End With
            End If
        End If
        'Fill warehouse no
        daAccWarehouse8ColBalance.SelectCommand.Parameters("@WarehouseNo").Value = Me.txtWarehouse.Value
        ' The user's list of allowed warehouses is sent comma-separated, with each "و" separator
        ' replaced by a comma.
        daAccWarehouse8ColBalance.SelectCommand.Parameters("@WarehouseNums").Value = PublicValues.CurUser.Access.Warehouses.Replace("و", ",")
        'Fill filter to pass
        daAccWarehouse8ColBalance.SelectCommand.Parameters("@Filter").Value = " FormType in (" & Filter & ") "
        ' Two settings combine into @Flags: both set gives "3", only the inbound one gives "1",
        ' only the outbound one gives "2", and neither gives "0".
        If My.Settings.WareHamlInSepRow AndAlso My.Settings.WareHamlOutSepRow Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags").Value = "3"
        ElseIf My.Settings.WareHamlInSepRow Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags").Value = "1"
        ElseIf My.Settings.WareHamlOutSepRow Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags").Value = "2"
        Else
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags").Value = "0"
        End If

        ' The three-state note box maps to @Flags2: Unchecked sends -8, Checked sends
        ' Warehouse.WareFlag.Note, and Indeterminate sends 0.
        If cbShowNote.CheckState = CheckState.Unchecked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags2").Value = -8L
        ElseIf cbShowNote.CheckState = CheckState.Checked Then
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags2").Value = Warehouse.WareFlag.Note
        Else
            daAccWarehouse8ColBalance.SelectCommand.Parameters("@Flags2").Value = 0
        End If

        'Fill table
        ds.EnforceConstraints = False
        ' Constraint checking is switched off just before this fill, so rows the schema would
        ' reject still load.
        daAccWarehouse8ColBalance.Fill(ds.AccWarehouse8ColBalance)

        ' Without prices, both price columns are set to 0 and no per-account lookup runs.
        If cbShowMean.Checked = False Then
            For Each r As dsReports2.AccWarehouse8ColBalanceRow In ds.AccWarehouse8ColBalance
                r.Mean = 0
                r.RialRemRequest = 0
            Next
        Else
            Dim Mean, [Rem], xMeanPrice As Decimal
            Dim acc As AccListRow

            For Each r As dsReports2.AccWarehouse8ColBalanceRow In ds.AccWarehouse8ColBalance
                ' Each row's account is looked up by AccCode. Rows with no matching account are
                ' shown in the red list-selection colour, carry a row error, and get zero price
                ' columns.
                acc = SharedData.FindAccListRow(r.AccCode, True)
                If acc IsNot Nothing Then
                    If Me.rbRialByOutput.Checked Then
                        ' ComputeNetPrice is given the end date, the warehouse number and a
                        ' valuation type chosen by the radio buttons. The values left in Mean, Rem
                        ' and xMeanPrice afterwards drive the columns below.
                        Warehouse.ComputeNetPrice(acc, txtDateTo.DateValue.GeorgianValue, Mean, [Rem], xMeanPrice, _
                                                                  WarehouseMeanTypes.MeanOutput, 0, txtWarehouse.Value, 1, Nothing)

                    ElseIf Me.rbRialByOutputMean.Checked Then
                        Warehouse.ComputeNetPrice(acc, txtDateTo.DateValue.GeorgianValue, Mean, [Rem], xMeanPrice, _
                                                                WarehouseMeanTypes.WarePriceWithMeanOutput, 0, txtWarehouse.Value, 1, Nothing)
                    ElseIf Me.rbRialByWarePrice.Checked Then
                        ' Rem is set to 1 for the ware-price and sell-price options, so the
                        ' zero-stock check on the line after this branch never clears their
                        ' looked-up price.
                        [Rem] = 1
                        xMeanPrice = Warehouse.GetWareInfoWarePrice(acc, "", 0, 0, 0, "", 0)

                    ElseIf Me.rbRialBySellPrice.Checked Then
                        [Rem] = 1
                        xMeanPrice = Warehouse.GetWareInfoSellPrice(acc, "", 0, 0, 0, "", 0)
                    Else
                        Warehouse.ComputeNetPrice(acc, txtDateTo.DateValue.GeorgianValue, Mean, [Rem], xMeanPrice, _
                                                                       SharedData.AppConfig.Warehouse.MeanType, 0, txtWarehouse.Value, 1, Nothing)

                    End If
                    ' A remaining quantity of zero or less drops the unit price to 0.
                    If [Rem] <= 0 Then xMeanPrice = 0
                    ' For the mean, ware-price and sell-price options, the value is the unit price
                    ' times RequestRem: a price of 12.5 with RequestRem 4 gives 50. The
                    ' output-based options take Mean directly instead.
                    If Me.rbRialByMean.Checked OrElse Me.rbRialByWarePrice.Checked OrElse Me.rbRialBySellPrice.Checked Then

                        r.RialRemRequest = xMeanPrice * r.RequestRem
                    Else
                        r.RialRemRequest = Mean
                    End If
                    ' Values are rounded to the configured number of warehouse decimals: with 2,
                    ' 1234.5678 becomes 1234.57. The six Rial columns are rounded only in this
                    ' priced branch.
                    r.Mean = Decimal.Round(xMeanPrice, AppConfig.Warehouse.Decimals)

                Else
                    r.Mean = 0
                    r.RialRemRequest = 0
                    r.ForeColor = AccToolsSettings.ListSelectionColorRed.ToArgb
                    r.RowError = "حساب یافت نشد."
                End If
                r.RequestFirstRial = Decimal.Round(r.RequestFirstRial, AppConfig.Warehouse.Decimals)
                r.RequestFirstRial2 = Decimal.Round(r.RequestFirstRial2, AppConfig.Warehouse.Decimals)
                r.RequestOutRial = Decimal.Round(r.RequestOutRial, AppConfig.Warehouse.Decimals)
                r.RequestOutRial2 = Decimal.Round(r.RequestOutRial2, AppConfig.Warehouse.Decimals)
                r.RequestInRial = Decimal.Round(r.RequestInRial, AppConfig.Warehouse.Decimals)
                r.RequestInRial2 = Decimal.Round(r.RequestInRial2, AppConfig.Warehouse.Decimals)
            Next
        End If

        Dim TotalAcc As dsAccounts.AccListRow = Nothing
        With AppConfig.Warehouse.TotalAccountGoods
            ' The goods total account is located from the IDs in the warehouse configuration. If
            ' it is found, its code prefix is stripped from each displayed code.
            TotalAcc = SharedData.FindAccListRow(.TotalID, .ControlID, .DetailID1, .DetailID2, False, False)
        End With
        If TotalAcc IsNot Nothing Then
            For Each r As dsReports2.AccWarehouse8ColBalanceRow In ds.AccWarehouse8ColBalance
                If r.IsAccCodeNull Then
                    r.ShowCode = "«یافت نشد»"
                ElseIf r.AccCode.Trim <> TotalAcc.Code AndAlso r.AccCode.StartsWith(TotalAcc.Code) AndAlso r.AccCode.Length > TotalAcc.Code.Length + 3 Then
                    r.ShowCode = r.AccCode.Substring(TotalAcc.Code.Length + 3)
                Else
                    r.ShowCode = r.AccCode
                End If
            Next
        Else
            For Each r As dsReports2.AccWarehouse8ColBalanceRow In ds.AccWarehouse8ColBalance
                ' A null code shows a placeholder.
                If r.IsAccCodeNull Then
                    r.ShowCode = "«یافت نشد»"
                Else
                    r.ShowCode = r.AccCode
                End If
            Next
        End If


        ds.ViwAccWarehouseSumAccount.DefaultView.Sort = "AccCode"
    End Sub


#End Region

    ''' <summary>
    ''' Pressing Ctrl in any movement box clears all fifteen boxes and then checks the one that
    ''' raised the key event, leaving that single type selected.
    ''' </summary>
    Private Sub cbInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbAmaniOur.KeyDown, cbAmaniOurReturn.KeyDown, cbInput.KeyDown, cbInReturn.KeyDown, cbInTolid.KeyDown, cbInTolidReturn.KeyDown, cbMoveFrom.KeyDown, cbMoveTo.KeyDown, cbSellOut.KeyDown, cbOutput.KeyDown, cbOutReturn.KeyDown, cbSellReturn.KeyDown, cbAmaniOther.KeyDown, cbAmaniOtherReturn.KeyDown, cbInitial.KeyDown
        If e.Control Then
            Me.cbInput.Checked = False
            Me.cbInitial.Checked = False
            Me.cbOutReturn.Checked = False
            Me.cbAmaniOurReturn.Checked = False
            Me.cbAmaniOther.Checked = False
            Me.cbInTolid.Checked = False
            Me.cbSellReturn.Checked = False
            Me.cbMoveFrom.Checked = False
            Me.cbOutput.Checked = False
            Me.cbInReturn.Checked = False
            Me.cbAmaniOur.Checked = False
            Me.cbAmaniOtherReturn.Checked = False
            Me.cbInTolidReturn.Checked = False
            Me.cbSellOut.Checked = False
            Me.cbMoveTo.Checked = False
            DirectCast(sender, CheckBox).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The price-type radio buttons can be used only while cbShowMean is checked.
    ''' </summary>
    Private Sub cbCountOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShowMean.CheckedChanged
        pnlMeanType.Enabled = cbShowMean.Checked
    End Sub

    ''' <summary>
    ''' In multilevel mode the account picker is disabled. Only in that mode are the ware-price and
    ''' sell-price valuations available.
    ''' </summary>
    Private Sub cbMultilevel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMultilevel.CheckedChanged
        acAccount.Enabled = Not cbMultilevel.Checked
        rbRialByWarePrice.Enabled = cbMultilevel.Checked
        rbRialBySellPrice.Enabled = cbMultilevel.Checked
    End Sub

    Private Sub Label6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub cbWarehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbWarehouse.SelectedIndexChanged
        ' The combo index and the warehouse number box are kept equal. If the user lacks access to
        ' the chosen warehouse, a message lists the allowed ones and the combo reverts to the
        ' previous number. Reassigning the index re-enters this handler, but the values then
        ' match, so it stops.
        If txtWarehouse.Value <> cbWarehouse.SelectedIndex Then
            If Not Common.HasWarehouseAccess(cbWarehouse.SelectedIndex) Then
                DalsaTor.Show("شما فقط به انبارهای «" & PublicValues.CurUser.Access.Warehouses.Trim & "» دسترسی دارید", "دسترسی")
                cbWarehouse.SelectedIndex = CInt(txtWarehouse.Value)
                Exit Sub
            Else
                txtWarehouse.Value = cbWarehouse.SelectedIndex
            End If
        End If
    End Sub


    Private Sub cbShowNote_CheckStateChanged(sender As Object, e As EventArgs) Handles cbShowNote.CheckStateChanged
        If cbShowNote.CheckState = CheckState.Unchecked Then
            cbShowNote.Text = "بدون تیک یاددا&شت"
        ElseIf cbShowNote.CheckState = CheckState.Checked Then
            cbShowNote.Text = "فقط با تیک یاددا&شت"
        Else
            cbShowNote.Text = "همه (با/بدون تیک یاددا&شت)"
        End If
    End Sub
End Class
