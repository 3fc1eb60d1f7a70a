' Fills and drives the warehouse ledger report form. On load it has _WarehouseForm fill DsMain and
' copies that form's range, goods and person into the header labels. It then walks the rows of the
' view once to count items, sum quantities and amounts, and write a running remainder into each
' row. The grid is bound to the ViwAccWarehouse view only after that pass, and every later action
' works on the same DefaultView: search and the selected-rows toggle set its RowFilter, printing
' may reset its Sort, and showing a document maps the grid's current index back into it. Menu
' items and the Enter key call the matching button handlers.
Imports AccWin.AccTools
Imports DorraTia
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.UI

Partial Public Class WarehouseShow
    Inherits AccWin.AccTools.BaseForm

    ''' <summary>
    ''' Runs once when the form loads and does nothing in the designer. The steps depend on each
    ''' other's order: the data must be prepared before the totals pass, and the grid is bound only
    ''' at the end.
    ''' </summary>
    Private Sub Warehouse_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Cursor = Cursors.WaitCursor
            ' The user's warehouse access value is masked with a fixed flag constant, and any
            ' non-zero result counts as full access. Only such users see the group change button.
            Dim WarehouseFullAccess As Boolean = (CurUser.Access.Warehouse And 4294967296L) > 0
            btnGroupChange.Visibility = IIf(WarehouseFullAccess, ElementVisibility.Visible, ElementVisibility.Hidden)
            ' One number format, built from the configured warehouse decimals, is shared by every
            ' quantity and price column, so they all show the same precision.
            Dim prn As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
            Me.dgcPrice.DefaultCellStyle.Format = prn
            Me.dgcTotalPrice.DefaultCellStyle.Format = prn
            Me.dgcIn.DefaultCellStyle.Format = prn
            Me.dgcOut.DefaultCellStyle.Format = prn
            Me.dgcRem.DefaultCellStyle.Format = prn
            Me.dgcFactorFee.DefaultCellStyle.Format = prn
            Me.dgcFactorProfit.DefaultCellStyle.Format = prn

            pnlUp.BackColor = AccToolsSettings.ReportBackColor
            pnlDown.BackColor = AccToolsSettings.ReportBackColor
            lblSortOn.ForeColor = AccToolsSettings.ReportBackColor

            Label1.BackColor = AccToolsSettings.ReportBackColor
            Label3.BackColor = AccToolsSettings.ReportBackColor
            Label7.BackColor = AccToolsSettings.ReportBackColor
            Label8.BackColor = AccToolsSettings.ReportBackColor
            Label9.BackColor = AccToolsSettings.ReportBackColor
            Label10.BackColor = AccToolsSettings.ReportBackColor
            Label11.BackColor = AccToolsSettings.ReportBackColor
            Label12.BackColor = AccToolsSettings.ReportBackColor
            Label14.BackColor = AccToolsSettings.ReportBackColor
            Label15.BackColor = AccToolsSettings.ReportBackColor
            Label16.BackColor = AccToolsSettings.ReportBackColor
            lblCoName.BackColor = AccToolsSettings.ReportBackColor
            lblFrom.BackColor = AccToolsSettings.ReportBackColor
            lblFromValue.BackColor = AccToolsSettings.ReportBackColor
            lblTitle.BackColor = AccToolsSettings.ReportBackColor
            lblTo.BackColor = AccToolsSettings.ReportBackColor
            lblToValue.BackColor = AccToolsSettings.ReportBackColor
            lblRequestInItem.BackColor = AccToolsSettings.ReportBackColor
            lblRequestInRem.BackColor = AccToolsSettings.ReportBackColor
            lblRequestInSum.BackColor = AccToolsSettings.ReportBackColor
            lblRequestOutItem.BackColor = AccToolsSettings.ReportBackColor
            lblRequestOutRem.BackColor = AccToolsSettings.ReportBackColor
            lblRequestOutSum.BackColor = AccToolsSettings.ReportBackColor
            lblRialRequestInRem.BackColor = AccToolsSettings.ReportBackColor
            lblRialRequestInSum.BackColor = AccToolsSettings.ReportBackColor
            lblRialRequestOutRem.BackColor = AccToolsSettings.ReportBackColor
            lblRialRequestOutSum.BackColor = AccToolsSettings.ReportBackColor
            lblAccount.BackColor = AccToolsSettings.ReportBackColor
            lblCode.BackColor = AccToolsSettings.ReportBackColor
            lblTotalItem.BackColor = AccToolsSettings.ReportBackColor


            Label1.ForeColor = AccToolsSettings.ReportLabel
            Label3.ForeColor = AccToolsSettings.ReportLabel
            Label7.ForeColor = AccToolsSettings.ReportLabel
            Label8.ForeColor = AccToolsSettings.ReportLabel
            Label9.ForeColor = AccToolsSettings.ReportLabel
            Label10.ForeColor = AccToolsSettings.ReportLabel
            Label11.ForeColor = AccToolsSettings.ReportLabel
            Label12.ForeColor = AccToolsSettings.ReportLabel
            Label14.ForeColor = AccToolsSettings.ReportLabel
            Label15.ForeColor = AccToolsSettings.ReportLabel
            Label16.ForeColor = AccToolsSettings.ReportLabel
            lblCoName.ForeColor = AccToolsSettings.ReportValue
            lblFrom.ForeColor = AccToolsSettings.ReportLabel
            lblFromValue.ForeColor = AccToolsSettings.ReportValue
            lblTitle.ForeColor = AccToolsSettings.ReportValue
            lblTo.ForeColor = AccToolsSettings.ReportLabel
            lblToValue.ForeColor = AccToolsSettings.ReportValue
            lblRequestInItem.ForeColor = AccToolsSettings.ReportValue
            lblRequestInRem.ForeColor = AccToolsSettings.ReportValue
            lblRequestInSum.ForeColor = AccToolsSettings.ReportValue
            lblRequestOutItem.ForeColor = AccToolsSettings.ReportValue
            lblRequestOutRem.ForeColor = AccToolsSettings.ReportValue
            lblRequestOutSum.ForeColor = AccToolsSettings.ReportValue
            lblRialRequestInRem.ForeColor = AccToolsSettings.ReportValue
            lblRialRequestInSum.ForeColor = AccToolsSettings.ReportValue
            lblRialRequestOutRem.ForeColor = AccToolsSettings.ReportValue
            lblRialRequestOutSum.ForeColor = AccToolsSettings.ReportValue
            lblAccount.ForeColor = AccToolsSettings.ReportValue
            lblCode.ForeColor = AccToolsSettings.ReportValue
            lblTotalItem.ForeColor = AccToolsSettings.ReportValue
            ' The grid is unbound while PrepareData fills DsMain and the loop below edits the
            ' rows. It is rebound to the view after all row values are written.
            grdMain.DataSource = Nothing
            _WarehouseForm.PrepareData(DsMain)
            lblCoName.Text = SharedData.AppConfig.Company.Title

            ' The sort combo gets its index from the text of lblSortOn, which is implicitly
            ' converted to an integer.
            cbSortOn.SelectedIndex = lblSortOn.Text

            ' Every header setting below is read from the options form that opened this report, so
            ' that form must still hold the user's choices when this form loads.
            With _WarehouseForm
                ' In second-unit mode the in, out and remaining columns bind to the "2" fields.
                ' The totals pass below follows the same switch.
                If .cbUseUnit2.Checked Then
                    dgcIn.DataPropertyName = "RequestIn2"
                    dgcOut.DataPropertyName = "RequestOut2"
                    dgcRem.DataPropertyName = "RequestRem2"
                Else
                    dgcIn.DataPropertyName = "RequestIn"
                    dgcOut.DataPropertyName = "RequestOut"
                    dgcRem.DataPropertyName = "RequestRem"
                End If

                If SharedData.AppConfig.Warehouse.DocGeneration = AccConfigurationValues.WarehouseDocGenerationTypes.ManualForAllDocs Then 'برای نمایش و چاپ نام سند تولید کننده حواله
                    dgcOtherTitle.Width = 110
                Else
                    dgcOtherTitle.Width = dgcOtherTitle.MinimumWidth
                End If

                ' Price columns are hidden for a count-only report, both with the least width and with
                ' Visible set to False.
                If .cbCountOnly.Checked Then
                    dgcTotalPrice.Width = dgcTotalPrice.MinimumWidth
                    dgcPrice.Width = dgcPrice.MinimumWidth
                    dgcTotalPrice.Visible = False
                    dgcPrice.Visible = False
                Else
                    dgcTotalPrice.Width = 135
                    dgcPrice.Width = 101
                    dgcTotalPrice.Visible = True
                    dgcPrice.Visible = True
                End If

                ' The range labels follow whichever range type was chosen on the options form:
                ' date, number, or document. Dates are formatted with the company's calendar and
                ' century settings.
                If .rbByDate.Checked Then
                    lblFrom.Text = "از تاریخ: "
                    lblTo.Text = "تا تاریخ: "
                    lblFromValue.Text = .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
                    lblToValue.Text = .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
                ElseIf .rbByNum.Checked Then
                    lblFrom.Text = "از شماره:"
                    lblTo.Text = "تا شماره:"
                    lblFromValue.Text = .txtNumFrom.Value
                    lblToValue.Text = .txtNumTo.Value
                Else
                    lblFrom.Text = "از سند:"
                    lblTo.Text = "تا سند:"
                    lblFromValue.Text = .txtDocFrom.Value
                    lblToValue.Text = .txtDocTo.Value
                End If
            End With
            Dim rw As dsAccounts.AccListRow
            ' With no goods selected, the account label shows a fixed text and the code is left
            ' blank. A selected person is appended to whatever the label already holds.
            If _WarehouseForm.acAccount.SelectedRow IsNot Nothing Then
                rw = _WarehouseForm.acAccount.SelectedRow
                lblAccount.Text = rw.Title
                lblCode.Text = rw.Code
                rw = Nothing
            Else
                lblAccount.Text = "همه"
                lblCode.Text = String.Empty
            End If

            If _WarehouseForm.acPerson.SelectedRow IsNot Nothing Then _
                lblAccount.Text &= " برای " & DirectCast(_WarehouseForm.acPerson.SelectedRow, dsAccounts.AccListRow).Title

            ' Counts the whole table, not the filtered view.
            lblTotalItem.Value = DsMain.ViwAccWarehouse.Count
            lblRequestInItem.Value = 0
            lblRequestOutItem.Value = 0
            lblRequestInSum.Value = 0
            lblRequestOutSum.Value = 0
            lblRialRequestOutSum.Value = 0
            lblRialRequestInSum.Value = 0
            ' TotalMines counts rows whose running remainder fell below zero. It is only
            ' incremented when a goods account is selected and no person is selected.
            Dim TotalMines As Integer = 0
            With _WarehouseForm
                ' RemIn and RemInHor start at zero and accumulate across the view in its current
                ' sort order. Each row's remainder is therefore the running balance up to that
                ' row, and it changes if the view order changes.
                Dim RemIn As Decimal
                Dim RemInHor As Decimal
                For Each rowView As System.Data.DataRowView In DsMain.ViwAccWarehouse.DefaultView
                    Dim Row As dsReports2.ViwAccWarehouseRow = DirectCast(rowView.Row, dsReports2.ViwAccWarehouseRow)
                    ' A row counts as an outgoing item when its out quantity is non-zero, and
                    ' otherwise as an incoming item, so a row with both quantities zero is counted
                    ' as incoming. Its TotalPrice goes to the matching amount sum.
                    If _WarehouseForm.cbUseUnit2.Checked Then
                        If Row.RequestOut2 <> 0 Then
                            lblRequestOutItem.Value += 1
                            lblRialRequestOutSum.Value += Row.TotalPrice
                        Else
                            lblRequestInItem.Value += 1
                            lblRialRequestInSum.Value += Row.TotalPrice
                        End If

                        lblRequestInSum.Value += Row.RequestIn2
                        lblRequestOutSum.Value += Row.RequestOut2
                    Else
                        If Row.RequestOut <> 0 Then
                            lblRequestOutItem.Value += 1
                            lblRialRequestOutSum.Value += Row.TotalPrice
                        Else
                            lblRequestInItem.Value += 1
                            lblRialRequestInSum.Value += Row.TotalPrice
                        End If

                        lblRequestInSum.Value += Row.RequestIn
                        lblRequestOutSum.Value += Row.RequestOut
                    End If
                    ' Both unit remainders are always computed, whatever the unit switch says.
                    ' Example: rows with in 5, then out 3, then out 4 give RequestRem values of 5,
                    ' 2 and -2.
                    RemIn += Row.RequestIn - Row.RequestOut
                    RemInHor += Row.RequestIn2 - Row.RequestOut2
                    Row.RequestRem = RemIn
                    Row.RequestRem2 = RemInHor
                    ' In that example the third row is painted red and TotalMines becomes 1, which
                    ' triggers the warning below. A remainder that dips negative midway is flagged
                    ' even if the final balance is positive.
                    If .acPerson.SelectedRow Is Nothing AndAlso (Not .acAccount.SelectedRow Is Nothing) AndAlso (Row.RequestRem < 0) Then
                        Row.BackColor = AccToolsSettings.ListSelectionColorRed.ToArgb
                        TotalMines += 1
                    End If
                Next
            End With
            ' Only one side of the remainder shows a value. With an in-sum of 10 and an out-sum of
            ' 4, the in remainder is 6 and the out remainder is 0. With 4 and 10, the out
            ' remainder is 6. When the sums are equal, both are 0.
            If lblRequestInSum.Value > lblRequestOutSum.Value Then
                lblRequestInRem.Value = lblRequestInSum.Value - lblRequestOutSum.Value
                lblRequestOutRem.Value = 0
            Else
                lblRequestInRem.Value = 0
                lblRequestOutRem.Value = lblRequestOutSum.Value - lblRequestInSum.Value
            End If

            ' Amount remainders are split the same way, using the price sums.
            If lblRialRequestInSum.Value > lblRialRequestOutSum.Value Then
                lblRialRequestInRem.Value = lblRialRequestInSum.Value - lblRialRequestOutSum.Value
                lblRialRequestOutRem.Value = 0
            Else
                lblRialRequestInRem.Value = 0
                lblRialRequestOutRem.Value = lblRialRequestOutSum.Value - lblRialRequestInSum.Value
            End If

            ' The warning appears once per load, however many rows went negative.
            If TotalMines > 0 Then
                DorraTia.DalsaTor.Show("<B><RED>با توجه به منفی شدن موجودی این کالا، ممکن است فی محاسبه شده برای حواله‌ها صحبح نباشند.</RED></B>" & vbCr & vbCr & "تذکر: ممکن است موجودی نهایی منفی نباشد، ولی در مراحلی منفی شده باشد که این موضوع هم منجر به ایجاد مشکل می‌شود.", "توجه")
            End If

            ' The table itself is iterated here, so every row gets its warehouse name, including
            ' rows hidden by a filter. WarehouseNo is used as the index into Warehouse.WareNames.
            For Each rowX As AccWinData.dsReports2.ViwAccWarehouseRow In DsMain.ViwAccWarehouse
                rowX.WarehouseName = Warehouse.WareNames(rowX.WarehouseNo)
            Next

            grdMain.DataSource = DsMain.ViwAccWarehouse.DefaultView
            grdMain.Focus()
            If AccToolsSettings.AutoResizeLists Then
            End If

            Cursor = Cursors.Default
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the grid acts like the show-document button.
    ''' </summary>
    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Nothing happens on an empty view or when no row is current. The grid's current index is used
    ''' directly as an index into DefaultView, so it relies on the grid showing rows in view order.
    ''' </summary>
    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        If DsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso Not grdMain.CurrentRowIndex < 0 Then
            Dim Row As dsReports2.ViwAccWarehouseRow = DirectCast(DsMain.ViwAccWarehouse.DefaultView(grdMain.CurrentRowIndex).Row, dsReports2.ViwAccWarehouseRow)
            ' Rows with a positive WarehouseID open the warehouse document (kind 0). Other rows
            ' open the document item by DocItemID (kind 1).
            If Row.WarehouseID > 0 Then
                RaiseEvent ShowDocument(sender, New LedgerShow.ShowDocEvent(0, Row.WarehouseID))
            Else
                RaiseEvent ShowDocument(sender, New LedgerShow.ShowDocEvent(1, Row.DocItemID))
            End If
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Sends the grid a synthetic Insert key press, so selecting a row behaves exactly like
    ''' pressing Insert in the grid.
    ''' </summary>
    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    ''' <summary>
    ''' Builds a DataView RowFilter from the search dialog. The new filter replaces any existing
    ''' one, including the "Selected" filter. If the dialog is cancelled, the view is left
    ''' unchanged.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        With frmSearch
            If .ShowDialog = DialogResult.OK Then
                Dim Filter As String
                ' The neutral " 0=0 " prefix lets each criterion start with AND. Its length is 5,
                ' which is what the emptiness check below tests.
                Filter = " 0=0 "
                ' The description is normalized the same way stored text is, including digit
                ' shapes, and is written back into the dialog box before matching.
                .txtDescription.Text = Language.StandardText(.txtDescription.Text.Trim, True, SharedData.AppConfig.Global.ChangeDigitShapes)
                If .txtDescription.Text.Trim <> "" Then
                    ' LIKE wildcards are escaped first, and single quotes are then doubled so the
                    ' text stays inside the quoted literal.
                    Dim SearchText As String = WarehouseInOutShow.EscapeLike(.txtDescription.Text).Replace("'", "''")
                    If .cbSearchFromStart.Checked Then
                        Filter &= " AND (Description like '" & SearchText & "%' or PersonTitle like '" & SearchText & "%'" & " or DetailDescription like '" & SearchText & "%')"
                    Else
                        Filter &= " AND (Description like '%" & SearchText & "%' or PersonTitle like '%" & SearchText & "%'" & " or DetailDescription like '%" & SearchText & "%')"
                    End If
                End If
                If .cbByNumber.Checked Then
                    Filter &= " AND Number >= " & .txtNumFrom.Value & " AND Number <= " & .txtNumTo.Value
                End If
                If .cbByDate.Checked Then
                    ' Dates use the invariant MM/dd/yyyy form inside # literals, as DataView
                    ' expressions expect. The upper bound is 23:59:59, so rows from anywhere on
                    ' the end day still match.
                    Filter &= " AND Date >= #" & .txtDateFrom.DateValue.GeorgianValue.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#" _
                        & " AND Date <= #" & .txtDateTo.DateValue.GeorgianValue.ToString("MM/dd/yyyy 23:59:59", Globalization.CultureInfo.InvariantCulture) & "#"
                End If
                ' A row matches when either its in quantity or its out quantity falls within the
                ' range.
                If .cbByRequest.Checked Then
                    Filter &= " AND ((RequestIn >= " & .txtRequestFrom.Value & " AND RequestIn <= " & .txtRequestTo.Value
                    Filter &= ") OR (RequestOut >= " & .txtRequestFrom.Value & " AND RequestOut <= " & .txtRequestTo.Value & "))"
                End If

                ' If no criterion was added, the filter is still the 5-character prefix, so it is
                ' cleared instead.
                If Not Filter.Length > 5 Then Filter = String.Empty
                DsMain.ViwAccWarehouse.DefaultView.RowFilter = Filter
            End If
        End With
    End Sub

    Private Sub btnGoods_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Shows the printer options dialog preset for this report, then passes the current view data
    ''' and header texts to WarehousePrint.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Options As New PrinterOptions

        With Options
            .rbA4Portrait.IsChecked = True
            .gbPrintRegion.Enabled = True
            .SetEnablePaper(PrinterOptions.PaperType.A4, True)
            .SetEnablePaper(PrinterOptions.PaperType.A5Landscape, True)
            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .gbSortOn.Enabled = True
            ' Defaults to printing only selected rows while the selection sum panel is showing.
            If pnlSelectionSum.Visible Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If

            ' On cancel the dialog is disposed and nothing is printed.
            If .ShowDialog <> DialogResult.OK Then Options.Dispose() : Return
        End With

        Dim prn As New WarehousePrint
        Dim ReportTitle As String = "دفتــر كـــالا"
        Dim FromDate As String
        Dim ToDate As String
        Dim AccountTitle As String
        Dim AccountCode As String

        With _WarehouseForm
            ' The header texts are rebuilt here from the options form rather than taken from the
            ' labels set at load time.
            If .acAccount.SelectedRow Is Nothing Then
                AccountTitle = "نـام كـالا: «همه كالاها»"
                AccountCode = "كـد كالا:"
            Else
                AccountTitle = "نـام كـالا:" & .acAccount.SelectedRow("Title")
                AccountCode = "كـد كالا:" & .acAccount.SelectedRow("Code")
            End If
            If .rbByDate.Checked Then
                FromDate = "از تاریخ: " & .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
                ToDate = "تا تاریخ: " & .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
            ElseIf .rbByNum.Checked Then
                FromDate = "از شماره:" & .txtNumFrom.Value
                ToDate = "تا شماره:" & .txtNumTo.Value
            Else
                FromDate = "از سند:" & .txtDocFrom.Value
                ToDate = "تا سند:" & .txtDocTo.Value
            End If

            ' The default sort order replaces whatever sort the view had before the report is
            ' built. The running remainders written at load time are not recalculated for the new
            ' order.
            If Options.rbSortAsDefault.IsChecked Then
                DsMain.ViwAccWarehouse.DefaultView.Sort = "Date, IsInOrOut, Number, ID"
            End If
            ' The count-only flag is passed so the report can match the hidden price columns.
            prn.ShowReport(ReportTitle, DsMain.ViwAccWarehouse, FromDate, ToDate, AccountTitle, AccountCode, Options, Me.MdiParent, _WarehouseForm.cbCountOnly.Checked, 1)
            Options.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Menu items reuse the button handlers so both paths behave identically.
    ''' </summary>
    Private Sub miShowDoc_Click(sender As Object, e As EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(sender As Object, e As EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub miSearch_Click(sender As Object, e As EventArgs) Handles miSearch.Click
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    ''' <summary>
    ''' Toggles between showing only rows whose Selected column is true and showing all rows. Any
    ''' non-empty filter, including a search filter, counts as active, so pressing the button then
    ''' clears it.
    ''' </summary>
    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        If DsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty Then
            DsMain.ViwAccWarehouse.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            DsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    ''' <summary>
    ''' Hiding the panel triggers the VisibleChanged handler below.
    ''' </summary>
    Private Sub btnCloseSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    ''' <summary>
    ''' When the selection sum panel is hidden, any active filter is dropped and the toggle button's
    ''' text is restored to its default text, so the grid shows every row again.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If Not pnlSelectionSum.Visible Then
            If DsMain.ViwAccWarehouse.DefaultView.RowFilter <> "" Then
                DsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
                btnShowSelected.Text = "انتخاب شده‌ها"
            End If
        End If
    End Sub
End Class
