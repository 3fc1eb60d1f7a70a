' Loads remaining-request rows into a grid from the ViwAccWarehouseRem view, filtered by the sign
' of RequestRem and TotalDiff and by a list of warehouse numbers, then titles and colours each
' row. Load sets column formats and colours, fills the warehouse combo and calls RefreshList.
' RefreshList unbinds the grid, has PrepareData build the SQL and fill dsMain, then adds order
' titles and colours before binding again. The filter checkboxes, the refresh button and the timer
' all go through RefreshList. Search text only filters rows already loaded, without a new query.
Imports AccWin.AccTools
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports DorraTia
Imports AccWinData
Public Class WarehouseRem
    ''' <summary>
    ''' LastRefreshTik holds Now.Ticks from the end of the last completed RefreshList and is used to
    ''' drop a call that comes within 100 ticks (10 microseconds) of it.
    ''' </summary>
    Private LastNumber As Long = 0, LastRefreshTik As Long

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        ' btnSelect is enabled only while the view has rows and the grid has a current row; a
        ' current index above the view's Count is pulled back to Count.
        If dsMain.ViwAccWarehouseRem.DefaultView.Count > 0 AndAlso Not (grdMain.CurrentRowIndex < 0) Then
            If grdMain.CurrentRowIndex > dsMain.ViwAccWarehouseRem.DefaultView.Count Then grdMain.CurrentRowIndex = dsMain.ViwAccWarehouseRem.DefaultView.Count
            btnSelect.Enabled = True
        Else
            btnSelect.Enabled = False
        End If
    End Sub

    Private Sub grdMain_CurrentCellChanged(sender As Object, e As EventArgs) Handles grdMain.CurrentCellChanged
    End Sub

    Private Sub grdMain_RowSelected(sender As Object, e As AccWin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
    End Sub

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim pos As DataGridView.HitTestInfo
            pos = Me.grdMain.HitTest( _
                grdMain.PointToClient(MousePosition).X, Me.grdMain.PointToClient(Control.MousePosition).Y)
            ' The document is opened only for a double-click on a cell, and not for one in the
            ' column bound to "selected"; when sender is not grdMain, this check is skipped.
            If pos.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns.Item(pos.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub WarehouseRem_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        grdMain.Focus()
    End Sub

    Private Sub Warehouse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        Me.Cursor = Cursors.WaitCursor
        ' One number format, built from the configured warehouse decimals, is used for all nine
        ' numeric columns.
        Dim Fmt As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        dgcRequest.DefaultCellStyle.Format = Fmt
        dgcDeliveryValue.DefaultCellStyle.Format = Fmt
        dgcRequestRem.DefaultCellStyle.Format = Fmt
        dgcRequestIn.DefaultCellStyle.Format = Fmt
        dgcRequestOut.DefaultCellStyle.Format = Fmt
        dgcWareRem.DefaultCellStyle.Format = Fmt
        dgcTotalDiff.DefaultCellStyle.Format = Fmt
        dgcDeliveryRem.DefaultCellStyle.Format = Fmt
        dgcDiff.DefaultCellStyle.Format = Fmt

        ' Flips the four detail columns from their designer visibility and sets the button text to
        ' match.
        btnShowAll.PerformClick()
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

        Warehouse.FillWarehouseList(cbWarehouse, True, False, "")
        ' txtWarehouse, not the combo, is what PrepareData reads; item 0 stands for the user's own
        ' warehouse list.
        txtWarehouse.Text = PublicValues.CurUser.Access.Warehouses
        cbWarehouse.SelectedIndex = 0

        ' The first load happens here; later changes of cbWarehouse only rewrite txtWarehouse and
        ' wait for the next refresh.
        RefreshList()
        cbWarehouse.Searchable = SharedData.AppConfig.Warehouse.SearchWareNames
        grdMain.Focus()
        Me.Cursor = Cursors.Default
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub cbWarehouse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbWarehouse.SelectedIndexChanged
        If cbWarehouse.SelectedIndex = 0 Then
            txtWarehouse.Text = PublicValues.CurUser.Access.Warehouses
        Else
            ' Any index other than 0 is used as the warehouse number itself. When access is
            ' refused, resetting to 0 runs this handler again, which puts the user's list back.
            If Not Common.HasWarehouseAccess(cbWarehouse.SelectedIndex) Then
                DalsaTor.Show("شما فقط به انبارهای «" & PublicValues.CurUser.Access.Warehouses.Trim & "» دسترسی دارید", "دسترسی")
                cbWarehouse.SelectedIndex = 0
            Else
                txtWarehouse.Text = cbWarehouse.SelectedIndex.ToString
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the WHERE clause by appending groups that each end in " AND ", then trims what is
    ''' left over. When all three boxes of a group are checked, or none is, that group adds no
    ''' condition. For example, with cbRemPlus and cbRemZero checked, Str is " OR RequestRem &gt; 0
    ''' OR RequestRem = 0"; Substring(3) drops the leading " OR" and gives "( RequestRem &gt; 0 OR
    ''' RequestRem = 0) AND ".
    ''' </summary>
    Public Sub PrepareData(ByRef ds As dsReports2, Summary As Boolean)
        If ViwAccWarehouseRem.SelectCommand Is Nothing Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' The command timeout is copied from the timeout of this connection.
        Dim Cn As System.Data.SqlClient.SqlConnection = PublicValues.GetConnection(600)
        ViwAccWarehouseRem.SelectCommand.Connection = Cn
        ViwAccWarehouseRem.SelectCommand.CommandTimeout = Cn.ConnectionTimeout

        ViwAccWarehouseRem.SelectCommand.CommandText = "select * from ViwAccWarehouseRem with(nolock) WHERE "
        Dim Str As String = ""

        If cbRemPlus.Checked = False OrElse cbRemMinus.Checked = False OrElse cbRemZero.Checked = False Then
            If cbRemPlus.Checked Then Str &= " OR RequestRem > 0"
            If cbRemZero.Checked Then Str &= " OR RequestRem = 0"
            If cbRemMinus.Checked Then Str &= " OR RequestRem < 0"
        End If
        If Str.Length > 2 Then
            ViwAccWarehouseRem.SelectCommand.CommandText &= "(" & Str.Substring(3) & ") AND "
            Str = String.Empty
        End If

        If cbDiffPlus.Checked = False OrElse cbDiffMinus.Checked = False OrElse cbDiffZero.Checked = False Then
            If cbDiffPlus.Checked Then Str &= " OR TotalDiff > 0"
            If cbDiffZero.Checked Then Str &= " OR TotalDiff = 0"
            If cbDiffMinus.Checked Then Str &= " OR TotalDiff < 0"
        End If
        If Str.Length > 2 Then
            ViwAccWarehouseRem.SelectCommand.CommandText &= "(" & Str.Substring(3) & ") AND "
            Str = String.Empty
        End If

        If txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0" Then
            ' Spaces are removed and the Persian letter و ("and") becomes a comma, so "1 و 3"
            ' turns into "WarehouseNo in (1,3)". This clause has no trailing AND.
            ViwAccWarehouseRem.SelectCommand.CommandText &= " WarehouseNo in (" & txtWarehouse.Text.Replace(" ", "").Replace("و", ",") & ")"
        End If

        ' Removing 4 characters strips "AND " and leaves a space. If nothing was added, the text
        ' still ends in " WHERE ", and removing 6 characters strips "WHERE ".
        If ViwAccWarehouseRem.SelectCommand.CommandText.EndsWith(" AND ") Then
            ViwAccWarehouseRem.SelectCommand.CommandText = ViwAccWarehouseRem.SelectCommand.CommandText.Substring(0, ViwAccWarehouseRem.SelectCommand.CommandText.Length - 4)
        End If
        If ViwAccWarehouseRem.SelectCommand.CommandText.EndsWith(" WHERE ") Then
            ViwAccWarehouseRem.SelectCommand.CommandText = ViwAccWarehouseRem.SelectCommand.CommandText.Substring(0, ViwAccWarehouseRem.SelectCommand.CommandText.Length - 6)
        End If

        ds.ViwAccWarehouseRem.Clear()
        ds.ViwAccWarehouseRem.Dispose()
        ViwAccWarehouseRem.Fill(ds.ViwAccWarehouseRem)
        If txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0" Then
            ' Warehouse names are filled only when rows come from a chosen list; RefreshList shows
            ' dgcWarehouseName under the same test.
            For Each r As dsReports2.ViwAccWarehouseRemRow In ds.ViwAccWarehouseRem
                r.WarehouseName = Warehouse.WareNames(r.WarehouseNo)
            Next
        End If
        ' The loaded view is sorted by RequestRem, largest first.
        ds.ViwAccWarehouseRem.DefaultView.Sort = "RequestRem desc"
        Me.Cursor = Cursors.Default
    End Sub

    Private Function RefreshList() As Boolean
        ' Returns False and does nothing when the previous refresh finished under 100 ticks ago.
        If Now.Ticks - LastRefreshTik < 100 Then Return False
        ' The timer is off while the report is built, so a tick cannot start another refresh. It
        ' is turned on again at the end when auto-refresh is on.
        Timer1.Enabled = False
        dsMain.ViwAccWarehouseRem.Clear()
        ' The grid stays unbound while rows are loaded, titled and coloured, and is bound again
        ' only at the end, to the table's view without the designer's table member.
        grdMain.DataSource = Nothing
        grdMain.DataMember = String.Empty
        WaitMessage.Show("در حال تهیه گزارش...", "")
        PrepareData(dsMain, False)
        lblTotalItem.Value = dsMain.ViwAccWarehouseRem.Count

        ' A row with a null OrderTotalID gets an empty title. When the account lookup finds
        ' nothing, the title keeps its loaded value.
        For Each R As dsReports2.ViwAccWarehouseRemRow In dsMain.ViwAccWarehouseRem
            If R.IsOrderTotalIDNull Then
                R.OrderTitle = String.Empty
            Else
                Dim A As dsAccounts.AccListRow = SharedData.FindAccListRow(R.OrderTotalID, R.OrderControlID, R.OrderDetailID1, R.OrderDetailID2, False, True)
                If A IsNot Nothing Then R.OrderTitle = A.Title
            End If
            ' Colour rules: a negative value in either column uses colour 2; both zero uses colour
            ' 1; exactly one zero with the other positive uses colour 3; both positive leaves the
            ' row's colours as loaded. For example, TotalDiff 0 and RequestRem 5 gives colour 3.
            ' The back colour is the same colour with its brightness changed by 0.6.
            If R.TotalDiff < 0 OrElse R.RequestRem < 0 Then
                R.ForeColor = AccToolsSettings.ListSelectionColor2.ToArgb
                R.BackColor = AccTools.Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor2, 0.6).ToArgb
            ElseIf R.TotalDiff = 0 AndAlso R.RequestRem = 0 Then
                R.ForeColor = AccToolsSettings.ListSelectionColor1.ToArgb
                R.BackColor = AccTools.Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor1, 0.6).ToArgb
            ElseIf R.TotalDiff = 0 OrElse R.RequestRem = 0 Then
                R.ForeColor = AccToolsSettings.ListSelectionColor3.ToArgb
                R.BackColor = AccTools.Common.ChangeColorBrightness(AccToolsSettings.ListSelectionColor3, 0.6).ToArgb
            End If
        Next
        dgcWarehouseName.Visible = txtWarehouse.Text.Trim.Length > 0 AndAlso txtWarehouse.Text.Trim <> "0"
        grdMain.DataSource = dsMain.ViwAccWarehouseRem.DefaultView
        WaitMessage.Hide()
        LastRefreshTik = Now.Ticks
        ' CheckState is compared with False, which converts to Unchecked, so both Checked and
        ' Indeterminate turn the timer back on.
        If cbRefresh.CheckState <> False Then Timer1.Enabled = True
        Return True
    End Function

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        ' Enter in the grid acts the same as a double-click on a cell.
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        ' Selection is done by sending the grid a made-up Insert key, so it is handled as the grid
        ' handles that key.
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub miSelect_Click(sender As Object, e As EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        Dim Cmd As String
        ' Empty search text removes the filter and shows every loaded row again.
        If txtSearch.Text.Trim = "" Then
            dsMain.ViwAccWarehouseRem.DefaultView.RowFilter = String.Empty
        Else
            Dim TypedDigitsText, PersianDigitsText As String
            ' Two forms of the search text, from Language.StandardText with the last flag false
            ' and then true, are matched anywhere in OrderTitle. Like-escaping is done first and
            ' quotes are doubled after it, so the text stays inside the RowFilter string literal.
            TypedDigitsText = WarehouseInOutShow.EscapeLike(Language.StandardText(txtSearch.Text.Trim, True, False)).Replace("'", "''")
            PersianDigitsText = WarehouseInOutShow.EscapeLike(Language.StandardText(txtSearch.Text.Trim, True, True)).Replace("'", "''")
            ' The numeric columns are turned into strings and matched only at the start, so "12"
            ' matches 120 but not 312.
            Cmd = "OrderTitle like '%" & PersianDigitsText & "%' OR " & _
                    "OrderTitle like '%" & TypedDigitsText & "%' OR " & _
                    "Convert(DeliveryValue, 'System.String') like '" & WarehouseInOutShow.EscapeLike(txtSearch.Text.Trim).Replace("'", "''") & "%'  OR " & _
                    "Convert(Request, 'System.String') like '" & WarehouseInOutShow.EscapeLike(txtSearch.Text.Trim).Replace("'", "''") & "%'  OR " & _
                    "Convert(RequestRem, 'System.String') like '" & WarehouseInOutShow.EscapeLike(txtSearch.Text.Trim).Replace("'", "''") & "%' "
            dsMain.ViwAccWarehouseRem.DefaultView.RowFilter = Cmd
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped before refreshing; RefreshList starts it again only when
        ' auto-refresh is still on, so ticks cannot pile up during a slow query.
        Timer1.Stop()
        RefreshList()
    End Sub

    Private Sub cbRefresh_CheckStateChanged(sender As Object, e As EventArgs) Handles cbRefresh.CheckStateChanged
        ' A three-state box: Checked sets a 50000 ms interval and Indeterminate a 10000 ms
        ' interval, and both refresh at once; Unchecked only stops the timer.
        If cbRefresh.CheckState = CheckState.Checked Then
            Timer1.Enabled = True
            Timer1.Interval = 50000
            cbRefresh.Text = "بازسازی هر 5 دقیقه"
            RefreshList()
        ElseIf cbRefresh.CheckState = CheckState.Indeterminate Then
            Timer1.Enabled = True
            Timer1.Interval = 10000
            cbRefresh.Text = "بازسازی هر 1 دقیقه"
            RefreshList()
        Else
            Timer1.Enabled = False
            cbRefresh.Text = "بازسازی خودکار"
        End If
    End Sub

    Private Sub cbType_CheckedChanged(sender As Object, e As EventArgs) Handles cbRemPlus.CheckedChanged, cbRemZero.CheckedChanged, cbRemMinus.CheckedChanged, cbDiffPlus.CheckedChanged, cbDiffZero.CheckedChanged, cbDiffMinus.CheckedChanged
        ' Any of the six sign filters resets the form title and reloads from the database.
        Me.Text = "آمار کلی وضعیت تحویل"
        RefreshList()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        RefreshList()
    End Sub

    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        ' The four detail columns follow the reverse of dgcRequest's current visibility, and the
        ' button text names the next view that a click will show.
        Dim Vis As Boolean = Not dgcRequest.Visible
        dgcDeliveryValue.Visible = Vis
        dgcRequest.Visible = Vis
        dgcRequestIn.Visible = Vis
        dgcRequestOut.Visible = Vis
        If Vis Then btnShowAll.Text = "نمایش خلاصه" Else btnShowAll.Text = "نمایش همه ستون‌ها"
    End Sub

End Class
