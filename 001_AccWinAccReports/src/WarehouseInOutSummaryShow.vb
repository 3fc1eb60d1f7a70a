' Shows a maximized, read-only summary grid of warehouse in/out rows for the range chosen on a
' WarehouseInOutPanel, and lets the user mark rows, search, filter and print. The panel must be
' handed in through the Show or ShowDialog overload, because Load calls its PrepareData to fill
' dsMain and reads its range controls and unit choice. The grid is bound to the DefaultView of
' dsMain.ViwAccWarehouse. Selection totals, the "Selected" row filter and the selection panel's
' visibility are kept in step by the RowSelected, ShowSelected and VisibleChanged handlers.
Imports AccWinData

Imports DorraTia
Imports AccWin.AccTools
Public Class WarehouseInOutSummaryShow
    Private LastNumber As Long = 0
    Private _WarehouseForm As WarehouseInOutPanel

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        ' When a filter shrinks the view, the current row index can point past its end, so it is
        ' pulled back to the last row. The action buttons are enabled only while the view has rows
        ' and a current row.
        If Me.dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            If grdMain.CurrentRowIndex >= Me.dsMain.ViwAccWarehouse.DefaultView.Count Then
                grdMain.CurrentRowIndex = Me.dsMain.ViwAccWarehouse.DefaultView.Count - 1
            End If
            btnPrint.Enabled = True : btnSelect.Enabled = True : btnShowDoc.Enabled = True
        Else
            btnPrint.Enabled = False
            btnSelect.Enabled = False
            btnShowDoc.Enabled = False
        End If
    End Sub
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If Me.dsMain.ViwAccWarehouse.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            ' The current row's ErrorText, if present, is shown in the message panel.
            Dim WarehouseRow As dsReports2.ViwAccWarehouseRow = _
             CType(Me.dsMain.ViwAccWarehouse.DefaultView(grdMain.CurrentRowIndex).Row,  _
              dsReports2.ViwAccWarehouseRow)
            If Not WarehouseRow Is Nothing AndAlso Not WarehouseRow.IsErrorTextNull Then
                pnlMsg.Visible = True
                lblMsg.Text = WarehouseRow.ErrorText
            Else
                pnlMsg.Visible = False
            End If
            ' Running total from the top of the view down to and including the current row. For
            ' example, with Request values 5, 3 and 2 and the second row current, the loop stops
            ' after the second row and lblSum shows 8.
            Dim sumreq As Decimal = 0, sumprc As Decimal = 0
            Dim rowctr As Long = 0
            For Each wRow As DataRowView In Me.dsMain.ViwAccWarehouse.DefaultView
                rowctr += 1
                Dim aRow As dsReports2.ViwAccWarehouseRow = CType(wRow.Row, dsReports2.ViwAccWarehouseRow)

                sumreq += aRow.Request : sumprc += aRow.TotalPrice
                If aRow Is WarehouseRow Then Exit For
            Next
            If rowctr > LastNumber Then
                LastNumber = rowctr

            End If
            lblSum.Value = sumreq : lblRialSum.Value = sumprc

        End If
    End Sub
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        ' Without a row, the selection totals are rebuilt from scratch over every row whose
        ' Selected column is True, regardless of the view's filter.
        If e Is Nothing Then
            'select all
            lblSelSum.Value = 0
            lblSelRialSum.Value = 0
            Dim Rows As DataRow() = Me.dsMain.ViwAccWarehouse.Select("Selected")
            For rowctr As Integer = 0 To Rows.Length - 1
                Dim naRow As dsReports2.ViwAccWarehouseRow = CType(Rows(rowctr), dsReports2.ViwAccWarehouseRow)
                lblSelSum.Value += naRow.Request : lblSelRialSum.Value += naRow.TotalPrice
            Next
        Else
            Dim naRow As dsReports2.ViwAccWarehouseRow = CType(e.Row, dsReports2.ViwAccWarehouseRow)
            ' A single row changes the totals by its own amounts: a True Action subtracts them and
            ' anything else adds them. For example, a total of 10 and a row Request of 4 gives 6
            ' when Action is True.
            If e.Action Then
                lblSelSum.Value -= naRow.Request
                lblSelRialSum.Value -= naRow.TotalPrice
            Else
                lblSelSum.Value += naRow.Request
                lblSelRialSum.Value += naRow.TotalPrice
            End If

        End If
        lblSelCount.Value = grdMain.SelectedCount
        ' The panel shows only while the selected Request total is nonzero. Hiding it fires
        ' VisibleChanged, which also clears any "Selected" filter.
        pnlSelectionSum.Visible = lblSelSum.Value <> 0

    End Sub
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        ' Only a double-click on a data cell opens the document. Clicks on headers, on empty area
        ' or in the Selected checkbox column are ignored so that toggling the checkbox does not
        ' also open the document. Calls from any other sender go straight through.
        If sender Is grdMain Then
            Dim hti As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(System.Windows.Forms.Control.MousePosition).X, grdMain.PointToClient(System.Windows.Forms.Control.MousePosition).Y)
            If hti.Type <> DataGridViewHitTestType.Cell OrElse _
                grdMain.Columns(hti.ColumnIndex).DataPropertyName.ToLower = "selected" Then
                Exit Sub
            End If
        End If
        Me.btnShowDoc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Load dereferences _WarehouseForm, so the form must be opened through this overload or
    ''' ShowDialog below and not through the base methods.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As WarehouseInOutPanel)

        Me._WarehouseForm = ParentForm

        MyBase.Show()
    End Sub

    Public Overloads Function ShowDialog(ByVal ParentForm As WarehouseInOutPanel) As System.Windows.Forms.DialogResult

        Me._WarehouseForm = ParentForm

        Return MyBase.ShowDialog()
    End Function

    Private Sub WarehouseInOutSummaryShow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        grdMain.Focus()
    End Sub

    Private Sub Warehouse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Quantity and price columns use the decimal count configured for the warehouse.
        Dim decimals As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        Me.dgcTotalPrice.DefaultCellStyle.Format = decimals
        Me.dgcRequestIn.DefaultCellStyle.Format = decimals
        Me.dgcRequestOut.DefaultCellStyle.Format = decimals
        pnlUp.BackColor = AccToolsSettings.ReportBackColor
        pnlDown.BackColor = AccToolsSettings.ReportBackColor
        Label1.BackColor = AccToolsSettings.ReportBackColor
        Label8.BackColor = AccToolsSettings.ReportBackColor
        Label15.BackColor = AccToolsSettings.ReportBackColor
        Label10.BackColor = AccToolsSettings.ReportBackColor
        lblCoName.BackColor = AccToolsSettings.ReportBackColor
        lblFrom.BackColor = AccToolsSettings.ReportBackColor
        lblFromValue.BackColor = AccToolsSettings.ReportBackColor
        lblTitle.BackColor = AccToolsSettings.ReportBackColor
        lblTo.BackColor = AccToolsSettings.ReportBackColor
        lblToValue.BackColor = AccToolsSettings.ReportBackColor
        lblRialSum.BackColor = AccToolsSettings.ReportBackColor
        lblSum.BackColor = AccToolsSettings.ReportBackColor
        lblTotalItem.BackColor = AccToolsSettings.ReportBackColor


        Label1.ForeColor = AccToolsSettings.ReportLabel
        Label8.ForeColor = AccToolsSettings.ReportLabel
        Label15.ForeColor = AccToolsSettings.ReportLabel
        Label10.ForeColor = AccToolsSettings.ReportLabel
        lblCoName.ForeColor = AccToolsSettings.ReportValue
        lblFrom.ForeColor = AccToolsSettings.ReportLabel
        lblFromValue.ForeColor = AccToolsSettings.ReportValue
        lblTitle.ForeColor = AccToolsSettings.ReportValue
        lblTo.ForeColor = AccToolsSettings.ReportLabel
        lblToValue.ForeColor = AccToolsSettings.ReportValue
        lblRialSum.ForeColor = AccToolsSettings.ReportValue
        lblSum.ForeColor = AccToolsSettings.ReportValue
        lblTotalItem.ForeColor = AccToolsSettings.ReportValue

        ' PrepareData fills dsMain with the report rows, so the labels, totals and binding below
        ' must come after it.
        Me._WarehouseForm.PrepareData(Me.dsMain, True)
        lblCoName.Text = AccTools.SharedData.AppConfig.Company.Title
        With Me._WarehouseForm
            ' With the second unit chosen on the panel, the quantity columns bind to the unit-2
            ' fields instead.
            If .cbUseUnit2.Checked Then
                dgcRequestOut.DataPropertyName = "RequestOut2"
                dgcRequestIn.DataPropertyName = "RequestIn2"

            Else
                dgcRequestOut.DataPropertyName = "RequestOut"
                dgcRequestIn.DataPropertyName = "RequestIn"
            End If
            lblTitle.Text = .Text
            ' The header captions repeat the panel's range, as dates formatted by the company's
            ' calendar settings or as document numbers.
            If .rbByDate.Checked Then
                lblFrom.Text = "از تاریخ: " : lblTo.Text = "تا تاریخ: "
                lblFromValue.Text = .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                lblToValue.Text = .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
            Else
                lblFrom.Text = "از سند:" : lblTo.Text = "تا سند:"
                lblFromValue.Text = CType(.txtDocFrom.Value, String)
                lblToValue.Text = CType(.txtDocTo.Value, String)


            End If

            lblTotalItem.Value = Me.dsMain.ViwAccWarehouse.Count
            lblSum.Value = 0
            lblRialSum.Value = 0
            ' The initial lblSum is the total of RequestIn over all rows. CurrentCellChanged later
            ' replaces it with a running Request total.
            For Each aRow As dsReports2.ViwAccWarehouseRow In Me.dsMain.ViwAccWarehouse
                lblRialSum.Value += aRow.TotalPrice : lblSum.Value += aRow.RequestIn
            Next
            ' Binding is done last so the grid's first events see filled data and totals.
            grdMain.DataSource = Me.dsMain.ViwAccWarehouse.DefaultView

        End With
        grdMain.Focus()
        Me.Cursor = Cursors.Default
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        Me.btnShowDoc_Click(sender, e)
    End Sub


    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        DalsaTor.ShowUnderConstruction()
    End Sub


    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Marks rows by passing an Insert keypress to the grid's own key handling.
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    ''' <summary>
    ''' Created once and reused, so the search dialog keeps its last criteria between clicks.
    ''' </summary>
    Private frmSearch As New WarehouseSearch
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        With frmSearch
            If .ShowDialog = DialogResult.OK Then
                ' " 0=0 " is an always-true seed, so each criterion can be appended with " AND ".
                ' Its length is 5, which lets the check further down detect that nothing was
                ' added.
                Dim sSelString As String = " 0=0 "
                .txtDescription.Text = DorraTia.Language.StandardText(.txtDescription.Text.Trim, True, AccTools.SharedData.AppConfig.Global.ChangeDigitShapes)
                If .txtDescription.Text.Trim() <> "" Then
                    If .cbSearchFromStart.Checked Then
                        ' EscapeLike handles the LIKE wildcards and doubling single quotes keeps
                        ' the text inside the filter literal.
                        sSelString &= " AND Description like '" & WarehouseInOutShow.EscapeLike(.txtDescription.Text).Replace("'", "''") & "%'"
                    Else
                        sSelString &= " AND Description like '%" & WarehouseInOutShow.EscapeLike(.txtDescription.Text).Replace("'", "''") & "%'"
                    End If
                End If
                If .cbByNumber.Checked Then
                    sSelString &= " AND Number >= " & CType(.txtNumFrom.Value, String) & " AND Number <= " & CType(.txtNumTo.Value, String)
                End If
                If .cbByDate.Checked Then
                    ' Dates are written in invariant culture between # marks as the filter syntax
                    ' requires. The upper bound is set to 23:59:59 so the whole end day is
                    ' included.
                    sSelString &= " AND Date >= #" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "# AND Date <= #" & .txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59:59", System.Globalization.CultureInfo.InvariantCulture) & "#"
                End If
                If .cbByRequest.Checked Then
                    ' A row matches if either its RequestIn or its RequestOut falls within the
                    ' range.
                    sSelString &= " AND ((RequestIn >= " & .txtRequestFrom.Value & " AND RequestIn <= " & .txtRequestTo.Value
                    sSelString &= ") OR (RequestOut >= " & .txtRequestFrom.Value & " AND RequestOut <= " & .txtRequestTo.Value & "))"
                End If

                ' With no criteria the filter becomes empty, and Select then returns every row, so
                ' all rows get marked.
                If sSelString.Length <= 5 Then sSelString = String.Empty
                Dim Rows As DataRow() = Me.dsMain.ViwAccWarehouse.Select(sSelString)
                ' Matches are only set to Selected and nothing is cleared, so each search adds to
                ' the existing selection.
                For rowctr As Integer = 0 To Rows.Length - 1
                    Dim naRow As dsReports2.ViwAccWarehouseRow = CType(Rows(rowctr), dsReports2.ViwAccWarehouseRow)
                    naRow.Selected = True
                Next
            End If
        End With
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim frmOptions As New PrinterOptions

        With frmOptions
            ' Printing defaults to A4 portrait with A5 landscape and A6 paper disabled. The print
            ' region is preset to the selected rows while the selection panel is showing.
            .rbA4Portrait.IsChecked = True
            .gbPrintRegion.Enabled = True
            .SetEnablePaper(PrinterOptions.PaperType.A5Landspace, False)
            .SetEnablePaper(PrinterOptions.PaperType.A6Portupine, False)
            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .gbSortOn.Enabled = True
            If pnlSelectionSum.Visible Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If
            ' The options dialog is disposed on both the cancel path and after ShowReport, because
            ' the report reads its settings during the call.
            If .ShowDialog() <> DialogResult.OK Then frmOptions.Dispose() : Exit Sub
        End With

        Dim frm As New WarehouseInOutPrint
        With Me._WarehouseForm
            Dim sTitle As String = lblTitle.Text, sFrom1 As String = "", sTo1 As String = ""

            ' The range lines are rebuilt from the panel in the same format as the on-screen
            ' header.
            If .rbByDate.Checked Then
                sFrom1 = "از تاریخ: " & .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                sTo1 = "تا تاریخ: " & .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")

            Else
                sFrom1 = "از سند:" & CType(.txtDocFrom.Value, String)
                sTo1 = "تا سند:" & CType(.txtDocTo.Value, String)

            End If
            If frmOptions.rbSortAsDefault.IsChecked Then
                ' This sort stays on the shared DefaultView after printing, so the grid keeps the
                ' Number order too.
                Me.dsMain.ViwAccWarehouse.DefaultView.Sort = "Number"
            End If
            frm.ShowReport(sTitle, Me.dsMain.ViwAccWarehouse, sFrom1, sTo1, frmOptions, MyBase.MdiParent)
            frmOptions.Dispose()

        End With

    End Sub


    Public Event ShowDocument As LedgerShow.ShowDocHandler

    Private Sub miShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowDoc.Click
        Call btnShowDoc_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSelect.Click
        Call btnSelect_Click(sender, e)
    End Sub

    Private Sub miSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSearch.Click
        Call btnSearch_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        ' Toggles the view between all rows and only the rows whose Selected column is True, and
        ' flips the button caption to match.
        If Me.dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty Then
            Me.dsMain.ViwAccWarehouse.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            Me.dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    ''' <summary>
    ''' When the selection panel is hidden, whether by the close button or by the selection total
    ''' reaching zero, any active row filter is removed and the button caption is reset so the full
    ''' list shows again.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If pnlSelectionSum.Visible Then Exit Sub
        If Me.dsMain.ViwAccWarehouse.DefaultView.RowFilter <> "" Then
            Me.dsMain.ViwAccWarehouse.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

End Class
