' Shows the warehouse in/out rows that the parent panel loads into dsMain, with running totals up
' to the current row and separate totals for the rows marked Selected. The Show and ShowDialog
' overloads store the parent panel in _WarehouseForm before the form opens, because Load and
' RefreshList read its options and call its PrepareData. The Search dialog marks rows through the
' Selected column, while the search box and the Show Selected button filter through the default
' view's RowFilter. The same default view drives the grid, the running totals and printing.
' Double-click, Enter and the menu item all open a document through btnShowDoc_Click, which raises
' ShowDocument.
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Partial Public Class WarehouseInOutShow
    Inherits BaseFormKryp

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        ' Print, Select and Show Document are usable only while the view has rows and a current
        ' row exists. The row index is clamped to the last row of the view.
        If dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso (Not grdMain.CurrentRowIndex < 0) Then
            If grdMain.CurrentRowIndex >= dsMain.ViwAccWarehouse.DefaultView().Count Then grdMain.CurrentRowIndex = dsMain.ViwAccWarehouse.DefaultView().Count - 1
            btnPrint.Enabled = True
            btnSelect.Enabled = True : btnShowDoc.Enabled = True
        Else
            btnPrint.Enabled = False
            btnSelect.Enabled = False : btnShowDoc.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the current row's error text, then walks the default view in display order and adds
    ''' Request, TotalPrice and VRequest up to and including the current row. For example, if the
    ''' current row is third and the Requests are 5, 2 and 4, lblSum shows 11.
    ''' </summary>
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso (Not grdMain.CurrentRowIndex < 0) Then
            Dim CurRow As dsReports2.ViwAccWarehouseRow = DirectCast(dsMain.ViwAccWarehouse.DefaultView(grdMain.CurrentRowIndex).Row, dsReports2.ViwAccWarehouseRow)
            If (Not CurRow Is Nothing) AndAlso Not CurRow.IsErrorTextNull Then
                pnlMsg.Visible = True
                lblMsg.Text = CurRow.ErrorText
            Else
                pnlMsg.Visible = False
            End If
            Dim SumRequest, SumPrice, SumVRequest As Decimal : SumRequest = 0 : SumPrice = 0 : SumVRequest = 0
            Dim RowNumber As Long = 0
            For Each row As System.Data.DataRowView In dsMain.ViwAccWarehouse.DefaultView
                RowNumber += 1
                Dim WareRow As dsReports2.ViwAccWarehouseRow = CType(row.Row, dsReports2.ViwAccWarehouseRow)
                SumRequest += WareRow.Request : SumPrice += WareRow.TotalPrice : SumVRequest += WareRow.VRequest
                ' Rows are compared by reference, so the loop stops right after adding the current
                ' row.
                If WareRow Is CurRow Then Exit For
            Next
            ' LastNumber only grows; it keeps the farthest row position the cursor has reached.
            If RowNumber > LastNumber Then LastNumber = RowNumber
            lblSum.Value = SumRequest : lblRialSum.Value = SumPrice : lblVerify.Value = SumVRequest
            lblVRem.Value = SumRequest - SumVRequest
        End If
    End Sub

    ''' <summary>
    ''' A Nothing argument means a full recount over every row whose Selected column is true.
    ''' Otherwise the totals change by one row: a True Action subtracts that row's values and a
    ''' False Action adds them.
    ''' </summary>
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        If e Is Nothing Then
            lblSelSum.Value = 0 : lblSelRialSum.Value = 0 : lblSelVerify.Value = 0
            Dim data As System.Data.DataRow() = dsMain.ViwAccWarehouse.Select("Selected")
            For i As Integer = 0 To data.Length - 1
                Dim WareRow As dsReports2.ViwAccWarehouseRow = DirectCast(data(i), dsReports2.ViwAccWarehouseRow)
                lblSelSum.Value += WareRow.Request : lblSelRialSum.Value += WareRow.TotalPrice : lblSelVerify.Value += WareRow.VRequest
            Next
        Else
            Dim CurRow As dsReports2.ViwAccWarehouseRow = DirectCast(e.Row, dsReports2.ViwAccWarehouseRow)
            If e.Action Then
                lblSelSum.Value -= CurRow.Request : lblSelRialSum.Value -= CurRow.TotalPrice : lblSelVerify.Value -= CurRow.VRequest
            Else
                lblSelSum.Value += CurRow.Request : lblSelRialSum.Value += CurRow.TotalPrice : lblSelVerify.Value += CurRow.VRequest
            End If
        End If
        lblSelCount.Value = grdMain.SelectedCount : lblSelVRem.Value = lblSelSum.Value - lblSelVerify.Value
        ' The panel shows only when the selected Request sum is nonzero, so selecting only rows
        ' with zero Request leaves it hidden even though lblSelCount is set.
        pnlSelectionSum.Visible = (lblSelSum.Value <> 0)
    End Sub

    ''' <summary>
    ''' When the grid raises the event, double-clicks outside a cell or on the Selected column are
    ''' ignored, so toggling a row's check box does not also open its document. The mouse position
    ''' is converted to grid client coordinates before the hit test.
    ''' </summary>
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim hit = grdMain.HitTest(grdMain.PointToClient(Windows.Forms.Control.MousePosition).X, grdMain.PointToClient(Windows.Forms.Control.MousePosition).Y)
            If hit.Type <> DataGridViewHitTestType.Cell OrElse _
             grdMain.Columns(hit.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnShowDoc_Click(sender, e)
    End Sub

#Region " Form Functions "

    ''' <summary>
    ''' _WarehouseForm must be set before the base Show, because Load reads the parent panel's check
    ''' boxes, radio buttons and date fields.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As WarehouseInOutPanel)
        _WarehouseForm = ParentForm
        MyBase.Show()
    End Sub
    Public Overloads Function ShowDialog(ByVal ParentForm As WarehouseInOutPanel) As DialogResult
        _WarehouseForm = ParentForm
        Return MyBase.ShowDialog()
    End Function

    Private Sub WarehouseInOutShow_Activated( _
                        ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        grdMain.Focus()
    End Sub

    Private Sub Warehouse_Load( _
                    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In the designer there is no parent panel or data, so none of the setup runs.
        If Me.DesignMode Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' The price, total price and verified quantity columns share the decimal count configured
        ' for the warehouse.
        Dim myNumFormat As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        dgcPrice.DefaultCellStyle.Format = myNumFormat : dgcTotalPrice.DefaultCellStyle.Format = myNumFormat
        dgcVRequest.DefaultCellStyle.Format = myNumFormat
        ' The verification columns appear only when the parent panel's cbOutput is checked.
        If _WarehouseForm.cbOutput.Checked = False Then
            dgcVRequest.Visible = False : dgcVDatePer.Visible = False : dgcVUpdaterName.Visible = False
        End If

        'ایجاد و تنظیم صفحه گزارش
        pnlUp.BackColor = AccToolsSettings.ReportBackColor : pnlDown.BackColor = AccToolsSettings.ReportBackColor
        Label1.BackColor = AccToolsSettings.ReportBackColor : Label8.BackColor = AccToolsSettings.ReportBackColor
        Label15.BackColor = AccToolsSettings.ReportBackColor : Label10.BackColor = AccToolsSettings.ReportBackColor
        lblCoName.BackColor = AccToolsSettings.ReportBackColor : lblFrom.BackColor = AccToolsSettings.ReportBackColor
        lblFromValue.BackColor = AccToolsSettings.ReportBackColor : lblTitle.BackColor = AccToolsSettings.ReportBackColor
        lblTo.BackColor = AccToolsSettings.ReportBackColor : lblToValue.BackColor = AccToolsSettings.ReportBackColor
        lblRialSum.BackColor = AccToolsSettings.ReportBackColor : lblSum.BackColor = AccToolsSettings.ReportBackColor
        lblTotalItem.BackColor = AccToolsSettings.ReportBackColor

        Label1.ForeColor = AccToolsSettings.ReportLabel : Label8.ForeColor = AccToolsSettings.ReportLabel
        Label15.ForeColor = AccToolsSettings.ReportLabel : Label10.ForeColor = AccToolsSettings.ReportLabel
        lblCoName.ForeColor = AccToolsSettings.ReportValue : lblFrom.ForeColor = AccToolsSettings.ReportLabel
        lblFromValue.ForeColor = AccToolsSettings.ReportValue : lblTitle.ForeColor = AccToolsSettings.ReportValue
        lblTo.ForeColor = AccToolsSettings.ReportLabel : lblToValue.ForeColor = AccToolsSettings.ReportValue
        lblRialSum.ForeColor = AccToolsSettings.ReportValue
        lblSum.ForeColor = AccToolsSettings.ReportValue
        lblTotalItem.ForeColor = AccToolsSettings.ReportValue

        ' Price columns are visible only when the bit with value 4294967296 (2^32) is set in the
        ' user's warehouse access. CLng makes the mask test 64-bit.
        Dim showPriceAccess As Boolean = (CLng(PublicValues.CurUser.Access.Warehouse) And 4294967296L) > 0
        dgcPrice.Visible = showPriceAccess : dgcTotalPrice.Visible = showPriceAccess

        lblCoName.Text = SharedData.AppConfig.Company.Title

        With _WarehouseForm
            If .cbUseUnit2.Checked Then
                dgcRequest2.Visible = True
            Else
                dgcRequest2.Visible = False
            End If

            lblTitle.Text = .Text   'Title
            ' The header shows either a date range or a document-number range, following the
            ' parent panel's rbByDate. Dates are formatted with the company's TarikhShamsi setting
            ' and the negated TarikhBaGharn flag.
            If .rbByDate.Checked Then
                lblFrom.Text = "از تاریخ: "
                lblTo.Text = "تا تاریخ: "

                lblFromValue.Text = .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, , Not SharedData.AppConfig.Company.TarikhBaGharn)
                lblToValue.Text = .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, , Not SharedData.AppConfig.Company.TarikhBaGharn)
            Else
                lblFrom.Text = "از سند:"
                lblTo.Text = "تا سند:"

                lblFromValue.Text = .txtDocFrom.Value
                lblToValue.Text = .txtDocTo.Value
            End If
        End With
        ' The data loads after the columns and header are configured. The form is maximized only
        ' after that.
        RefreshList()
        grdMain.Focus()
        Me.Cursor = Cursors.Default
        Me.WindowState = FormWindowState.Maximized

    End Sub

    ''' <summary>
    ''' Unbinds the grid, clears dsMain and lets the parent's PrepareData refill it. It then totals
    ''' every loaded row, fills the display-only columns and rebinds the grid to the default view.
    ''' It always returns True.
    ''' </summary>
    Private Function RefreshList() As Boolean
        grdMain.DataSource = Nothing
        dsMain.Clear()
        ' If the panel was visible, hiding it fires pnlSelectionSum_VisibleChanged, which clears
        ' any RowFilter left on the view.
        pnlSelectionSum.Visible = False
        With _WarehouseForm
            .PrepareData(dsMain)    'PrepareData
            lblTotalItem.Value = dsMain.ViwAccWarehouse.Count
            lblSum.Value = 0 : lblRialSum.Value = 0 : lblVerify.Value = 0
            ' The loop runs over the table, not the view, so these totals cover all loaded rows
            ' whatever filter is active. Here lblSum adds RequestIn.
            For Each Row As dsReports2.ViwAccWarehouseRow In dsMain.ViwAccWarehouse
                lblRialSum.Value += Row.TotalPrice : lblSum.Value += Row.RequestIn : lblVerify.Value += Row.VRequest
                ' A null or non-positive VUpdater counts as unverified, so both the verification
                ' date and the verifier name stay blank.
                If Row.IsVUpdaterNull OrElse Row.VUpdater <= 0 Then
                    Row.VDatePer = String.Empty
                Else
                    Row.VDatePer = (New PersianDate(Row.VDate)).Value(SharedData.AppConfig.Company.TarikhShamsi, , Not SharedData.AppConfig.Company.TarikhBaGharn)
                End If
                If Row.IsVUpdaterNull OrElse Row.VUpdater <= 0 Then
                    Row.VUpdatername = String.Empty
                Else
                    Row.VUpdatername = Security.GetUserName(Row.VUpdater)
                End If
                ' The warehouse name is looked up in Warehouse.WareNames by WarehouseNo.
                Row.WarehouseName = Warehouse.WareNames(Row.WarehouseNo)
            Next
            lblVRem.Value = lblSum.Value - lblVerify.Value
            grdMain.DataSource = dsMain.ViwAccWarehouse.DefaultView
        End With
        Return True
    End Function
    ''' <summary>
    ''' Enter on the grid opens the current row's document, the same as the Show Document button.
    ''' </summary>
    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub
