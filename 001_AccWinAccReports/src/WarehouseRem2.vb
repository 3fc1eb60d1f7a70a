' Shows a warehouse delivery-status report in a grid, filtered by the sign of each row's remaining
' request and total difference and by a warehouse list. RefreshList drives each reload: it
' detaches the grid, has PrepareData build and run the SQL against ViwAccWarehouseRem2, then fills
' in order titles and row colours before reattaching the grid to the table's DefaultView. The load
' handler, the filter checkboxes, the refresh button and Timer1 all go through RefreshList. The
' search box only changes the DefaultView RowFilter, so it narrows the loaded rows without
' querying again.
Imports System.Data
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports DorraTia
Imports AccWinData

Public Class WarehouseRem2
    ''' <summary>
    ''' Not read or written by any method shown here.
    ''' </summary>
    Private LastNumber As Int64 = 0
    ''' <summary>
    ''' Time of the last finished refresh, in DateTime ticks; RefreshList uses it to skip a reload
    ''' that starts right after the previous one.
    ''' </summary>
    Private LastRefreshTik As Int64

    Private Sub grdMain_Paint(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint

        ' When a filter or reload leaves fewer rows than the grid's current index, the index is
        ' pulled back to the last row. Select is enabled only while a valid row exists.
        If dsMain.ViwAccWarehouseRem.DefaultView.Count > 0 AndAlso Not Me.grdMain.CurrentRowIndex < 0 Then
            If grdMain.CurrentRowIndex >= dsMain.ViwAccWarehouseRem.DefaultView.Count Then
                grdMain.CurrentRowIndex = dsMain.ViwAccWarehouseRem.DefaultView.Count - 1
            End If
            btnSelect.Enabled = True
        Else
            btnSelect.Enabled = False
        End If
    End Sub

    Private Sub grdMain_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdMain.CurrentCellChanged

    End Sub

    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As AccTools.azDataGridViw.AccGridRowSelectedEvent) _
        Handles grdMain.RowSelected

    End Sub

    Private Sub grdMain_DoubleClick(sender As Object, e As EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim hti As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(Control.MousePosition).X, grdMain.PointToClient(Control.MousePosition).Y)
            ' Double-clicks on headers, empty space or the "selected" column do not open a
            ' document, so toggling a selection does not also trigger the show action.
            If hti.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(hti.ColumnIndex).DataPropertyName.ToLower = "selected" Then
                Exit Sub
            End If
        End If
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub WarehouseRem2_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        grdMain.Focus()
    End Sub

    Private Sub Warehouse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        If DesignMode Then Exit Sub

        Cursor = Cursors.WaitCursor

        ' Every quantity column shares the decimal count from the warehouse settings.
        Dim fDec$ = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        dgcRequest.DefaultCellStyle.Format = fDec
        dgcDeliveryValue.DefaultCellStyle.Format = fDec
        dgcRequestRem.DefaultCellStyle.Format = fDec
        dgcRequestIn.DefaultCellStyle.Format = fDec
        dgcRequestOut.DefaultCellStyle.Format = fDec
        dgcWareRem.DefaultCellStyle.Format = fDec
        dgcTotalDiff.DefaultCellStyle.Format = fDec
        dgcDeliveryRem.DefaultCellStyle.Format = fDec
        dgcDiff.DefaultCellStyle.Format = fDec

        ' Flips the visibility of the detail columns once and sets the button caption to match the
        ' resulting state.
        btnShowAll_Click(btnShowAll, EventArgs.Empty)

        pnlUp.BackColor = AccToolsSettings.ReportBackColor
        pnlDown.BackColor = AccToolsSettings.ReportBackColor
        Label10.BackColor = AccToolsSettings.ReportBackColor
        lblCoName.BackColor = AccToolsSettings.ReportBackColor
        lblTotalItem.BackColor = AccToolsSettings.ReportBackColor

        Label10.ForeColor = AccToolsSettings.ReportLabel
        lblCoName.ForeColor = AccToolsSettings.ReportValue
        cbRemPlus.ForeColor = AccToolsSettings.ReportValue
        cbRemZero.ForeColor = AccToolsSettings.ReportValue
        cbRemMinus.ForeColor = AccToolsSettings.ReportValue
        cbDiffPlus.ForeColor = AccToolsSettings.ReportValue
        cbDiffZero.ForeColor = AccToolsSettings.ReportValue
        cbDiffMinus.ForeColor = AccToolsSettings.ReportValue
        lblTotalItem.ForeColor = AccToolsSettings.ReportValue

        lblCoName.Text = SharedData.AppConfig.Company.Title

        ' The combo list is filled before the index is set, so setting index 0 raises
        ' SelectedIndexChanged and writes the user's warehouse access list into txtWarehouse.
        Warehouse.FillWarehouseList(cbWarehouse, True, False, "")
        txtWarehouse.Text = PublicValues.CurUser.Access.Warehouses
        cbWarehouse.SelectedIndex = 0

        ' Called after txtWarehouse is set, so the first query already uses the user's warehouse
        ' list.
        RefreshList()

        cbWarehouse.Searchable = SharedData.AppConfig.Warehouse.SearchWareNames

        grdMain.Focus()
        Cursor = Cursors.Default

        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub cbWarehouse_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cbWarehouse.SelectedIndexChanged

        ' Index 0 means all warehouses the user may access. Any other index is used directly as
        ' the warehouse number. Without access, the combo falls back to 0, which refills
        ' txtWarehouse with the access list.
        If cbWarehouse.SelectedIndex = 0 Then
            txtWarehouse.Text = PublicValues.CurUser.Access.Warehouses
        Else
            If Not Common.HasWarehouseAccess(cbWarehouse.SelectedIndex) Then
                DalsaTor.Show("شما فقط به انبارهای «" & PublicValues.CurUser.Access.Warehouses.Trim & "» دسترسی دارید", "دسترسی")
                cbWarehouse.SelectedIndex = 0
            Else
                txtWarehouse.Text = cbWarehouse.SelectedIndex.ToString
            End If
        End If
    End Sub

    Sub PrepareData(ByRef ds As dsReports2, ByVal Summary As Boolean)
        ' Nothing is loaded if the adapter has no select command.
        If ViwAccWarehouseRem2.SelectCommand Is Nothing Then Exit Sub

        Cursor = Cursors.WaitCursor
        Dim SqlCon As SqlConnection = PublicValues.GetConnection
        ViwAccWarehouseRem2.SelectCommand.Connection = SqlCon
        ViwAccWarehouseRem2.SelectCommand.CommandTimeout = SqlCon.ConnectionTimeout

        ViwAccWarehouseRem2.SelectCommand.CommandText = "select * from ViwAccWarehouseRem2 with(nolock) WHERE "
        Dim strWhere$ = ""

        ' Equal to "not all three boxes checked". With all three checked, or none, no RequestRem
        ' condition is added. Example: Plus and Zero give " OR RequestRem > 0 OR RequestRem = 0",
        ' and Substring(3) drops the leading " OR".
        If Not (cbRemPlus.Checked AndAlso cbRemMinus.Checked) OrElse Not cbRemZero.Checked Then
            If cbRemPlus.Checked Then strWhere &= " OR RequestRem > 0"
            If cbRemZero.Checked Then strWhere &= " OR RequestRem = 0"
            If cbRemMinus.Checked Then strWhere &= " OR RequestRem < 0"
        End If

        If strWhere.Length > 2 Then
            ViwAccWarehouseRem2.SelectCommand.CommandText &= "(" & strWhere.Substring(3) & ") AND "
            ' Cleared so the TotalDiff block starts from an empty string.
            strWhere = String.Empty
        End If

        ' Same rule as the RequestRem block, applied to TotalDiff.
        If Not (cbDiffPlus.Checked AndAlso cbDiffMinus.Checked) OrElse Not cbDiffZero.Checked Then
            If cbDiffPlus.Checked Then strWhere &= " OR TotalDiff > 0"
            If cbDiffZero.Checked Then strWhere &= " OR TotalDiff = 0"
            If cbDiffMinus.Checked Then strWhere &= " OR TotalDiff < 0"
        End If

        If strWhere.Length > 2 Then
            ViwAccWarehouseRem2.SelectCommand.CommandText &= "(" & strWhere.Substring(3) & ") AND "
        End If

        ' An empty text or "0" means no warehouse restriction.
        If txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0" Then
            ' Spaces are removed and "و" is treated as a separator. Only tokens made entirely of
            ' digits are kept, so "1 و 3,x" becomes "1,3".
            Dim wareNos As String = String.Join(",", txtWarehouse.Text.Replace(" ", "").Replace("و", ",").Split(","c).Where(Function(w) w.Length > 0 AndAlso w.All(Function(c) c >= "0"c AndAlso c <= "9"c)))
            ' With no valid numbers the clause becomes "in (NULL)", which matches no rows instead
            ' of producing invalid SQL.
            If wareNos.Length = 0 Then wareNos = "NULL"
            ViwAccWarehouseRem2.SelectCommand.CommandText &= " WarehouseNo in (" & wareNos & ")"
        End If

        ' Every block appends a trailing " AND ". Removing its last four characters ("AND ")
        ' leaves a single space.
        If ViwAccWarehouseRem2.SelectCommand.CommandText.EndsWith(" AND ") Then _
            ViwAccWarehouseRem2.SelectCommand.CommandText = ViwAccWarehouseRem2.SelectCommand.CommandText.Substring(0, ViwAccWarehouseRem2.SelectCommand.CommandText.Length - 4)
        ' When no condition was added, the text ends in " WHERE ", and cutting six characters
        ' leaves a plain select of the whole view.
        If ViwAccWarehouseRem2.SelectCommand.CommandText.EndsWith(" WHERE ") Then _
            ViwAccWarehouseRem2.SelectCommand.CommandText = ViwAccWarehouseRem2.SelectCommand.CommandText.Substring(0, ViwAccWarehouseRem2.SelectCommand.CommandText.Length - 6)

        ds.ViwAccWarehouseRem.Clear()
        ds.ViwAccWarehouseRem.Dispose()
        ' The adapter fills whatever table the caller passes in.
        ViwAccWarehouseRem2.Fill(ds.ViwAccWarehouseRem)
        If txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0" Then
            For Each r1 As dsReports2.ViwAccWarehouseRemRow In dsMain.ViwAccWarehouseRem
                r1.WarehouseName = Warehouse.WareNames(r1.WarehouseNo)
            Next
        End If
        ' Rows show largest remaining request first until the user sorts differently.
        ds.ViwAccWarehouseRem.DefaultView.Sort = "RequestRem desc"

        Cursor = Cursors.Default
    End Sub

    Private Function RefreshList() As Boolean
        ' DateTime ticks are 100-nanosecond units, so this skips only a call made within 10
        ' microseconds of the previous refresh finishing. It returns False so callers can tell no
        ' reload happened.
        If Now.Ticks - LastRefreshTik < 100 Then Return False

        ' The timer is stopped so it cannot fire during the reload. It is restarted at the end
        ' only if auto-refresh is on.
        Timer1.Enabled = False
        dsMain.ViwAccWarehouseRem.Clear()
        ' The grid is detached while the table is refilled and recoloured, and reattached to the
        ' DefaultView once the rows are ready, without the designer's table member.
        grdMain.DataSource = Nothing
        grdMain.DataMember = String.Empty
        WaitMessage.Show("در حال تهیه گزارش...", "")

        PrepareData(dsMain, False)
        ' The count is taken before the search RowFilter is applied, so it shows every row the
        ' query returned.
        lblTotalItem.Value = dsMain.ViwAccWarehouseRem.Count

        For Each Row As dsReports2.ViwAccWarehouseRemRow In dsMain.ViwAccWarehouseRem
            ' Rows without an order account get an empty title. The account lookup uses all four
            ' ID parts, and the title stays unchanged when no account is found.
            If Row.IsOrderTotalIDNull Then
                Row.OrderTitle = String.Empty
            Else
                Dim accRow As dsAccounts.AccListRow = SharedData.FindAccListRow(Row.OrderTotalID,
                                                                                Row.OrderControlID,
                                                                                Row.OrderDetailID1,
                                                                                Row.OrderDetailID2,
                                                                                False,
                                                                                True)
                If accRow IsNot Nothing Then
                    Row.OrderTitle = accRow.Title
                End If
            End If
            ' Colour priority: any negative value uses colour 2; both values zero uses colour 1;
            ' exactly one zero uses colour 3. Rows with both values positive keep their loaded
            ' colours. Each background is the same colour lightened by 0.6.
            If Row.TotalDiff < 0 OrElse Row.RequestRem < 0 Then
                Row.ForeColor = AccToolsSettings.ListSelectionColor2.ToArgb
                Row.BackColor = Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor2, 0.6).ToArgb
            ElseIf Row.TotalDiff = 0 AndAlso Row.RequestRem = 0 Then
                Row.ForeColor = AccToolsSettings.ListSelectionColor1.ToArgb
                Row.BackColor = Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor1, 0.6).ToArgb
            ElseIf Row.TotalDiff = 0 OrElse Row.RequestRem = 0 Then
                Row.ForeColor = AccToolsSettings.ListSelectionColor3.ToArgb
                Row.BackColor = Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor3, 0.6).ToArgb
            End If
        Next

        ' The warehouse name column is shown only when a warehouse list restricts the query,
        ' matching the case in which PrepareData fills in names.
        dgcWarehouseName.Visible = txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0"

        grdMain.DataSource = dsMain.ViwAccWarehouseRem.DefaultView
        WaitMessage.Hide()

        ' Stamped after the reload, so the skip window in the first line runs from when this
        ' refresh finished.
        LastRefreshTik = Now.Ticks
        If cbRefresh.CheckState <> CheckState.Unchecked Then
            Timer1.Enabled = True
        End If
        Return True
    End Function

    Private Sub grdMainNoAutoSize_EnterPressed(sender As Object, e As KeyEventArgs) _
        Handles grdMain.EnterPressed

        ' Enter runs the same action as double-clicking a cell.
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub btnShowDoc_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        ' Select passes an Insert key press to the grid's own key handling, with the final
        ' argument set to True.
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub miSelect_Click(sender As Object, e As EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click(sender As Object, e As EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text.Trim <> "" Then
            ' Quotes are doubled and LIKE wildcards escaped so the text fits inside a DataView
            ' filter literal. Two standardised forms of the text are matched against OrderTitle.
            Dim fNameP As String = Replace(WarehouseInOutShow.EscapeLike(Language.StandardText(txtSearch.Text.Trim, True, False)), "'", "''")
            Dim fNameA As String = Replace(WarehouseInOutShow.EscapeLike(Language.StandardText(txtSearch.Text.Trim, True, True)), "'", "''")
            Dim fText As String = Replace(WarehouseInOutShow.EscapeLike(txtSearch.Text.Trim), "'", "''")

            ' Numeric columns are converted to strings and matched by prefix. For example, "12"
            ' matches a Request of 125 but not 312.
            Dim strFilter = "OrderTitle like '%" & fNameA &
                            "%' OR OrderTitle like '%" & fNameP &
                            "%' OR Convert(DeliveryValue, 'System.String') like '" & fText &
                            "%'  OR Convert(Request, 'System.String') like '" & fText &
                            "%'  OR Convert(RequestRem, 'System.String') like '" & fText &
                            "%' "
            dsMain.ViwAccWarehouseRem.DefaultView.RowFilter = strFilter
        Else
            dsMain.ViwAccWarehouseRem.DefaultView.RowFilter = String.Empty
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopped before refreshing. RefreshList restarts it only while cbRefresh is not
        ' Unchecked.
        Timer1.Stop()
        RefreshList()
    End Sub

    Private Sub cbRefresh_CheckStateChanged(sender As Object, e As EventArgs) Handles cbRefresh.CheckStateChanged
        If cbRefresh.CheckState = CheckState.Checked Then
            Timer1.Enabled = True
            ' 5000 * 10 gives an interval of 50,000 milliseconds. Indeterminate below gives 10,000
            ' milliseconds.
            Timer1.Interval = 5000 * 10
            cbRefresh.Text = "بازسازی هر 5 دقیقه"
            ' Each auto-refresh mode reloads at once instead of waiting for the first tick.
            RefreshList()
        ElseIf cbRefresh.CheckState = CheckState.Indeterminate Then
            Timer1.Enabled = True
            Timer1.Interval = 5000 * 2
            cbRefresh.Text = "بازسازی هر 1 دقیقه"
            RefreshList()
        Else
            Timer1.Enabled = False
            cbRefresh.Text = "بازسازی خودکار"
        End If
    End Sub

    Private Sub cbType_CheckedChanged(sender As Object, e As EventArgs) _
        Handles cbRemPlus.CheckedChanged, cbRemZero.CheckedChanged, cbRemMinus.CheckedChanged,
                cbDiffPlus.CheckedChanged, cbDiffZero.CheckedChanged, cbDiffMinus.CheckedChanged

        ' Each filter checkbox change resets the form title and reloads, because these filters are
        ' part of the SQL and not the DataView.
        Me.Text = "آمار کلی وضعیت تحویل"
        RefreshList()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        RefreshList()
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ' The new state is the opposite of dgcRequest's current visibility, and all four detail
        ' columns follow it together.
        Dim ShowAll As Boolean = Not dgcRequest.Visible
        dgcDeliveryValue.Visible = ShowAll
        dgcRequest.Visible = ShowAll

        dgcRequestIn.Visible = ShowAll
        dgcRequestOut.Visible = ShowAll

        If ShowAll Then
            btnShowAll.Text = "نمایش خلاصه"
        Else
            btnShowAll.Text = "نمایش همه ستون‌ها"
        End If
    End Sub
End Class
