' Shows sales-factor detail rows handed in by a FactorPanel, keeps running totals for the current
' row, and lets the user filter, print, export or ask for the underlying factor to be opened. Show
' must be called first: it copies the panel's choices, builds the title, sets the table's computed
' tax, discount and payable expressions from the app config, and sorts the view. It then either
' prints and returns, or fills display columns (AfterLoad, and ShowWareInfo for one report type)
' before binding the grid and showing the form. Every handler works on dtMain.DefaultView, so the
' grid's CurrentRowIndex is a position in the sorted, filtered view.
Imports System.ComponentModel
Imports AccWin.AccTools
Imports FenletorTools
Imports DorraTia


Public Class FactorReport

    Dim LastNumber As Long = 0
    Dim DataObj As New Factor
    ''' <summary>
    ''' Stays Nothing until Show assigns it, so the grid handlers and Factor_Load that read its
    ''' DefaultView depend on Show having run first.
    ''' </summary>
    Private dtMain As AccWinData.dsFactor.ViwAccFactorFactorDetailDataTable
    Dim _Type As AccTypes.FactorReportType = AccTypes.FactorReportType.ByOrder
    ''' <summary>
    ''' Source of the selections, grouping radios and checkboxes read by Show, Factor_Load and
    ''' btnPrint_Click.
    ''' </summary>
    Dim PanelForm As FactorPanel

    ''' <summary>
    ''' Enter on the grid opens the current factor, the same as the Modify button.
    ''' </summary>
    Private Sub grdMain_EnterPressed(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdMain.EnterPressed
        btnModify_Click(sender, e)
    End Sub

    ''' <summary>
    ''' When a filter leaves fewer rows than the current index, the current cell moves to the last
    ''' row; for example, with the current index at 9 and 5 rows left it moves to row 4. Modify is
    ''' enabled only while a current row exists.
    ''' </summary>
    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        If dtMain.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            If grdMain.CurrentRowIndex >= dtMain.DefaultView.Count Then
                grdMain.CurrentCell = grdMain.Rows(dtMain.DefaultView.Count - 1).Cells(grdMain.FirstColumn)
            End If
            btnModify.Enabled = True
        Else
            btnModify.Enabled = False
        End If
    End Sub

    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If dtMain.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            ' Shows the 1-based position of the current row against the view's row count, then
            ' recomputes the totals up to that row.
            lblTotalItem.Text = grdMain.CurrentRowIndex + 1 & " از " & dtMain.DefaultView.Count
            SumUpto(dtMain.DefaultView(grdMain.CurrentRowIndex))
        End If
    End Sub

    ''' <summary>
    ''' Walks the view in display order and adds up rows up to and including Row, so the labels show
    ''' running totals; Nothing matches no row, so passing it totals the whole view. The mean label
    ''' is TotalPrice divided by Request: rows of 100 for 4 units and 50 for 1 unit give 150 / 5 =
    ''' 30.
    ''' </summary>
    Private Sub SumUpto(ByVal Row As DataRowView)
        Dim Count As Integer = 0
        Dim TotalPrice As Decimal = 0
        Dim Mean As Decimal = 0
        Dim SumValue As Decimal = 0
        Dim SumValue2 As Decimal = 0

        For Each FooterDRV As DataRowView In dtMain.DefaultView
            Dim DetailRow As AccWinData.dsFactor.ViwAccFactorFactorDetailRow = DirectCast(FooterDRV.Row, AccWinData.dsFactor.ViwAccFactorFactorDetailRow)
            TotalPrice = TotalPrice + DetailRow.TotalPrice
            Mean = Mean + DetailRow.NetPrice
            SumValue = SumValue + DetailRow.Request
            SumValue2 = SumValue2 + DetailRow.Value2
            Count += 1
            ' The stop test compares references, not values.
            If (FooterDRV Is Row) Then Exit For
        Next

        lblSumTotal.Value = TotalPrice
        lblSumValue.Value = SumValue
        txtSumValue2.Value = SumValue2

        ' A zero or negative quantity total shows a mean of 0 instead of dividing.
        If SumValue > 0 Then
            lblMeanNetPrice.Value = TotalPrice / SumValue
        Else
            lblMeanNetPrice.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Hit-tests the mouse position so that double-clicking a cell in a column bound to "selected"
    ''' (compared in lowercase) does not open the factor. Double-clicks from any other sender open
    ''' it directly.
    ''' </summary>
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim hti As DataGridView.HitTestInfo = Me.grdMain.HitTest(grdMain.PointToClient(MousePosition).X, grdMain.PointToClient(MousePosition).Y)
            If hti.Type = DataGridViewHitTestType.Cell AndAlso grdMain.Columns(hti.ColumnIndex).DataPropertyName.ToLower <> "selected" Then
                btnModify_Click(sender, e)
            End If
        Else
            btnModify_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Set by Show from PrintAndClose. When true, the form prints without being shown, and the
    ''' print dialog locks the region and sort choices.
    ''' </summary>
    Dim PrintOnly As Boolean = False


    Public Sub Show(ByVal dt As AccWinData.dsFactor.ViwAccFactorFactorDetailDataTable, _
     ByVal type As AccTypes.FactorReportType, ByVal Panel As FactorPanel, ByVal PrintAndClose As Boolean)

        ' The warehouse and profit columns start hidden; only ShowWareInfo makes them visible.
        dgcWareFee.Visible = False
        dgcWareTotal.Visible = False
        dgcProfit.Visible = False
        dgcWareRem.Visible = False
        dgcWareRemTotal.Visible = False

        dgcFormType.Visible = False

        _Type = type
        Me.PanelForm = Panel
        PrintOnly = PrintAndClose
        ' Clears the local selectors and then mirrors the panel's selection if it has one; their
        ' text is passed to the printed report.
        acOrder.SetSelected(0, 0, 0, 0)
        If PanelForm.acOrder.SelectedRow IsNot Nothing Then acOrder.SetSelected(PanelForm.acOrder.SelectedRow)
        acPerson.SetSelected(0, 0, 0, 0)
        If PanelForm.acPerson.SelectedRow IsNot Nothing Then acPerson.SetSelected(PanelForm.acPerson.SelectedRow)
        AccRem.Visible = PanelForm.cbShowAccRem.Checked

        ' The title follows the panel's grouping radio; if none is checked, Show throws, so the
        ' panel must check one.
        If PanelForm.rbGroupByOrder.Checked Then
            lblTitle.Text = "گزارش فروش یک کالا"
        ElseIf PanelForm.rbGroupByPerson.Checked Then
            lblTitle.Text = "گزارش فروش یک خریدار"
        ElseIf PanelForm.rbGroupByPersonOrder.Checked Then
            lblTitle.Text = "گزارش تفصیلی فروش"
        Else
            Throw New InvalidOperationException("پارامتر اشتباه!")
        End If

        ' The suffix is added only when factors, pishes and returns are not all included. It then
        ' lists each included form type, and GheirRasmi appears only inside such a suffix. For
        ' example, factors and returns without pishes give two names inside parentheses; with
        ' nothing checked the suffix is an empty pair.
        If Not (PanelForm.cbUseFactors.Checked AndAlso PanelForm.cbUsePishes.Checked) OrElse Not PanelForm.cbUseReturns.Checked Then
            lblTitle.Text &= "("
            If PanelForm.cbUseFactors.Checked Then
                ' Checking for a trailing "(" puts the separator only between names, never before
                ' the first one.
                If Not lblTitle.Text.EndsWith("(") Then lblTitle.Text &= " و "
                lblTitle.Text &= Common.FactorFormName(AccTypes.FactorType.Factor, 1)
            End If
            If PanelForm.cbUsePishes.Checked Then
                If Not lblTitle.Text.EndsWith("(") Then lblTitle.Text &= " و "
                lblTitle.Text &= Common.FactorFormName(AccTypes.FactorType.Pish, 1)
            End If
            If PanelForm.cbUseReturns.Checked Then
                If Not lblTitle.Text.EndsWith("(") Then lblTitle.Text &= " و "
                lblTitle.Text &= Common.FactorFormName(AccTypes.FactorType.Return, 1)
            End If
            If PanelForm.cbUseGheirRasmi.Checked Then
                If Not lblTitle.Text.EndsWith("(") Then lblTitle.Text &= " و "
                lblTitle.Text &= Common.FactorFormName(AccTypes.FactorType.GheirRasmi, 1)
            End If
            lblTitle.Text &= ")"
        End If

        ' These expressions are evaluated by the DataTable per row. With the new tax setting, the
        ' line-level amounts are summed as they are. Otherwise, each of the percent flags decides
        ' whether Discont, Haml and Avarez are percentages of the price or fixed amounts.
        If SharedData.AppConfig.Factor.UseNewTax Then
            dt.AvarezRialColumn.Expression = "DetailAvarez+DetailMaliat"
            dt.PaiedPriceColumn.Expression = "TotalPrice-Discont-DetailDiscont+Haml+DetailAvarez+DetailMaliat"
            dt.DiscontRialColumn.Expression = "DetailDiscont+Discont"
        Else
            ' When Avarez applies after the discount, its base is the discounted price: TotalPrice
            ' 1000, Discont 10% and Avarez 9% give 900 * 9 / 100 = 81, and the payable is 1000 -
            ' 100 + Haml + 81.
            If SharedData.AppConfig.Factor.AvarezAfterDiscont Then
                dt.AvarezRialColumn.Expression = "IIf(AvarezIsPercent, (TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))) * Avarez / 100, Avarez)"
                dt.PaiedPriceColumn.Expression = "TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))+IIf(HamlIsPercent," & _
                    "(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Haml/100,Haml)+(IIf(AvarezIsPercent,(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Avarez/100,Avarez))"
            Else
                ' Here Avarez applies to the full price, so the same numbers give 90. A percentage
                ' Haml is still taken on the discounted price in both branches.
                dt.AvarezRialColumn.Expression = "IIf(AvarezIsPercent, TotalPrice * Avarez / 100, Avarez)"
                dt.PaiedPriceColumn.Expression = "TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont))+IIf(HamlIsPercent," & _
                    "(TotalPrice-(IIf(DiscontIsPercent,TotalPrice*Discont/100,Discont)))*Haml/100,Haml)+(IIf(AvarezIsPercent,TotalPrice*Avarez/100,Avarez))"
            End If
        End If

        dtMain = dt
        ' This order drives the running totals and the printed default sort.
        dtMain.DefaultView.Sort = "Date, WareOutID, Number"
        ' The print-only path returns before AfterLoad and ShowWareInfo, so rows print with the
        ' DatePer, PersonName and warehouse values they already hold, and the form is never shown.
        If PrintOnly Then
            btnPrint_Click(Nothing, Nothing)
            Exit Sub
        End If

        grdMain.DataMember = String.Empty
        ' Rows are filled before the grid is bound at the end of Show.
        AfterLoad()

        If type = AccTypes.FactorReportType.FisforushiGheirKala Then ShowWareInfo()

        grdMain.DataSource = dtMain.DefaultView
        MyBase.Show()
    End Sub

    ''' <summary>
    ''' For each table row, finds the account row for OrderCode and, when it exists, uses the
    ''' WareTotal, WareRem and WareFee values left after Warehouse.ComputeNetPrice; otherwise all
    ''' three are zero. Profit is TotalPrice minus WareFee * Request minus Discont: 500, 80, 5 and
    ''' 20 give a WareTotal of 400 and a profit of 80. The progress bar runs from 1 to Count + 1,
    ''' one step per row.
    ''' </summary>
    Private Sub ShowWareInfo()
        dgcWareFee.Visible = True
        dgcWareTotal.Visible = True
        dgcProfit.Visible = True
        dgcWareRem.Visible = True
        dgcWareRemTotal.Visible = True
        dgcFormType.Visible = True

        Dim Order As AccWinData.dsAccounts.AccListRow
        Dim WareTotal, WareRem, WareFee As Decimal
        Dim ProgressMessage As New ProgressWaitMessage("در حال محاسبه ...")
        ProgressMessage.Minimum = 1
        ProgressMessage.Maximum = dtMain.Count + 1
        ProgressMessage.Value = 1
        ProgressMessage.Show()
        ProgressMessage.Refresh()
        Try
            For Each row As AccWinData.dsFactor.ViwAccFactorFactorDetailRow In dtMain
                ProgressMessage.AddOne()
                ' Lets the progress window repaint during a long loop.
                Application.DoEvents()
                Order = SharedData.FindAccListRow(row.OrderCode, True)
                If Order IsNot Nothing Then
                    ' A null WarehouseNo is written back as 0 in the row before the call.
                    If row.IsWarehouseNoNull Then row.WarehouseNo = 0
                    Warehouse.ComputeNetPrice(Order, row._Date, WareTotal, WareRem, WareFee, SharedData.AppConfig.Warehouse.MeanType, row.WareOutID, row.WarehouseNo, row.Request, Nothing)
                Else
                    WareTotal = 0 : WareRem = 0 : WareFee = 0
                End If
                row.WareFee = WareFee
                row.WareTotal = WareFee * row.Request
                row.Profit = row.TotalPrice - row.WareTotal - row.Discont
                row.WareRem = WareRem
                row.WareRemTotal = WareRem * WareFee
                row.FormType = Common.FactorFormName(CType(row.Type, AccTypes.FactorType), 1)
            Next
        Catch ex As Exception
            azExceptionShow.Show(ex, "خطای ذخیره", "")
            Common.ReportErrors(ex, "", True)
        Finally
            ProgressMessage.Dispose()
            ProgressMessage.Close()
        End Try
    End Sub

    Private Sub FactorReport_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Activated
        grdMain.Focus()
    End Sub

    ''' <summary>
    ''' Formats the numeric columns with the warehouse decimal count. cbUseUnit2 swaps the primary
    ''' and secondary quantity and unit bindings, and the second-unit columns and totals appear only
    ''' when Use2Unit is on.
    ''' </summary>
    Private Sub Factor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            grdMain.Focus()
            Dim NumberFormat As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
            dgcNetPrice.DefaultCellStyle.Format = NumberFormat
            dgcTotalPrice.DefaultCellStyle.Format = NumberFormat
            dgcValue.DefaultCellStyle.Format = NumberFormat
            dgcValue2.DefaultCellStyle.Format = NumberFormat
            dgcAvarezTotal.DefaultCellStyle.Format = NumberFormat
            dgcDiscontTotal.DefaultCellStyle.Format = NumberFormat
            dgcHaml.DefaultCellStyle.Format = NumberFormat
            dgcPayableTotal.DefaultCellStyle.Format = NumberFormat

            dgcWareFee.DefaultCellStyle.Format = NumberFormat
            dgcWareTotal.DefaultCellStyle.Format = NumberFormat
            dgcProfit.DefaultCellStyle.Format = NumberFormat
            dgcWareRem.DefaultCellStyle.Format = NumberFormat
            dgcWareRemTotal.DefaultCellStyle.Format = NumberFormat
            If PanelForm.cbUseUnit2.Checked Then
                dgcValue.DataPropertyName = "Value2"
                dgcUnit.DataPropertyName = "Unit2Name"
                dgcValue2.DataPropertyName = "Request"
                dgcUnit2Name.DataPropertyName = "UnitName"
            Else
                dgcValue.DataPropertyName = "Request"
                dgcUnit.DataPropertyName = "UnitName"
                dgcValue2.DataPropertyName = "Value2"
                dgcUnit2Name.DataPropertyName = "Unit2Name"
            End If
            dgcValue2.Visible = SharedData.AppConfig.Factor.Use2Unit
            dgcUnit2Name.Visible = SharedData.AppConfig.Factor.Use2Unit
            lblSumValue2.Visible = SharedData.AppConfig.Factor.Use2Unit
            txtSumValue2.Visible = SharedData.AppConfig.Factor.Use2Unit
            ' First shows totals for the whole view; the next call then overwrites them with
            ' running totals when a current row exists.
            SumUpto(Nothing)
            grdMain_CurrentCellChanged(Nothing, Nothing)
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed

    End Sub

    ''' <summary>
    ''' The form does not open factors itself; it raises this event with the factor's ID and type
    ''' for a listener to handle.
    ''' </summary>
    Public Event ShowForm As FactorList.ShowFactorHandler


    ''' <summary>
    ''' Reads the row through the view, so it respects the sort and filter; rows whose ID is zero or
    ''' negative are ignored.
    ''' </summary>
    Private Sub btnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModify.Click
        If dtMain.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            Dim row As AccWinData.dsFactor.ViwAccFactorFactorDetailRow = DirectCast(dtMain.DefaultView(grdMain.CurrentRowIndex).Row, AccWinData.dsFactor.ViwAccFactorFactorDetailRow)
            If row.ID <= 0 Then Exit Sub
            RaiseEvent ShowForm(Me, New FactorList.ShowFactorEvent(row.FactorID, CType(row.Type, AccTypes.FactorType)))
        End If
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub miModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miModify.Click
        btnModify_Click(sender, e)
    End Sub

    Private Sub miEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEnd.Click
        btnEnd_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Forwards keys seen by the form to the grid's key handler.
    ''' </summary>
    Private Sub FactorReport_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles MyBase.PreviewKeyDown
        grdMain.azDataGridViw_KeyDown(sender, New KeyEventArgs(e.KeyData))
    End Sub

    Private Sub grdMain_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdMain.PreviewKeyDown
    End Sub

    ''' <summary>
    ''' For each row in the view, fills DatePer from the Gregorian _Date, formatted with "/" and
    ''' with the century following TarikhBaGharn. It fills PersonName from the account title found
    ''' by the four person IDs, leaving it unchanged when no row or no title is found. One
    ''' PersianDate is reused for every row.
    ''' </summary>
    Private Sub AfterLoad()
        If dtMain Is Nothing Then Exit Sub
        Dim ind As Integer = 0
        Dim Date1 As New PersianDate

        Dim FactorRow As AccWinData.dsFactor.ViwAccFactorFactorDetailRow
        Dim AccRow As AccWinData.dsAccounts.AccListRow

        Dim drv As DataRowView
        Do While ind < dtMain.DefaultView.Count
            drv = dtMain.DefaultView(ind)
            If drv Is Nothing Then Exit Sub
            FactorRow = DirectCast(drv.Row, AccWinData.dsFactor.ViwAccFactorFactorDetailRow)
            Date1.GeorgianValue = FactorRow._Date
            FactorRow.DatePer = Date1.Value(True, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")

            AccRow = SharedData.FindAccListRow(FactorRow.PersonTotalID, FactorRow.PersonControlID, FactorRow.PersonDetailID1, FactorRow.PersonDetailID2, True, False)
            If AccRow IsNot Nothing AndAlso Not AccRow.IsTitleNull Then FactorRow.PersonName = AccRow.Title
            ind += 1
        Loop

    End Sub

    ''' <summary>
    ''' The print dialog defaults to A4 landscape. Print-only mode forces all rows and the default
    ''' sort; otherwise printing preselects the selected rows when the grid has a selection.
    ''' Cancelling the dialog prints nothing.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrnOptions As New PrinterOptions
        With PrnOptions
            .rbA4Portrait.Enabled = True
            .rbA4Landscape.Enabled = True
            .rbA4Landscape.IsChecked = True
            .rbA3Portrait.Enabled = True
            .cbUseAlternate.Enabled = False
            .gbPrintRegion.Enabled = True

            If PrintOnly Then
                .rbPrintAll.IsChecked = True
                .gbPrintRegion.Enabled = False
                .rbSortAsDefault.IsChecked = True
                .gbSortOn.Enabled = False
            Else
                .gbSortOn.Enabled = True
                If grdMain.IsAnySelected Then
                    .rbPrintSelected.IsChecked = True
                Else
                    .rbPrintAll.IsChecked = True
                End If
            End If

            If .ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub
        End With

        Dim rept As New FactorReportPrint
        With PanelForm
            If PrnOptions.rbSortAsDefault.IsChecked Then dtMain.DefaultView.Sort = "Date, WareOutID, Number"
            ' The report type follows the radios: person-order first, then order, and person when
            ' neither is checked.
            rept.ShowReport(lblTitle.Text, dtMain, PrnOptions, _
                IIf(PanelForm.rbGroupByPersonOrder.Checked, AccTypes.FactorReportType.ByPersonOrder, _
                IIf(PanelForm.rbGroupByOrder.Checked, AccTypes.FactorReportType.ByOrder, AccTypes.FactorReportType.ByPerson)), _
                "", acOrder.Text, acPerson.Text, .cbUseUnit2.Checked)
            ' Refreshes only when the form is on screen.
            If Not PrintOnly Then Me.Refresh()
        End With
    End Sub

    Private Sub miPrintList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintList.Click
        btnPrint_Click(sender, e)
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports the grid under the current title.
        grdMain.ExportExcel(Me.lblTitle.Text, True, True)
    End Sub

    ''' <summary>
    ''' Builds a RowFilter from the search text. Single quotes are doubled so the text stays inside
    ''' the filter's string literals, and LIKE patterns are escaped. Text columns are matched
    ''' against two Language.StandardText forms that differ only in the last argument. Number and
    ''' UserNumber need an exact match, while other numeric columns are converted to strings and
    ''' matched by substring. Blank text clears the filter.
    ''' </summary>
    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text.Trim <> "" Then
            Dim txt As String = Replace(txtSearch.Text.Trim, "'", "''")
            Dim TypedDigitsText As String = WarehouseInOutShow.EscapeLike(Replace(Language.StandardText(txtSearch.Text.Trim, True, False), "'", "''"))
            Dim PersianDigitsText As String = WarehouseInOutShow.EscapeLike(Replace(Language.StandardText(txtSearch.Text.Trim, True, True), "'", "''"))
            Dim txtLike As String = WarehouseInOutShow.EscapeLike(txt)
            dtMain.DefaultView.RowFilter = "PersonName like '%" & TypedDigitsText & "%' OR PersonName like '%" & PersianDigitsText & "%' " & _
             " OR Convert(TotalPrice, 'System.String') like '%" & txtLike & "%' " & _
             " OR Convert(NetPrice, 'System.String') like '%" & txtLike & "%' " & _
             " OR Convert(Number, 'System.String') = '" & txt & "' " & _
             " OR Convert(Request, 'System.String') like '%" & txtLike & "%' " & _
             " OR DatePer like '%" & txtLike & "%' " & _
             " OR VizitorName like '%" & TypedDigitsText & "%' OR VizitorName like '%" & PersianDigitsText & "%' " & _
             " OR Description like '%" & TypedDigitsText & "%' OR Description like '%" & PersianDigitsText & "%' " & _
             " OR SellTypeName like  '%" & TypedDigitsText & "%' OR SellTypeName like '%" & PersianDigitsText & "%' " & _
             " OR OrderCode like '%" & txtLike & "%' OR OrderName like '%" & TypedDigitsText & "%' OR OrderName like '%" & PersianDigitsText & "%' " & _
             " OR Convert(UserNumber, 'System.String') = '" & txt & "' "
        Else
            dtMain.DefaultView.RowFilter = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides the document number and date columns to match the menu check.
    ''' </summary>
    Private Sub miShowDoc_Click(sender As Object, e As EventArgs) Handles miShowDoc.Click
        dgcDocNum.Visible = miShowDoc.Checked
        dgcDocDatePer.Visible = miShowDoc.Checked
    End Sub

    ''' <summary>
    ''' Shows or hides the order document columns to match the menu check.
    ''' </summary>
    Private Sub miShowOrderDoc_Click(sender As Object, e As EventArgs) Handles miShowOrderDoc.Click
        dgcOrderNumber.Visible = miShowOrderDoc.Checked
        dgcOrderDocNumber.Visible = miShowOrderDoc.Checked
        dgcOrderDocDatePer.Visible = miShowOrderDoc.Checked
    End Sub

    Private Sub btnSaveTTMS_Click(sender As Object, e As EventArgs) Handles btnSaveTTMS.Click
    End Sub

End Class
