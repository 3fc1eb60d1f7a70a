' DocsShow builds its whole form in code: filter rows at the top, a read-only grid bound to the
' default view of dsMain.AccDocs, a floating panel for the sums of marked lines, and totals and
' buttons at the bottom. On load the date and number ranges are set from Document's first and last
' dates and last number, and then LoadReport runs. LoadReport builds a parameterised query,
' refills AccDocs, sorts the view, and then runs ComputeRem, ComputeSums and a full recount of the
' marked sums. Rem follows the view's order, so it is computed again after the grid is sorted, and
' ComputeSums runs again on each current-cell change so the totals stop at the current line.
' KeyDown and KeyPress share the BypassKey flag.
Imports System.Data.SqlClient

''' <summary>
''' The voucher-line list (dsMain.AccDocs): lines of the date and voucher-number ranges for the
''' accounts picked at the top, with running balance, totals and the sums of the marked lines.
''' </summary>
Partial Public Class DocsShow

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        dsMain = New AccWinData.dsReports2 With {.DataSetName = "dsReports2"}
        SqlConnection1 = New SqlConnection
        SqlSelectCommand1 = New SqlCommand With {.Connection = SqlConnection1}
        daDocumentGoods = New SqlDataAdapter With {.SelectCommand = SqlSelectCommand1}
        ToolTip1 = New ToolTip(components)
        BasePalette = New ComponentFactory.Krypton.Toolkit.KryptonPalette(components)

        ' Filters at the top: date and voucher-number ranges, then one account of each level.
        pnlUp = New Panel With {.Dock = DockStyle.Top, .Height = 96}
        txtDateFrom = New AccDateFull : txtDateTo = New AccDateFull
        txtDocFrom = New azNumericUpDown : txtDocTo = New azNumericUpDown
        Label16 = New Label With {.Text = "از تاریخ:"} : Label3 = New Label With {.Text = "تا:"}
        Label14 = New Label With {.Text = "از سند:"} : Label2 = New Label With {.Text = "تا:"}
        pnlByDateFrom = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        pnlByDocNoFrom = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        RowOf(pnlByDateFrom, Label16, txtDateFrom, Label3, txtDateTo)
        RowOf(pnlByDocNoFrom, Label14, txtDocFrom, Label2, txtDocTo)
        acTotal = New AccAccountFull With {.SelectionLevel = 1} : acControl = New AccAccountFull With {.SelectionLevel = 2}
        acDetail1 = New AccAccountFull With {.SelectionLevel = 3} : acDetail2 = New AccAccountFull With {.SelectionLevel = 4}
        Label4 = New Label With {.Text = "کل:"} : Label7 = New Label With {.Text = "معین:"}
        Label9 = New Label With {.Text = "تفصیلی:"} : Label18 = New Label With {.Text = "تفصیلی ۲:"}
        Panel2 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        Panel7 = New Panel With {.Dock = DockStyle.Top, .Height = 30}
        RowOf(Panel2, Label4, acTotal, Label7, acControl)
        RowOf(Panel7, Label9, acDetail1, Label18, acDetail2)
        btnReload = New Telerik.WinControls.UI.RadButton With {.Text = "&نمایش", .Dock = DockStyle.Left, .Width = 90}
        pnlUp.Controls.AddRange(New Control() {Panel7, Panel2, pnlByDocNoFrom, pnlByDateFrom, btnReload})

        ' The list.
        grdMainNoAutoSize = New azDataGridViw With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True,
                                                    .AllowUserToAddRows = False, .DataSource = dsMain.AccDocs.DefaultView}
        dgcSelected = New DataGridViewCheckBoxColumn With {.DataPropertyName = "Selected", .HeaderText = "", .Width = 24}
        grdMainNoAutoSize.Columns.Add(dgcSelected)
        Dim Cols As New List(Of DataGridViewTextBoxColumn)
        For Each c As String() In New String()() {
                New String() {"DocDatePer", "تاریخ"}, New String() {"Number", "سند"}, New String() {"UserNumber", "شماره دستی"},
                New String() {"ID", "شناسه"}, New String() {"DocType", "نوع"}, New String() {"Code1", "کد"}, New String() {"Code2", "کد ۲"},
                New String() {"gCode", "کد گروه"}, New String() {"gTitle", "گروه"}, New String() {"tCode", "کد کل"}, New String() {"tTitle", "کل"},
                New String() {"cCode", "کد معین"}, New String() {"cTitle", "معین"}, New String() {"d1Code", "کد تفصیلی"}, New String() {"d1Title", "تفصیلی"},
                New String() {"d2Code", "کد تفصیلی ۲"}, New String() {"d2Title", "تفصیلی ۲"}, New String() {"Description", "شرح"},
                New String() {"Debit", "بدهکار"}, New String() {"Credit", "بستانکار"}, New String() {"Rem", "مانده"},
                New String() {"ccCode", "کد مرکز هزینه"}, New String() {"ccTitle", "مرکز هزینه"}, New String() {"prCode", "کد پروژه"}, New String() {"prTitle", "پروژه"}}
            Cols.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .HeaderText = c(1), .Name = "dgc" & c(0)})
        Next
        grdMainNoAutoSize.Columns.AddRange(Cols.ToArray)
        dgcDocDatePer = Cols(0) : dgcNumber = Cols(1) : dgcUserNumber = Cols(2) : dgcID = Cols(3) : dgcDocType = Cols(4)
        dgcCode1 = Cols(5) : dgcCode2 = Cols(6) : dgcgCode = Cols(7) : dgcgTitle = Cols(8) : dgctCode = Cols(9) : dgctTitle = Cols(10)
        dgccCode = Cols(11) : dgccTitle = Cols(12) : dgcd1Code = Cols(13) : dgcd1Title = Cols(14) : dgcd2Code = Cols(15) : dgcd2Title = Cols(16)
        dgcDescription = Cols(17) : dgcDebit = Cols(18) : dgcCredit = Cols(19) : dgcRem = Cols(20)
        dgcccCode = Cols(21) : dgcccTitle = Cols(22) : dgcprCode = Cols(23) : dgcprTitle = Cols(24)
        CodeDataGridViewTextBoxColumn = dgcCode1
        For Each c As DataGridViewTextBoxColumn In New DataGridViewTextBoxColumn() {dgcDebit, dgcCredit, dgcRem}
            c.DefaultCellStyle.Format = "N0"
        Next
        dgcID.Visible = False
        pnlMain = New Panel With {.Dock = DockStyle.Fill}
        lblComputing = New Label With {.Text = "در حال محاسبه ...", .AutoSize = True, .Visible = False}
        Label15 = New Label With {.Dock = DockStyle.Top, .Height = 4}

        ' The floating panel with the sums of the marked lines.
        pnlSelectionSum = New Panel With {.Size = New Size(360, 80), .BorderStyle = BorderStyle.FixedSingle, .Visible = False}
        Label5 = New Label With {.Text = "جمع بدهکار:"} : Label6 = New Label With {.Text = "جمع بستانکار:"} : Label13 = New Label With {.Text = "مانده:"}
        lblSelDebitSum = New AccRialLabel : lblSelCreditSum = New AccRialLabel : lblSelDebitRem = New AccRialLabel : lblSelCreditRem = New AccRialLabel
        btnCloseSum = New Button With {.Text = "x", .Dock = DockStyle.Left, .Width = 24}
        btnShowSelected = New Button With {.Text = "انتخاب شده‌ها", .Dock = DockStyle.Left, .Width = 100}
        btnUnselectAll = New Button With {.Text = "حذف انتخاب", .Dock = DockStyle.Left, .Width = 90}
        GroupBox3 = New GroupBox With {.Dock = DockStyle.Fill} : GroupBox4 = New GroupBox With {.Dock = DockStyle.Fill}
        Panel3 = New Panel With {.Dock = DockStyle.Bottom, .Height = 26}
        Panel3.Controls.AddRange(New Control() {btnShowSelected, btnUnselectAll, btnCloseSum})
        RowOf(GroupBox3, Label5, lblSelDebitSum, Label6, lblSelCreditSum)
        RowOf(GroupBox4, Label13, lblSelDebitRem, New Label, lblSelCreditRem)
        pnlSelectionSum.Controls.AddRange(New Control() {GroupBox4, GroupBox3, Panel3})

        ' Totals and keys at the bottom.
        pnlDown = New Panel With {.Dock = DockStyle.Bottom, .Height = 96}
        Label8 = New Label With {.Text = "جمع بدهکار:"} : Label10 = New Label With {.Text = "جمع بستانکار:"}
        Label11 = New Label With {.Text = "مانده:"} : Label1 = New Label With {.Text = "تعداد:"}
        lblDebitSum = New AccRialLabel : lblCreditSum = New AccRialLabel : lblDebitRem = New AccRialLabel : lblCreditRem = New AccRialLabel
        lblDebitItem = New AccRialLabel : lblCreditItem = New AccRialLabel
        lblTotalItem = New TextBox With {.ReadOnly = True}
        GroupBox = New GroupBox With {.Dock = DockStyle.Top, .Height = 32} : GroupBox1 = New GroupBox With {.Dock = DockStyle.Top, .Height = 32}
        RowOf(GroupBox, Label8, lblDebitSum, Label10, lblCreditSum)
        RowOf(GroupBox1, Label11, lblDebitRem, New Label, lblCreditRem)
        Panel = New Panel With {.Dock = DockStyle.Top, .Height = 26}
        RowOf(Panel, Label1, lblTotalItem, lblDebitItem, lblCreditItem)
        pnlBalanced = New Panel With {.Dock = DockStyle.Right, .Width = 90, .Visible = False}
        Label17 = New Label With {.Text = "تراز", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        pnlBalanced.Controls.Add(Label17)
        btnShowDoc = New Button With {.Text = "&سند", .Dock = DockStyle.Left, .Width = 70}
        btnSelect = New Button With {.Text = "ا&نتخاب", .Dock = DockStyle.Left, .Width = 70}
        btnExcel = New Button With {.Text = "ا&کسل", .Dock = DockStyle.Left, .Width = 70}
        btnEnd = New Button With {.Text = "پایا&ن", .Dock = DockStyle.Left, .Width = 70, .DialogResult = Windows.Forms.DialogResult.Cancel}
        Panel1 = New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        BindingNavigator1 = New BindingNavigator(True) With {.Dock = DockStyle.Right, .Width = 160}
        BindingNavigatorCountItem = BindingNavigator1.CountItem
        BindingNavigatorMoveFirstItem = BindingNavigator1.MoveFirstItem
        BindingNavigatorMovePreviousItem = BindingNavigator1.MovePreviousItem
        BindingNavigatorMoveNextItem = BindingNavigator1.MoveNextItem
        BindingNavigatorMoveLastItem = BindingNavigator1.MoveLastItem
        BindingNavigatorSeparator = New ToolStripSeparator : BindingNavigatorSeparator1 = New ToolStripSeparator
        txtSearch = New SearchBox With {.Dock = DockStyle.Fill}
        Panel1.Controls.AddRange(New Control() {txtSearch, pnlBalanced, btnShowDoc, btnSelect, btnExcel, btnEnd})
        pnlDown.Controls.AddRange(New Control() {Panel, GroupBox1, GroupBox, Panel1})

        cmMain = New ContextMenuStrip(components)
        miShowDoc = New ToolStripMenuItem("نمایش سند") : miSelect = New ToolStripMenuItem("انتخاب")
        miShowFull = New ToolStripMenuItem("نمایش تمام صفحه لیست") : miCreateExcel = New ToolStripMenuItem("ایجاد فایل اکسل")
        miReload = New ToolStripMenuItem("بازخوانی") : miExit = New ToolStripMenuItem("پایان")
        ToolStripSeparator1 = New ToolStripSeparator
        cmMain.Items.AddRange(New ToolStripItem() {miShowDoc, miSelect, miShowFull, miCreateExcel, miReload, ToolStripSeparator1, miExit})
        grdMainNoAutoSize.ContextMenuStrip = cmMain

        pnlMain.Controls.AddRange(New Control() {lblComputing, grdMainNoAutoSize, Label15})
        Controls.AddRange(New Control() {pnlSelectionSum, pnlMain, pnlDown, pnlUp})
        pnlSelectionSum.BringToFront()
        RightToLeft = Windows.Forms.RightToLeft.Yes
        ClientSize = New Size(1000, 640)
        CancelButton = btnEnd
        KeyPreview = True
        Name = "DocsShow"
        Text = "گزارش اسناد"
    End Sub

    ''' <summary>
    ''' Puts a label, a box, a label and a box side by side across Host, right to left.
    ''' </summary>
    Friend Shared Sub RowOf(ByVal Host As Control, ByVal ParamArray Items() As Control)
        ' Each item is docked Right and brought to the front, so it docks after the earlier items:
        ' the first item takes the right edge and each later one sits to its left. Labels are 80
        ' wide and other controls 200.
        For Each c As Control In Items
            c.Dock = DockStyle.Right
            c.Width = If(TypeOf c Is Label, 80, 200)
            Host.Controls.Add(c)
            c.BringToFront()
        Next
    End Sub

    ''' <summary>
    ''' Loads the lines of both ranges for the chosen accounts. A picked account narrows the rows
    ''' to its own code at its level (the last part of its full code).
    ''' </summary>
    Private Sub LoadReport()
        lblComputing.Visible = True
        lblComputing.Refresh()
        ' The grid is detached while the table is cleared, refilled and given its Rem values, and
        ' it is bound again at the end.
        grdMainNoAutoSize.DataSource = Nothing
        ' DateTo is compared with < and is given one extra day, so every line dated on the last
        ' chosen day is still included.
        Dim Where As String = "DocDate >= @DateFrom AND DocDate < @DateTo AND Number BETWEEN @DocFrom AND @DocTo"
        With daDocumentGoods.SelectCommand
            .Connection = SharedData.MainConnection
            .CommandTimeout = .Connection.ConnectionTimeout
            .Parameters.Clear()
            .Parameters.AddWithValue("@DateFrom", txtDateFrom.DateValue.GeorgianValue.Date)
            .Parameters.AddWithValue("@DateTo", txtDateTo.DateValue.GeorgianValue.Date.AddDays(1))
            .Parameters.AddWithValue("@DocFrom", CLng(txtDocFrom.Value))
            .Parameters.AddWithValue("@DocTo", CLng(txtDocTo.Value))
            ' Each pair holds an account picker and the column it filters. A picker with no
            ' selected row adds no condition. Column names come only from these fixed pairs, and
            ' every value goes in as a parameter.
            For Each Pick As Object() In New Object()() {New Object() {acTotal, "tCode"}, New Object() {acControl, "cCode"}, New Object() {acDetail1, "d1Code"}, New Object() {acDetail2, "d2Code"}}
                Dim Row As DataRow = CType(Pick(0), AccAccountFull).SelectedRow
                If Row Is Nothing Then Continue For
                ' Only the last part of the full code is matched. For a three-part code, the
                ' filter uses the third part against its level's column.
                Dim Parts() As String = CStr(Row("Code")).Split(New String() {Common.CodeSeparator}, StringSplitOptions.None)
                Where &= " AND " & CStr(Pick(1)) & "=@" & CStr(Pick(1))
                .Parameters.AddWithValue("@" & CStr(Pick(1)), Parts(Parts.Length - 1).Trim)
            Next
            .CommandText = "SELECT * FROM AccDocs WITH(NOLOCK) WHERE " & Where
        End With
        ' Constraints are turned off so the SELECT * rows can fill AccDocs even where they would
        ' break the typed dataset's constraints.
        dsMain.EnforceConstraints = False
        dsMain.AccDocs.Clear()
        daDocumentGoods.Fill(dsMain.AccDocs)
        ' This sort sets the order that ComputeRem walks, so it must be set before ComputeRem
        ' runs.
        dsMain.AccDocs.DefaultView.Sort = "DocDate, Number, ShowOrder, ItemID"
        ComputeRem()
        grdMainNoAutoSize.DataSource = dsMain.AccDocs.DefaultView
        lblTotalItem.Text = dsMain.AccDocs.DefaultView.Count.ToString
        ' Passing the last index sums the whole list, which is the only case in which pnlBalanced
        ' can show.
        ComputeSums(dsMain.AccDocs.DefaultView.Count - 1)
        ' Passing Nothing recounts the marked sums from scratch, because the table has just been
        ' refilled.
        grdMainNoAutoSize_RowSelected(Nothing, Nothing)
        lblComputing.Visible = False
    End Sub

    ''' <summary>
    ''' Rem is the running balance (debit less credit) in the order shown.
    ''' </summary>
    Private Sub ComputeRem()
        ' Only rows that pass the view's RowFilter are walked. For example, debits of 100 and 0
        ' with credits of 0 and 40 give Rem values of 100 and then 60.
        Dim Balance As Decimal = 0
        For Each rv As DataRowView In dsMain.AccDocs.DefaultView
            Dim r As AccWinData.dsReports2.AccDocsRow = CType(rv.Row, AccWinData.dsReports2.AccDocsRow)
            Balance += r.Debit - r.Credit
            r.[Rem] = Balance
        Next
    End Sub

    ''' <summary>
    ''' Totals and remainder of the listed lines up to row LastIndex; debits and credits balance
    ''' when the whole list is summed and both sums are equal.
    ''' </summary>
    Private Sub ComputeSums(ByVal LastIndex As Integer)
        Dim Debit, Credit As Decimal, DebitItems, CreditItems As Integer
        ' Math.Min clamps an index past the end of the list. On an empty list the bound is -1, so
        ' the loop does not run and every total is zero.
        For i As Integer = 0 To Math.Min(LastIndex, dsMain.AccDocs.DefaultView.Count - 1)
            Dim r As AccWinData.dsReports2.AccDocsRow = CType(dsMain.AccDocs.DefaultView(i).Row, AccWinData.dsReports2.AccDocsRow)
            Debit += r.Debit : Credit += r.Credit
            ' A line with both a debit and a credit counts toward both item counts.
            If r.Debit <> 0 Then DebitItems += 1
            If r.Credit <> 0 Then CreditItems += 1
        Next
        lblDebitSum.Value = Debit : lblCreditSum.Value = Credit
        lblDebitItem.Value = DebitItems : lblCreditItem.Value = CreditItems
        ' At most one of the two remainders is nonzero. For example, a debit of 500 and a credit
        ' of 300 give 200 and 0.
        lblDebitRem.Value = Math.Max(Debit - Credit, 0) : lblCreditRem.Value = Math.Max(Credit - Debit, 0)
        ' The balanced mark needs the whole list summed, equal sums, and sums that are not zero.
        pnlBalanced.Visible = LastIndex >= dsMain.AccDocs.DefaultView.Count - 1 AndAlso Debit = Credit AndAlso Debit <> 0
    End Sub

    Private Sub DocsShow_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If DesignMode Then Exit Sub
        ' A saved width replaces the designer width only when it is positive, and one setting
        ' serves all three amount columns.
        If My.Settings.NumberColumnWidth > 0 Then
            dgcDebit.Width = CInt(My.Settings.NumberColumnWidth) : dgcCredit.Width = dgcDebit.Width : dgcRem.Width = dgcDebit.Width
        End If
        If My.Settings.DateColumnWidth > 0 Then dgcDocDatePer.Width = My.Settings.DateColumnWidth
        If My.Settings.DocNoColumnWidth > 0 Then dgcNumber.Width = My.Settings.DocNoColumnWidth
        Using Doc As New Document
            txtDateFrom.DateValue = New PersianDate(Doc.GetFirstDate)
            ' A year of 0 counts as no valid date, so a default PersianDate is used instead.
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
            txtDateTo.DateValue = New PersianDate(Doc.GetLastDate)
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
            txtDocFrom.Minimum = 0 : txtDocTo.Minimum = 0
            ' Both number boxes share the last voucher number as their maximum, and the To box
            ' starts at that maximum so the whole range loads.
            txtDocFrom.Maximum = Doc.GetLastNumber : txtDocTo.Maximum = txtDocFrom.Maximum
            txtDocTo.Value = txtDocTo.Maximum
        End Using
        LoadReport()
    End Sub

    Private Sub DocsShow_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        grdMainNoAutoSize.Focus()
    End Sub

    Private Sub DocsShow_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub

    Private Sub DocsShow_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' While the grid has focus, its own key handling gets the first chance at the key, and
        ' only an unhandled Escape closes the form.
        If Not e.Handled AndAlso grdMainNoAutoSize.Focused Then grdMainNoAutoSize.azDataGridViw_KeyDown(sender, e)
        If Not e.Handled AndAlso e.KeyCode = Keys.Escape Then
            Close()
            e.Handled = True
        End If
        ' Whether KeyDown handled the key is remembered, so KeyPress can swallow the character
        ' that the same key would produce.
        BypassKey = e.Handled
    End Sub

    Private Sub BindingNavigator1_RefreshItems(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigator1.RefreshItems
        ' All move and count items are forced enabled again after each refresh, whatever the
        ' navigator's position.
        BindingNavigatorMoveFirstItem.Enabled = True
        BindingNavigatorMovePreviousItem.Enabled = True
        BindingNavigatorMoveNextItem.Enabled = True
        BindingNavigatorMoveLastItem.Enabled = True
        BindingNavigatorCountItem.Enabled = True
    End Sub

    Private Sub BindingNavigatorMoveFirstItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveFirstItem.Click
        grdMainNoAutoSize.MoveFirstSelected()
    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BindingNavigatorMoveLastItem.Click
        grdMainNoAutoSize.MoveLastSelected()
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExcel.Click
        ' The third argument passes whether any line is marked.
        grdMainNoAutoSize.ExportExcel("AccDocs", True, grdMainNoAutoSize.IsAnySelected)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click
        ' The select button acts as if Insert had been pressed in the grid.
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowDoc.Click
        ' CurrentRowIndex indexes the default view, so under the current sort and filter it points
        ' to the line the user sees. The event carries the voucher ID and the line's ItemID.
        If dsMain.AccDocs.DefaultView.Count > 0 AndAlso grdMainNoAutoSize.CurrentRow IsNot Nothing AndAlso grdMainNoAutoSize.CurrentRowIndex >= 0 Then
            Dim r As AccWinData.dsReports2.AccDocsRow = CType(dsMain.AccDocs.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccWinData.dsReports2.AccDocsRow)
            RaiseEvent ShowDocument(Me, New ShowDocEvent(r.ID, r.ItemID))
        End If
    End Sub

    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowSelected.Click
        ' The button toggles between all lines and marked lines only, and its text names what the
        ' next click will show.
        If dsMain.AccDocs.DefaultView.RowFilter = String.Empty Then
            dsMain.AccDocs.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            dsMain.AccDocs.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub

    Private Sub grdMainNoAutoSize_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles grdMainNoAutoSize.Paint
        ' The document and select buttons are usable only while the view has rows and a current
        ' line.
        Dim HasRows As Boolean = dsMain.AccDocs.DefaultView.Count > 0 AndAlso grdMainNoAutoSize.CurrentRowIndex >= 0
        btnShowDoc.Enabled = HasRows
        btnSelect.Enabled = HasRows
    End Sub

    Private Sub grdMainNoAutoSize_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles grdMainNoAutoSize.KeyPress
        ' Typing a letter or digit moves focus to the search box, starting its text with that
        ' character. Backspace moves focus there and clears it.
        If Char.IsLetterOrDigit(e.KeyChar) Then
            txtSearch.Focus()
            txtSearch.Text = e.KeyChar
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            txtSearch.Focus()
            txtSearch.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' The totals at the bottom run up to the current line.
    ''' </summary>
    Private Sub grdMainNoAutoSize_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.CurrentCellChanged
        If Not DesignMode AndAlso grdMainNoAutoSize.CurrentRowIndex >= 0 Then ComputeSums(grdMainNoAutoSize.CurrentRowIndex)
    End Sub

    Private Sub grdMainNoAutoSize_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.Sorted
        ' Rem is a running balance in view order, so it must be computed again after every sort.
        ComputeRem()
    End Sub

    Private Sub grdMainNoAutoSize_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        Dim ht As DataGridView.HitTestInfo = grdMainNoAutoSize.HitTest(grdMainNoAutoSize.PointToClient(MousePosition).X, grdMainNoAutoSize.PointToClient(MousePosition).Y)
        ' Double-clicking outside a cell, or on the check-box column, does not open the document.
        If ht.Type <> DataGridViewHitTestType.Cell OrElse grdMainNoAutoSize.Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        btnShowDoc_Click(sender, e)
    End Sub

    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grdMainNoAutoSize.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Sums of the marked lines; e is Nothing for a full recount, else one line changed
    ''' (Action True: it was marked and is now cleared).
    ''' </summary>
    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        If e Is Nothing Then
            lblSelDebitSum.Value = 0
            lblSelCreditSum.Value = 0
            For Each r As AccWinData.dsReports2.AccDocsRow In dsMain.AccDocs.Select("Selected")
                lblSelDebitSum.Value += r.Debit
                lblSelCreditSum.Value += r.Credit
            Next
        Else
            Dim r As AccWinData.dsReports2.AccDocsRow = CType(e.Row, AccWinData.dsReports2.AccDocsRow)
            ' When Action is True, the line's amounts are subtracted. For example, clearing a
            ' marked line with a debit of 200 lowers the debit sum by 200.
            Dim Sign As Integer = If(e.Action, -1, 1)
            lblSelDebitSum.Value += Sign * r.Debit
            lblSelCreditSum.Value += Sign * r.Credit
        End If
        lblSelDebitRem.Value = Math.Max(lblSelDebitSum.Value - lblSelCreditSum.Value, 0)
        lblSelCreditRem.Value = Math.Max(lblSelCreditSum.Value - lblSelDebitSum.Value, 0)
        ' The floating sums panel is visible only while at least one line is marked.
        pnlSelectionSum.Visible = grdMainNoAutoSize.IsAnySelected
    End Sub
End Class