#End Region

#Region " Grid Toolbar "

    ''' <summary>
    ''' A row with a positive DocItemID raises ShowDocument with kind 1 and that item ID; any other
    ''' row raises kind 0 with its own ID. Another form handles the event, and the form repaints
    ''' afterward.
    ''' </summary>
    Private Sub btnShowDoc_Click( _
                            ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        If dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso (Not grdMain.CurrentRowIndex < 0) Then
            Dim CurRow As dsReports2.ViwAccWarehouseRow = _
                        CType(dsMain.ViwAccWarehouse.DefaultView(grdMain.CurrentRowIndex).Row, dsReports2.ViwAccWarehouseRow)
            If CurRow.DocItemID > 0 Then
                RaiseEvent ShowDocument(sender, New LedgerShow.ShowDocEvent(1, CurRow.DocItemID))
            Else
                RaiseEvent ShowDocument(sender, New LedgerShow.ShowDocEvent(0, CurRow.ID))
            End If
            Me.Refresh()
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    ''' <summary>
    ''' After the dialog is confirmed, the filter starts as " 0=0 " so each chosen condition can be
    ''' appended with AND. Matching rows are marked Selected, and earlier selections are never
    ''' cleared.
    ''' </summary>
    Private Sub btnSearch_Click( _
                        ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        With frmSearch
            If .ShowDialog = DialogResult.OK Then
                Dim strFilter As String = " 0=0 "
                ' The description is normalized with Language.StandardText, and the normalized
                ' text is written back into the dialog's box.
                .txtDescription.Text = Language.StandardText(.txtDescription.Text.Trim, , _
                                                             SharedData.AppConfig.Global.ChangeDigitShapes)
                If .txtDescription.Text.Trim <> "" Then
                    If .cbSearchFromStart.Checked Then
                        ' EscapeLike makes wildcard characters literal, and single quotes are
                        ' doubled afterward so they stay inside the quoted literal.
                        strFilter &= " AND Description like '" & EscapeLike(.txtDescription.Text).Replace("'", "''") & "%'"
                    Else
                        strFilter &= " AND Description like '%" & EscapeLike(.txtDescription.Text).Replace("'", "''") & "%'"
                    End If
                End If
                If .cbByNumber.Checked Then
                    strFilter &= " AND Number >= " & .txtNumFrom.Value & " AND Number <= " & .txtNumTo.Value
                End If
                ' Dates use invariant MM/dd/yyyy inside # literals. The upper bound is exclusive
                ' and moved one day on, so a To date of day D becomes Date < D+1 and matches rows
                ' at any time on D.
                If .cbByDate.Checked Then
                    strFilter &= " AND Date >= #" & .txtDateFrom.DateValue.GeorgianValue.ToString _
                                    ("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#" & " AND Date < #" & _
                                 .txtDateTo.DateValue.GeorgianValue.Date.AddDays(1).ToString("MM/dd/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "#"
                End If
                ' A row matches if either RequestIn or RequestOut falls inside the range.
                If .cbByRequest.Checked Then
                    strFilter &= " AND ((RequestIn >= " & .txtRequestFrom.Value & " AND RequestIn <= " & _
                                 .txtRequestTo.Value
                    strFilter &= ") OR (RequestOut >= " & .txtRequestFrom.Value & " AND RequestOut <= " & _
                                 .txtRequestTo.Value & "))"
                End If
                ' " 0=0 " is five characters long. If no condition was added, the filter becomes
                ' empty and Select returns every row, so every row is marked Selected.
                If strFilter.Length <= 5 Then strFilter = String.Empty
                Dim data As System.Data.DataRow() = dsMain.ViwAccWarehouse.Select(strFilter)
                For i As Integer = 0 To data.Length - 1
                    Dim WareRow As dsReports2.ViwAccWarehouseRow = DirectCast(data(i), dsReports2.ViwAccWarehouseRow)
                    WareRow.Selected = True
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Presets the print dialog: A4 portrait, with A5 and A4_2pp disabled, and Print Selected
    ''' chosen when the selection panel is visible. Cancelling disposes the dialog and stops.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrInfo As New PrinterOptions
        With PrInfo
            .rbA4Portrait.IsChecked = True
            .gbPrintRegion.Enabled = True

            .SetEnablePaper(PrinterOptions.PaperType.A5, False)
            .SetEnablePaper(PrinterOptions.PaperType.A4_2pp, False)

            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .gbSortOn.Enabled = True
            If pnlSelectionSum.Visible Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If
            If Not .ShowDialog() = DialogResult.OK Then PrInfo.Dispose() : Exit Sub
        End With
        Dim Prn As New WarehouseInOutPrint
        With _WarehouseForm
            Dim Title As String = lblTitle.Text
            Dim from, [to] As String
            If .rbByDate.Checked Then
                from = "از تاریخ: " & .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, , Not SharedData.AppConfig.Company.TarikhBaGharn)
                [to] = "تا تاریخ: " & .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, , Not SharedData.AppConfig.Company.TarikhBaGharn)
            Else
                from = "از سند:" & .txtDocFrom.Value : [to] = "تا سند:" & .txtDocTo.Value
            End If
            If PrInfo.rbSortAsDefault.IsChecked Then
                ' This sorts the shared default view, so the grid's row order also changes and
                ' stays that way after printing.
                dsMain.ViwAccWarehouse.DefaultView.Sort = "Date, Number, InOrOut"
            End If
            ' The whole table goes to the report, with the options the user chose, and the report
            ' opens under this form's MDI parent.
            Prn.ShowReport(Title, dsMain.ViwAccWarehouse, from, [to], PrInfo, Me.MdiParent)
            PrInfo.Dispose()
        End With
    End Sub

#End Region

#Region " Menu Items "

    Private Sub miShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub
    Private Sub miSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSearch.Click
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click( _
                            ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()

    End Sub

#End Region

#Region " Selection Summary Panel Buttons "

    ''' <summary>
    ''' Switches the view between showing only Selected rows and no filter. If a search-box filter
    ''' is active, RowFilter is not empty, so a click clears that filter instead.
    ''' </summary>
    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        If dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty Then
            dsMain.ViwAccWarehouse.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    ''' <summary>
    ''' Hiding the summary panel, by its close button or by RefreshList, removes any row filter,
    ''' including one from the search box, and restores the button's caption.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If pnlSelectionSum.Visible = False Then
            If dsMain.ViwAccWarehouse.DefaultView.RowFilter <> "" Then
                dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
                btnShowSelected.Text = "انتخاب شده‌ها"
            End If
        End If
    End Sub

#End Region

#Region " Search "

    ''' <summary>
    ''' Each text column is matched as a substring against two Language.StandardText forms of the
    ''' input, with False and True as the flag. Numeric columns are converted to strings and matched
    ''' by prefix. Code and DatePer match as substrings, and DatePer is also tried with
    ''' Common.StrRevBySeparator of the text on "/". Empty text clears the filter, including a
    ''' "Selected" filter.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text.Trim <> "" Then
            Dim SearchPStr As String = EscapeLike(Language.StandardText(txtSearch.Text.Trim, , False)).Replace("'", "''")
            Dim SearchXStr As String = EscapeLike(Language.StandardText(txtSearch.Text.Trim, , True)).Replace("'", "''")
            Dim SearchText As String = EscapeLike(txtSearch.Text.Trim).Replace("'", "''")

            Dim strQ As String = "Description like '%" & SearchXStr & "%' OR " & _
                                 "Description like '%" & SearchPStr & "%' OR " & _
                                 "DetailDescription like '%" & SearchXStr & "%' OR " & _
                                 "DetailDescription like '%" & SearchPStr & "%' OR " & _
                                 "OrderTitle like '%" & SearchXStr & "%' OR " & _
                                 "OrderTitle like '%" & SearchPStr & "%' OR " & _
                                 "OtherTitle like '%" & SearchXStr & "%' OR " & _
                                 "OtherTitle like '%" & SearchPStr & "%' OR " & _
                                 "PersonTitle like '%" & SearchXStr & "%' OR " & _
                                 "PersonTitle like '%" & SearchPStr & "%' OR " & _
                                  "Convert(NetPrice, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(Request, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(Value2, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestIn, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestIn2, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestOut, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestOut2, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestPayeh, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestRem, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(RequestRem2, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Convert(TotalPrice, 'System.String') like '" & SearchText & "%' " & _
                                  " OR Code like '%" & SearchText & "%' " & _
                                  " OR DatePer like '%" & SearchText & "%'" & _
                                  " OR DatePer like '%" & Common.StrRevBySeparator(SearchText, "/") & "%'"

            dsMain.ViwAccWarehouse.DefaultView.RowFilter = strQ
        Else
            dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Wraps *, %, [ and ] in brackets so that DataColumn LIKE treats them literally; for example
    ''' "50%" becomes "50[%]". Quotes are left alone, so callers double them after escaping.
    ''' </summary>
    Friend Shared Function EscapeLike(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In s
            If c = "*"c OrElse c = "%"c OrElse c = "["c OrElse c = "]"c Then
                sb.Append("["c).Append(c).Append("]"c)
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

#End Region

#Region " Check Boxes "

    ''' <summary>
    ''' Each tick reloads everything. dsMain is cleared first, so Selected marks are lost.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RefreshList()
    End Sub

    ''' <summary>
    ''' Uses the box's three states: Checked sets 300000 ms (5 minutes), Indeterminate sets 60000 ms
    ''' (1 minute), and Unchecked stops the timer.
    ''' </summary>
    Private Sub cbRefresh_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRefresh.CheckStateChanged
        If cbRefresh.CheckState = CheckState.Checked Then
            Timer1.Enabled = True : Timer1.Interval = 300000
            cbRefresh.Text = "بازسازی هر 5 دقیقه"
        ElseIf cbRefresh.CheckState = CheckState.Indeterminate Then
            Timer1.Enabled = True : Timer1.Interval = 60000
            cbRefresh.Text = "بازسازی هر 1 دقیقه"
        Else
            Timer1.Enabled = False
            cbRefresh.Text = "بازسازی خودکار"
        End If
    End Sub

#End Region
End Class
