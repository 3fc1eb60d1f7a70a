' Loads point-of-sale records into a master grid and a detail grid. The filter comes from an
' optional panel form, or, when no panel is set, from unsettled records for the configured cash
' name. LoadReport fills the shared dataset dsoPOS and resolves display names for each main row.
' Entering a main row narrows the detail view to that row's lines and fills in missing order
' titles and codes. Moving the current cell recomputes running totals over the main rows.
' LoadReport runs only from the Load handler, so PanelForm must be assigned before the form loads.
Imports AccWin.AccTools
Imports AccWinData.dsAccounts
Imports DorraTia
Imports DorraTia.AzString

Public Class POSReportShow
    ''' <summary>
    ''' Panel whose controls supply the filter criteria; when it is Nothing, LoadReport falls back
    ''' to a fixed filter.
    ''' </summary>
    Private _PanelForm As POSReportPanel
    Public Property PanelForm() As POSReportPanel
        Get
            Return _PanelForm
        End Get
        Set(value As POSReportPanel)
            _PanelForm = value
        End Set
    End Property

    Private Sub LoadReport()
        Using d As New POSData
            ' Both grids are detached before the dataset is refilled and are reattached at the end
            ' of this method.
            grdMain.DataSource = Nothing
            grdMain.DataMember = ""
            grdMainAutoResize.DataSource = Nothing
            grdMainAutoResize.DataMember = ""

            ' Seeding with "1=1" lets every panel condition be appended with a leading AND, even
            ' when no condition applies.
            Dim Filter As String = "1=1"
            If PanelForm IsNot Nothing Then
                If _PanelForm.cbNewOnly.Checked Then Filter &= " AND ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0))"
                ' Dates are formatted as yyyy/MM/dd with the invariant culture to match SQL Server
                ' style 111, and both bounds are inclusive.
                If _PanelForm.rbByDate.Checked Then Filter &= " AND CashDate >=  Convert(datetime,'" & _PanelForm.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND CashDate <= Convert(datetime,'" & _PanelForm.txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
                If _PanelForm.rbByDocNo.Checked Then Filter &= " AND Number >= " & CType(_PanelForm.txtDocFrom.Value, String) & " AND Number <=" & CType(_PanelForm.txtDocTo.Value, String)
                ' Single quotes are doubled so a cash name containing an apostrophe stays inside
                ' the N'...' literal.
                If _PanelForm.cbCashNames.Text.Trim.Length > 0 Then Filter &= " AND CashName = N'" & _PanelForm.cbCashNames.Text.Trim.Replace("'", "''") & "'"
            Else
                ' This branch assigns the new-only condition directly, so no "1=1" seed is needed.
                Filter = " ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0))"
                Filter &= " AND CashName = N'" & Replace(My.Settings.CashName, "'", "''") & "'"
            End If


            Dim detailfilter As String = ""
            ' Each deeper account level is added only when its ID is positive, so TotalID 5,
            ' ControlID 0 and DetailID1 3 give "OrderTotalID=5 AND OrderDetailID1=3".
            If PanelForm IsNot Nothing AndAlso _PanelForm.acOrder.SelectedRow IsNot Nothing Then
                With DirectCast(_PanelForm.acOrder.SelectedRow, AccListRow)
                    detailfilter = "OrderTotalID=" & .TotalID
                    If .ControlID > 0 Then detailfilter &= " AND OrderControlID=" & .ControlID
                    If .DetailID1 > 0 Then detailfilter &= " AND OrderDetailID1=" & .DetailID1
                    If .DetailID2 > 0 Then detailfilter &= " AND OrderDetailID2=" & .DetailID2
                End With
            End If

            d.Fill(dsoPOS, Filter, detailfilter)
            Dim FuncDate As New PersianDate
            ' PersonName keeps its filled value when no account row matches, and an Updater of 0
            ' gets a placeholder name instead of a user lookup.
            For Each pm As dsPOS.POSMainRow In dsoPOS.POSMain
                FuncDate.GeorgianValue = pm.UpdateDate
                Dim PersonRow As AccListRow = SharedData.FindAccListRow(pm.PersonTotalID, pm.PersonControlID, pm.PersonDetailID1, pm.PersonDetailID2, True, False)
                If PersonRow IsNot Nothing Then pm.PersonName = PersonRow.Title
                pm.PerUpdateDate = FuncDate.GetDateTime(True, False)
                If pm.Updater = 0 Then
                    pm.UpdaterName = "«نامشخص»"
                Else
                    pm.UpdaterName = Security.GetUserName(pm.Updater)
                End If
            Next
            ' Detail lines stay hidden, unless some have MainID 0, until RowEnter sets the real
            ' filter for the entered main row.
            dsoPOS.ViwPOSDetail.DefaultView.RowFilter = "MainID=0"

            grdMain.DataSource = dsoPOS.POSMain.DefaultView
            grdMainAutoResize.DataSource = dsoPOS.ViwPOSDetail.DefaultView
        End Using
    End Sub

    Private Sub POSReportShow_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadReport()

        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub grdMain_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMain.RowEnter
        ' The header row has index -1, and only rows bound to a DataRowView are processed.
        If e.RowIndex < 0 Then Exit Sub

        If Not grdMain.Rows(e.RowIndex).DataBoundItem.GetType.Equals(GetType(DataRowView)) Then Exit Sub

        lblCounter.Text = e.RowIndex + 1 & " از " & grdMain.Rows.Count
        Dim pm As dsPOS.POSMainRow = CType(CType(grdMain.Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsPOS.POSMainRow)
        dsoPOS.ViwPOSDetail.DefaultView.RowFilter = "MainID=" & pm.ID
        For Each Row As DataRowView In dsoPOS.ViwPOSDetail.DefaultView
            Dim pmd As dsPOS.ViwPOSDetailRow = CType(Row.Row, dsPOS.ViwPOSDetailRow)

            ' Lines that already have a code are skipped, so each line is looked up once, and
            ' AcceptChanges below keeps these display-only edits from marking rows as modified.
            If Not pmd.IsOrderCodeNull AndAlso pmd.OrderCode.Trim.Length > 0 Then Continue For

            Dim OrderRow As AccListRow = SharedData.FindAccListRow(pmd.OrderTotalID, pmd.OrderControlID, pmd.OrderDetailID1, pmd.OrderDetailID2, True, False)
            If OrderRow IsNot Nothing Then
                pmd.OrderTitle = OrderRow.Title
                ' Two specific characters are removed from the account code before its length is
                ' checked.
                pmd.OrderCode = OrderRow.Code.Replace(ChrW(&H202A), "")
                pmd.OrderCode = pmd.OrderCode.Replace(ChrW(&H202B), "")
                ' Only the last CodeLen characters are kept, so code "1020304" with CodeLen 4
                ' becomes "0304".
                If pmd.OrderCode.Length > SharedData.AppConfig.POS.CodeLen Then
                    pmd.OrderCode = pmd.OrderCode.Substring(pmd.OrderCode.Length - SharedData.AppConfig.POS.CodeLen)
                End If
            End If
            If pmd.IsStatusNull Then pmd.Status = 0
            If pmd.POSDetailRow.IsUnitNull Then pmd.POSDetailRow.Unit = 0
            pmd.UnitName = "واحد"

            pmd.AcceptChanges()
        Next
    End Sub

    Private Sub grdMain_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdMain.CurrentCellChanged
        ' The labels sum Discont, PayPOS and PayCash over the view rows in order, up to and
        ' including the current row, giving a running total. For example, rows with 10, 20 and 30
        ' and the second row current give 30.
        lblCreditSum.Value = 0 : AccRialLabel1.Value = 0 : AccRialLabel2.Value = 0
        If grdMain.CurrentRow Is Nothing Then Exit Sub

        For Each Row As DataRowView In dsoPOS.POSMain.DefaultView
            Dim PosMain As dsPOS.POSMainRow = CType(Row.Row, dsPOS.POSMainRow)

            lblCreditSum.Value += PosMain.Discont
            AccRialLabel1.Value += PosMain.PayPOS
            AccRialLabel2.Value += PosMain.PayCash

            If grdMain.CurrentRow.DataBoundItem Is Row Then
                Exit For
            End If
        Next
    End Sub

    Private Sub POSCashShow_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Column widths are fitted once the form is shown, when its cells are displayed.
        grdMain.AutoResizeColumns(System.Windows.Forms.DataGridViewAutoSizeColumnsMode.DisplayedCells)
    End Sub

    Private Sub grdMain_EnterPressed(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        ' Pressing Enter in the grid acts like the show-document button.
        btnShowDoc_Click(sender, Nothing)
    End Sub

    Private Sub btnShowDoc_Click(sender As Object, e As System.EventArgs) Handles btnShowDoc.Click
        DalsaTor.ShowUnderConstruction()
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        grdMain.SelectRow()
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Using c As New POSPrintList
            c.Owner = Me
            ' This passes the whole POSMain table rather than its view, and the last argument is
            ' true when Shift is held during the click.
            c.ShowDialog(dsoPOS.POSMain, False, My.Computer.Keyboard.ShiftKeyDown)
            c.Dispose()
        End Using
    End Sub

    Private Sub btnReturn_Click(sender As Object, e As EventArgs) Handles btnReturn.Click
    End Sub
End Class
