' Builds a sell or buy factor summary report: totals of requested versus truck-weighed quantity
' and the matching price amounts, optionally grouped by unit price and/or type. Show stores the
' dates, account, good and summary type and shows the form; Load copies them into the filter
' controls and calls FillGrid. FillGrid builds a WHERE clause and an aggregate query, runs them
' through a shared data adapter and binds the result to the grid. Grid events keep two sets of
' totals: a running sum up to the current row and a sum over rows marked Selected.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia

Public Class SellFactorStatusShow

    ''' <summary>
    ''' Holds the aggregated result rows; the grid binds to its DefaultView, whose sort and row
    ''' filter set what the totals loops see.
    ''' </summary>
    Private dtMain As New dsReports2.AccSellFactorSummaryDataTable
    ''' <summary>
    ''' Only raised, by SumUpTo, to the largest row count it has walked.
    ''' </summary>
    Private LastNumber As Long = 0
    Private _SumType As AccTypes.SellFactorSummaryType
    Private Filter As String
    ''' <summary>
    ''' These four are set by Show and read by Load and FillGrid, so Show must run before the form
    ''' loads.
    ''' </summary>
    Dim _DateFrom As Date
    Dim _DateTo As Date
    Dim _Account As dsAccounts.AccListRow
    Dim _Good As dsAccounts.AccListRow
    Sub New()
        InitializeComponent()


        ' Date mask and calendar come from the company settings; both date boxes are updated
        ' together, but only when the To box's mask differs.
        If txtDateTo.Mask <> Accwin.AccTools.SharedData.AppConfig.Company.TarikhMask Then
            txtDateTo.IsShamsi = Accwin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateTo.Mask = Accwin.AccTools.SharedData.AppConfig.Company.TarikhMask
            txtDateFrom.IsShamsi = Accwin.AccTools.SharedData.AppConfig.Company.TarikhShamsi
            txtDateFrom.Mask = Accwin.AccTools.SharedData.AppConfig.Company.TarikhMask
        End If

    End Sub

    ''' <summary>
    ''' The current index is clamped to the last row of the view, and the select and detail buttons are
    ''' enabled only while a current row exists.
    ''' </summary>
    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        If dtMain.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            If grdMain.CurrentRowIndex >= dtMain.DefaultView.Count Then grdMain.CurrentRowIndex = dtMain.DefaultView.Count - 1
            btnSelect.Enabled = True
            btnDetail.Enabled = True
        Else
            btnSelect.Enabled = False
            btnDetail.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Adds Diffrence and DiffBuyPrice over the view in its current sort and filter order, stopping
    ''' after EndRow. For view rows with Diffrence 10, 20, 30 and EndRow as the second, the weight
    ''' total is 30. With Nothing, no row matches, so the whole view is summed.
    ''' </summary>
    Private Sub SumUpTo(ByVal EndRow As dsReports2.AccSellFactorSummaryRow)
        Dim SumRial As Long = 0
        Dim SumWeight As Long = 0
        Dim Rows As Long = 0
        For Each Row As DataRowView In dtMain.DefaultView
            Rows += 1
            With CType(Row.Row, dsReports2.AccSellFactorSummaryRow)
                SumWeight += .Diffrence
                SumRial += .DiffBuyPrice
                If .Equals(EndRow) Then Exit For
            End With
        Next

        If Rows > LastNumber Then LastNumber = Rows
        lblWeightSum.Value = SumWeight
        lblRialSum.Value = SumRial
    End Sub

    ''' <summary>
    ''' Shows the running total from the top of the view down to the new current row.
    ''' </summary>
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If dtMain.DefaultView.Count > 0 AndAlso grdMain.CurrentRowIndex >= 0 Then
            SumUpTo(CType(dtMain.DefaultView(grdMain.CurrentRowIndex).Row, dsReports2.AccSellFactorSummaryRow))
        End If
    End Sub

    ''' <summary>
    ''' Keeps the selection totals. A Nothing argument rebuilds them from every row whose Selected
    ''' column is true. Otherwise one row is applied: Action True subtracts it and False adds it.
    ''' </summary>
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As Accwin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        If e Is Nothing Then
            lblSelWeightSum.Value = 0
            lblSelRialSum.Value = 0
            For Each row As dsReports2.AccSellFactorSummaryRow In dtMain.Select("Selected")
                lblSelWeightSum.Value += row.Diffrence
                lblSelRialSum.Value += row.DiffBuyPrice
            Next
        Else
            With CType(e.Row, dsReports2.AccSellFactorSummaryRow)
                If e.Action = True Then
                    lblSelWeightSum.Value -= .Diffrence
                    lblSelRialSum.Value -= .DiffBuyPrice
                Else
                    lblSelWeightSum.Value += .Diffrence
                    lblSelRialSum.Value += .DiffBuyPrice
                End If
            End With
        End If
        ' The panel is visible only while the weight and rial selection totals do not sum to zero.
        pnlSelectionSum.Visible = (lblSelWeightSum.Value + lblSelRialSum.Value) <> 0
    End Sub

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim hi As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(MousePosition).X, _
                grdMain.PointToClient(MousePosition).Y)
            ' Clicks outside a cell, or on the Selected column, are ignored, so toggling a row's
            ' selection does not also run the detail action.
            If hi.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(hi.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnDetail_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only Sell and Buy are handled; for any other type nothing is stored and the form is not
    ''' shown.
    ''' </summary>
    Public Overloads Sub Show(ByVal DateFrom As Date, ByVal DateTo As Date, ByVal Account As dsAccounts.AccListRow, ByVal Good As dsAccounts.AccListRow, ByVal Type As AccTypes.SellFactorSummaryType)
        _SumType = Type
        If _SumType = AccTypes.SellFactorSummaryType.Sell OrElse _
            _SumType = AccTypes.SellFactorSummaryType.Buy Then
            ' Grid headers, grouping check box captions and the account label are worded for the
            ' chosen side.
            If _SumType = AccTypes.SellFactorSummaryType.Sell Then
                dgcBuyPrice.HeaderText = "مبلغ فروش"
                dgcBuyType.HeaderText = "نوع فروش"
                cbGroupByBuyPrice.Text = "به تفكیك فی فروش"
                cbGroupByBuyType.Text = "به تفكیك نوع فروش"
                Label17.Text = "خریدار:"
            Else
                dgcBuyPrice.HeaderText = "مبلغ خرید"
                dgcBuyType.HeaderText = "نوع خرید"
                cbGroupByBuyPrice.Text = "به تفكیك فی خرید"
                cbGroupByBuyType.Text = "به تفكیك نوع خرید"
                Label17.Text = "فروشنده:"
            End If

            _DateFrom = DateFrom
            _DateTo = DateTo
            _Account = Account
            _Good = Good


            MyBase.Show()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds dtMain from the database using the current filter controls, then resets the running
    ''' total and rebinds the grid.
    ''' </summary>
    Private Sub FillGrid()
        ' Unbinding first keeps the grid from reacting while dtMain is cleared and refilled.
        grdMain.DataSource = Nothing
        Filter = " OrderTotalID > 0 "
        ' Each account level is added only when its ID is above zero, so a good given only at
        ' total level matches every control and detail account below it.
        If Not _Good Is Nothing Then
            Filter &= " AND OrderTotalID=" & _Good!TotalID
            If _Good!ControlID > 0 Then Filter &= " AND OrderControlID=" & _Good!ControlID
            If _Good!DetailID1 > 0 Then
                Filter &= " AND OrderDetailID1=" & _Good!DetailID1
            End If
            If _Good!DetailID2 > 0 Then
                Filter &= " AND OrderDetailID2=" & _Good!DetailID2
            End If
        End If

        If Not _Account Is Nothing Then
            ' The account filters buyer columns for a sell summary and seller columns otherwise.
            If _SumType = AccTypes.SellFactorSummaryType.Sell Then
                Filter &= " AND BuyerTotalID=" & _Account!TotalID
                If _Account!ControlID > 0 Then Filter &= " AND BuyerControlID=" & _Account!ControlID
                If _Account!DetailID1 > 0 Then Filter &= " AND BuyerDetailID1=" & _Account!DetailID1
                If _Account!DetailID2 > 0 Then Filter &= " AND BuyerDetailID2=" & _Account!DetailID2
            Else
                Filter &= " AND SellerTotalID=" & _Account!TotalID
                If _Account!ControlID > 0 Then Filter &= " AND SellerControlID=" & _Account!ControlID
                If _Account!DetailID1 > 0 Then Filter &= " AND SellerDetailID1=" & _Account!DetailID1
                If _Account!DetailID2 > 0 Then Filter &= " AND SellerDetailID2=" & _Account!DetailID2
            End If
        End If

        ' Style 111 makes SQL Server read the strings as yyyy/MM/dd, and the invariant culture
        ' keeps those digits Gregorian. The end bound 23:59:59.997 is the last value a datetime
        ' can hold in that day, so every order on the To date is included.
        Filter &= String.Format(" AND OrderDate >=  Convert(datetime,'{0}', 111) AND OrderDate <= Convert(datetime,'{1}', 111)", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23\:59\:59.997", System.Globalization.CultureInfo.InvariantCulture))

        ' Limits the factor number range to the values in the two number boxes.
        Filter &= " AND Number >= " & txtDocFrom.Value & " AND Number <=" & txtDocTo.Value

        Filter &= " AND ControlD=0 "

        ' Rows with a nonzero ControlC are included only when cbUseCompled is checked.
        If cbUseCompled.Checked = False Then Filter &= " AND ControlC=0 "

        Dim Oldstr As String

        ' The adapter is shared, so its connection is set here and its command text is saved to be
        ' restored in Finally.
        SharedData.daSellFactor.SelectCommand.Connection = SharedData.MainConnection
        Oldstr = SharedData.daSellFactor.SelectCommand.CommandText
        Try
            dtMain.Clear()
            Dim Query As String
            If _SumType = AccTypes.SellFactorSummaryType.Sell Then
                ' Diffrence is requested quantity scaled by UnitMultiply minus weighed quantity.
                ' With UnitMultiply 1000, Requests 5 and 3 and TrucksWeight totalling 7800, it is
                ' 8000 − 7800 = 200. DiffBuyPrice prices that gap per row. BuyPrice is a plain
                ' average of the unit price, with CASE avoiding division by zero.
                Query = "select Count(*) as Number, (Sum(Request)*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ")-sum(TrucksWeight) as Diffrence, Sum(SellPrice*Request*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ") as TotalBuyPrice, Sum(SellPrice*TrucksWeight) as TrucksBuyPrice, Sum(SellPrice*((Request*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ")-TrucksWeight)) as DiffBuyPrice , BuyPrice=CASE Count(*) WHEN 0 THEN 0 ELSE Sum(SellPrice)/Count(*) END"

                If cbGroupByBuyType.Checked Then
                    Query &= ", SellType as BuyType "
                Else
                    ' The constant -1 fills the BuyType column when grouping by type is off, so
                    ' the result always has the same columns.
                    Query &= ", -1 as BuyType "
                End If

            Else
                ' Same aggregates as the sell query, computed from BuyPrice instead of SellPrice.
                Query = "select Count(*) as Number, (Sum(Request)*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ")-sum(TrucksWeight) as Diffrence, Sum(BuyPrice*Request*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ") as TotalBuyPrice, Sum(BuyPrice*TrucksWeight) as TrucksBuyPrice, Sum(BuyPrice*((Request*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & ")-TrucksWeight)) as DiffBuyPrice , BuyPrice=CASE Count(*) WHEN 0 THEN 0 ELSE Sum(BuyPrice)/Count(*) END"

                If cbGroupByBuyType.Checked Then
                    Query &= ", BuyType "
                Else
                    Query &= ", -1 as BuyType "
                End If
            End If
            Query &= " from dbo.ViwAccSellFactor WITH(NOLOCK) Where " & Filter

            ' The group by list holds the price column, the type column, or both, with a comma
            ' only when both are checked. With neither, the query returns a single total row.
            If cbGroupByBuyPrice.Checked OrElse cbGroupByBuyType.Checked Then
                Query &= " group by "
                If cbGroupByBuyPrice.Checked Then
                    If _SumType = AccTypes.SellFactorSummaryType.Sell Then
                        Query &= " SellPrice"
                    Else
                        Query &= " BuyPrice"
                    End If
                End If

                If cbGroupByBuyType.Checked Then
                    If cbGroupByBuyPrice.Checked Then Query &= ","
                    If _SumType = AccTypes.SellFactorSummaryType.Sell Then
                        Query &= " SellType"
                    Else
                        Query &= " BuyType"
                    End If
                End If
            End If


            SharedData.daSellFactor.SelectCommand.CommandText = Query
            ' Fill appends to dtMain, which is why it was cleared first.
            SharedData.daSellFactor.Fill(dtMain)

            For Each Row As dsReports2.AccSellFactorSummaryRow In dtMain
                ' An aggregate query without GROUP BY still returns one row when nothing matches,
                ' with a count of 0; such rows are dropped so an empty result shows the no-data
                ' message.
                If Row.Number <= 0 Then
                    Row.Delete()
                Else
                    ' The type name is looked up from the numeric type code of each kept row.
                    Row.BuyTypeName = SellFactor.GetSellFactorType(CInt(Row.BuyType))
                End If
            Next
            If dtMain.DefaultView.Count <= 0 Then
                DorraTia.DalsaTor.Show("اطلاعاتی برای نمایش وجود ندارد", "توجه")
            End If
        Finally
            ' Restoring the saved text leaves the shared adapter's command as it was, even if the
            ' query throws.
            SharedData.daSellFactor.SelectCommand.CommandText = Oldstr
        End Try

        ' Passing Nothing sums the whole view for the running total labels.
        SumUpTo(Nothing)
        grdMain.DataSource = dtMain.DefaultView
    End Sub

    Private Sub SellFactor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label15.Text = SharedData.AppConfig.Company.PriceUnit
        Label4.Text = SharedData.AppConfig.Company.PriceUnit
        pnlUp.BackColor = AccToolsSettings.ReportBackColor
        pnlDown.BackColor = AccToolsSettings.ReportBackColor
        Label1.BackColor = AccToolsSettings.ReportBackColor
        Label3.BackColor = AccToolsSettings.ReportBackColor
        Label7.BackColor = AccToolsSettings.ReportBackColor
        Label8.BackColor = AccToolsSettings.ReportBackColor
        Label14.BackColor = AccToolsSettings.ReportBackColor
        Label15.BackColor = AccToolsSettings.ReportBackColor
        Label16.BackColor = AccToolsSettings.ReportBackColor
        Label17.BackColor = AccToolsSettings.ReportBackColor
        Label18.BackColor = AccToolsSettings.ReportBackColor
        lblRialSum.BackColor = AccToolsSettings.ReportBackColor
        lblWeightSum.BackColor = AccToolsSettings.ReportBackColor
        pnlMain.BackColor = AccToolsSettings.ReportBackColor

        Label1.ForeColor = AccToolsSettings.ReportLabel
        Label3.ForeColor = AccToolsSettings.ReportLabel
        Label7.ForeColor = AccToolsSettings.ReportLabel
        Label8.ForeColor = AccToolsSettings.ReportLabel
        Label14.ForeColor = AccToolsSettings.ReportLabel
        Label15.ForeColor = AccToolsSettings.ReportLabel
        Label16.ForeColor = AccToolsSettings.ReportLabel
        Label17.ForeColor = AccToolsSettings.ReportLabel
        Label18.ForeColor = AccToolsSettings.ReportLabel
        lblRialSum.ForeColor = AccToolsSettings.ReportValue
        lblWeightSum.ForeColor = AccToolsSettings.ReportValue

        ' Data loading is skipped in the designer, where SharedData and the database are not
        ' available.
        If Not Me.DesignMode Then
            Cursor = Cursors.WaitCursor

            txtDateFrom.DateValue = New PersianDate(_DateFrom)
            txtDateTo.DateValue = New PersianDate(_DateTo)

            Using SellFac As New SellFactor
                ' Both number boxes share the highest factor number as their maximum, and their
                ' starting values are the first and last numbers within the From and To dates.
                txtDocFrom.Maximum = SellFac.GetLastNumber
                txtDocTo.Maximum = txtDocFrom.Maximum

                txtDocFrom.Value = SellFac.GetFirstNumber(_DateFrom)
                txtDocTo.Value = SellFac.GetLastNumber(_DateTo)
            End Using

            If Not _Account Is Nothing Then
                txtByer.Text = _Account.Title
            End If
            If Not _Good Is Nothing Then
                txtGood.Text = _Good.Title
            End If

            ' The descending Number sort is set after FillGrid, so later running totals follow
            ' that order; the first whole-view total does not depend on order.
            FillGrid()

            dtMain.DefaultView.Sort = "Number DESC"

            grdMain.Focus()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        btnDetail_Click(sender, e)
    End Sub

    Private Sub ShowDetail(ByVal GroupChange As Boolean)

    End Sub

    Private Sub btnDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetail.Click
        ShowDetail(False)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Sends an Insert key to the grid, so selection uses the grid's own Insert handling and
        ' its RowSelected event.
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnGroupChange_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ShowDetail(True)
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        ' Toggles the view between rows marked Selected and all rows, swapping the button caption
        ' to match.
        If dtMain.DefaultView.RowFilter = String.Empty Then
            dtMain.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            dtMain.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub cbGroupByBuyType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGroupByBuyType.CheckedChanged
        ' Created stops the query running when the check state changes before the form has loaded
        ' and its dates are set.
        If Created Then
            FillGrid()
        End If
    End Sub

    Private Sub cbGroupByBuyPrice_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGroupByBuyPrice.CheckedChanged
        If Created Then
            FillGrid()
        End If
    End Sub

    Private Sub miDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miDetail.Click
        btnDetail_Click(sender, e)
    End Sub

    Private Sub miSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub miEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miEnd.Click
        btnEnd_Click(sender, e)
    End Sub

    Private Sub btnCopyFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyFrom.Click
        ' These four copy buttons set one end of a range equal to the other, giving a single date
        ' or a single number.
        txtDateTo.DateValue = txtDateFrom.DateValue
    End Sub

    Private Sub btnCopyTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyTo.Click
        txtDateFrom.DateValue = txtDateTo.DateValue
    End Sub

    Private Sub btnNumCopyFrom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNumCopyFrom.Click
        txtDocTo.Value = txtDocFrom.Value
    End Sub

    Private Sub btnNumCopyTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNumCopyTo.Click
        txtDocFrom.Value = txtDocTo.Value
    End Sub

    Private Sub cbUseCompled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbUseCompled.CheckedChanged
        If Created Then
            FillGrid()
        End If
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    Private Sub cbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRefresh.Click
        ' Refresh reruns the query with the current filter controls.
        If Created Then
            FillGrid()
        End If
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        ' Hiding the selection totals also removes a Selected filter, so the grid does not stay
        ' filtered while the panel is closed.
        If pnlSelectionSum.Visible = False AndAlso _
            dtMain.DefaultView.RowFilter <> "" Then

            dtMain.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub
End Class
