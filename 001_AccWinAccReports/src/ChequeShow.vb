' Shows a cheque report built by a parent ChequePanel as a grid with running totals and selection
' totals, and lets the user open the accounting documents behind each cheque. Load fills the
' dataset through ChequeReport.FillData, adds account, cost-center, project and updater text to
' each row, colours rows by status and binds the grid's DefaultView. Grid events then keep the
' totals current: cell changes recompute totals up to the current row, and selection toggles
' adjust the selection panel. Opening a document raises ShowDocument with a ShowDocEvent, leaving
' it to the subscriber to display it. Show or ShowDialog with a ChequePanel must be used, because
' Load reads that panel.
Imports AccData
Imports AccData.Localization.Translate
Imports DorraTia
Imports AccWinData
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.Security
Imports AccData.Document

Public Class ChequeShow
    Inherits AccTools.BaseFormRad
    ''' <summary>
    ''' Parent filter panel. It is set only by the Show and ShowDialog overloads, and Load, the
    ''' report title, printing and receipts all read its filters and captions.
    ''' </summary>
    Private _ChequeForm As ChequePanel
    ''' <summary>
    ''' Set by KeyDown to whether that key was handled, so that KeyPress can swallow the matching
    ''' character once.
    ''' </summary>
    Private BypassKey As Boolean = False
    ''' <summary>
    ''' Event data for ShowDocument with two shapes chosen by constructor: Type 0 carries a header
    ''' and item ID, while Type 1 carries an item ID plus a related object type and ID. Fields that
    ''' the chosen constructor does not set keep their default of zero.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class ShowDocEvent
        Inherits EventArgs
        Public Sub New(ByVal HeaderID As Int64, ByVal ItemID As Int64)
            mType = 0
            mHeaderID = HeaderID
            mItemID = ItemID
        End Sub
        Public Sub New(ByVal ItemID As Int64, ByVal RelationTable As Document.RelatedObjectType, ByVal RelationTableID As Int64)
            mType = 1
            mItemID = ItemID
            mRelationTable = RelationTable
            mRelationTableID = RelationTableID
        End Sub
        Private mHeaderID As Int64
        Public ReadOnly Property HeaderID() As Int64
            Get
                Return mHeaderID
            End Get
        End Property

        Private mItemID As Int64
        Public ReadOnly Property ItemID() As Int64
            Get
                Return mItemID
            End Get
        End Property

        Private mType As Integer
        Public ReadOnly Property Type() As Int32
            Get
                Return mType
            End Get
        End Property

        Private mRelationTable As Document.RelatedObjectType
        Public ReadOnly Property RelationTable() As Document.RelatedObjectType
            Get
                Return mRelationTable
            End Get
        End Property

        Private mRelationTableID As Int64
        Public ReadOnly Property RelationTableID() As Int64
            Get
                Return mRelationTableID
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Raised with header and item IDs from the current row. This form does not open documents
    ''' itself, so nothing happens unless a handler is attached.
    ''' </summary>
    Public Delegate Sub ShowDocHandler(ByVal sender As Object, ByVal e As ShowDocEvent)
    Public Event ShowDocument As ShowDocHandler
    ''' <summary>
    ''' One selection dialog is created with the form and reused for every document request.
    ''' </summary>
    Dim frmChequeSelectDoc As New ChequeSelectDoc
    ''' <summary>
    ''' Runs on each repaint to keep the current row inside the view and to enable the row buttons
    ''' only when a valid row exists. For example, if a filter shrinks the view from 10 rows to 3
    ''' while the current index is 7, the current cell moves to row 2.
    ''' </summary>
    Private Sub grdMain_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMain.Paint
        If Not DesignMode Then
            If dsMain.AccChequeReport.DefaultView.Count > 0 AndAlso Not grdMain.CurrentRowIndex < 0 Then
                If grdMain.CurrentRowIndex >= dsMain.AccChequeReport.DefaultView.Count Then
                    grdMain.CurrentCell = grdMain.Rows(dsMain.AccChequeReport.DefaultView.Count - 1).Cells(grdMain.FirstColumn)
                End If
                btnPrint.Enabled = True
                btnSelect.Enabled = True
                btnShowDoc.Enabled = True
            Else
                btnPrint.Enabled = False
                btnSelect.Enabled = False
                btnShowDoc.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets the user start a search by typing in the grid: a letter or digit moves focus to the
    ''' search box and becomes its whole text, and Backspace clears it.
    ''' </summary>
    Private Sub grdMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdMain.KeyPress
        If Char.IsLetterOrDigit(e.KeyChar) Then
            txtSearch.Focus()
            txtSearch.Text = e.KeyChar
        ElseIf e.KeyChar = ChrW(Keys.Back) Then
            txtSearch.Focus()
            txtSearch.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the footer totals as a running total in view order, from the first row through
    ''' the current row.
    ''' </summary>
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If Not DesignMode Then
            If grdMain.CanFocus AndAlso dsMain.AccChequeReport.DefaultView.Count > 0 AndAlso Not grdMain.CurrentRowIndex < 0 Then
                grdMain.SuspendLayout()
                Dim rCurrent As dsReports.AccChequeReportRow

                ' The current row is resolved through DefaultView, so the running total follows
                ' the grid's sort and filter rather than the table order.
                rCurrent = CType(dsMain.AccChequeReport.DefaultView.Item(grdMain.CurrentRowIndex).Row, dsReports.AccChequeReportRow)
                Dim Value1 As Int64 = 0
                Dim Value2 As Int64 = 0
                Dim Value3 As Int64 = 0
                Dim Value4 As Int64 = 0
                Dim Value5 As Int64 = 0
                lblCashed.Value = 0
                lblNoCashed.Value = 0
                lblTotalItem.Value = 0
                ' Status 1 feeds the cashed counters, statuses 0 and 4 feed the uncashed counters,
                ' and 2, 3 and other statuses only feed the grand total. For example, rows (status
                ' 1, 100), (0, 50) and (3, 20) with the second row current give cashed 100,
                ' uncashed 50, sum 150 and an item count of 2.
                For Each rs As DataRowView In dsMain.AccChequeReport.DefaultView
                    Dim r As dsReports.AccChequeReportRow
                    r = rs.Row
                    Select Case r.Status
                        Case 1
                            Value1 += r.ChequeValue
                            lblCashed.Value += 1
                        Case 0
                            Value2 += r.ChequeValue
                            lblNoCashed.Value += 1
                        Case 4
                            Value2 += r.ChequeValue
                            lblNoCashed.Value += 1
                        Case 3
                            Value3 += r.ChequeValue
                        Case 2
                            Value4 += r.ChequeValue
                        Case Else
                            Value5 += r.ChequeValue
                    End Select
                    lblTotalItem.Value += 1
                    ' Reference comparison against the current row stops the loop after it has
                    ' been counted, which makes the totals cumulative.
                    If r Is rCurrent Then Exit For
                Next
                lblValueSumCashed.Value = Value1
                lblValueSumUnCashed.Value = Value2
                lblValueSum.Value = Value1 + Value2 + Value3 + Value4 + Value5
                grdMain.ResumeLayout()
            End If
        End If
    End Sub
    Private Sub grdMain_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.Sorted

    End Sub
    ''' <summary>
    ''' Keeps the selection panel's sums and counts in step with the grid's selection. Unlike the
    ''' footer totals, these treat every status other than 0, including 4, as cashed.
    ''' </summary>
    Private Sub grdMain_RowSelected(ByVal sender As Object, ByVal e As AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMain.RowSelected
        ' A null event argument means the selection changed wholesale, so all six labels are
        ' rebuilt from the rows whose Selected column is true.
        If e Is Nothing Then
            lblSelValueSum.Value = 0
            lblSelValueSumCashed.Value = 0
            lblSelValueSumUnCashed.Value = 0
            lblSelCount.Value = 0
            lblSelCountCashed.Value = 0
            lblSelCountUnCashed.Value = 0
            For Each r As dsReports.AccChequeReportRow In dsMain.AccChequeReport.Select("Selected")
                lblSelValueSum.Value += r.ChequeValue
                lblSelCount.Value += 1
                If r.Status <> 0 Then
                    lblSelValueSumCashed.Value += r.ChequeValue
                    lblSelCountCashed.Value += 1
                Else
                    lblSelValueSumUnCashed.Value += r.ChequeValue
                    lblSelCountUnCashed.Value += 1
                End If
            Next
        Else
            Dim ToggledRow As dsReports.AccChequeReportRow = CType(e.Row, dsReports.AccChequeReportRow)
            ' When Action is True, the toggled row's value and count are taken away. Otherwise
            ' they are added, so the labels stay correct without a full rescan.
            If e.Action Then
                lblSelValueSum.Value -= ToggledRow.ChequeValue
                lblSelCount.Value -= 1
                If ToggledRow.Status <> 0 Then
                    lblSelValueSumCashed.Value -= ToggledRow.ChequeValue
                    lblSelCountCashed.Value -= 1
                Else
                    lblSelValueSumUnCashed.Value -= ToggledRow.ChequeValue
                    lblSelCountUnCashed.Value -= 1
                End If
            Else
                lblSelValueSum.Value += ToggledRow.ChequeValue
                lblSelCount.Value += 1
                If ToggledRow.Status <> 0 Then
                    lblSelValueSumCashed.Value += ToggledRow.ChequeValue
                    lblSelCountCashed.Value += 1
                Else
                    lblSelValueSumUnCashed.Value += ToggledRow.ChequeValue
                    lblSelCountUnCashed.Value += 1
                End If
            End If
        End If


        ' The panel shows only while the selected sum is nonzero, for example it hides once the
        ' last selected row is cleared. Hiding it also clears the Selected filter through
        ' VisibleChanged.
        pnlSelectionSum.Visible = lblSelValueSum.Value <> 0
    End Sub
    ''' <summary>
    ''' When the grid itself sends the event, only a double click on a data cell outside the
    ''' Selected checkbox column opens the document. Other senders skip the hit test.
    ''' </summary>
    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.DoubleClick
        If sender Is grdMain Then
            Dim ht As DataGridView.HitTestInfo = grdMain.HitTest(grdMain.PointToClient(MousePosition).X, grdMain.PointToClient(MousePosition).Y)
            If ht.Type <> DataGridViewHitTestType.Cell OrElse grdMain.Columns(ht.ColumnIndex).DataPropertyName.ToLower = "selected" Then Exit Sub
        End If
        btnShowDoc_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Stores the parent panel before the base Show runs, because Load reads it when the form first
    ''' loads.
    ''' </summary>
    Public Overloads Sub Show(ByVal ParentForm As ChequePanel)
        _ChequeForm = ParentForm
        MyBase.Show()
    End Sub
    ''' <summary>
    ''' Same as Show but modal; the parent is stored before the base ShowDialog triggers Load.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal ParentForm As ChequePanel) As DialogResult
        _ChequeForm = ParentForm
        Return MyBase.ShowDialog()
    End Function
    Private Sub ChequeShow_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Refresh()
        grdMain.Focus()
    End Sub
    ''' <summary>
    ''' Configures columns from settings, fills and enriches the data, builds the header text and
    ''' totals, then binds the grid.
    ''' </summary>
    Private Sub Cheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Me.Cursor = Cursors.WaitCursor
            Dim NumberFormat As String = AccTools.Common.NumberFormat()

            dgcValue.DefaultCellStyle.Format = NumberFormat
            ' Restores the width that FormClosing saved for the value column.
            dgcValue.Width = My.Settings.NumberColumnWidth

            dgcChequeDate.Visible = Not AppConfig.Company.TarikhShamsi
            dgcDate.Visible = AppConfig.Company.TarikhShamsi

            dgcDescription.DefaultCellStyle.WrapMode = CType(IIf(AppConfig.Global.UseMultilineDescription, DataGridViewTriState.True, DataGridViewTriState.False), DataGridViewTriState)

            ' These settings are applied after the calendar-based choice above, so when the date
            ' column is not hidden it is shown whatever the calendar setting is.
            If AppConfig.Global.HideDateInChequeList Then
                dgcDate.Width = 0
                dgcDate.Visible = False
            Else
                dgcDate.Visible = True
            End If
            If AppConfig.Global.HideNumberInChequeList Then
                dgcNumber.Width = 0
                dgcNumber.Visible = False
            Else
                dgcNumber.Visible = True
            End If
            ' The grid stays unbound while rows are edited below and is bound again at the end of
            ' Load.
            grdMain.DataSource = Nothing

            If AppConfig.DefDocument.ShowCostCenter Then
                dgcCostCenterTitle.HeaderText = AppConfig.DefDocument.CostCenter
                dgcCostCenterTitle.Visible = True
            Else
                dgcCostCenterTitle.Visible = False
            End If

            If AppConfig.DefDocument.ShowProject Then
                dgcProjectTitle.HeaderText = AppConfig.DefDocument.Project
                dgcProjectTitle.Visible = True
            Else
                dgcProjectTitle.Visible = False
            End If

            ' Fills dsMain using the filters on the parent panel. Every later step works on the
            ' rows this call loads.
            ChequeReport.FillData(dsMain, _ChequeForm)
            Dim FoundTotal As dsAccounts.AccTotalRow
            Dim FoundControl As dsAccounts.AccControlRow
            Dim FoundDetail As dsAccounts.AccDetailRow
            Dim PerDate As New PersianDate
            ' Each positive ID is looked up in dsoAccounts. A missing total, control or detail
            ' account leaves its code and title unchanged, while a missing cost center or project
            ' gets a fixed not-found marker.
            For Each r As dsReports.AccChequeReportRow In dsMain.AccChequeReport
                If r.PersonTotalID > 0 Then
                    FoundTotal = dsoAccounts.AccTotal.FindByID(r.PersonTotalID)
                    If FoundTotal IsNot Nothing Then
                        r.TotalCode = FoundTotal.Code
                        r.TotalTitle = FoundTotal.Title
                    End If
                End If
                If r.PersonControlID > 0 Then
                    FoundControl = dsoAccounts.AccControl.FindByID(r.PersonControlID)
                    If FoundControl IsNot Nothing Then
                        r.ControlCode = FoundControl.Code
                        r.ControlTitle = FoundControl.Title
                    End If
                End If
                If r.PersonDetailID1 > 0 Then
                    FoundDetail = dsoAccounts.AccDetail.FindByID(r.PersonDetailID1)
                    If FoundDetail IsNot Nothing Then
                        r.Detail1Code = FoundDetail.Code
                        r.Detail1Title = FoundDetail.Title
                    End If
                End If
                If r.PersonDetailID2 > 0 Then
                    FoundDetail = dsoAccounts.AccDetail.FindByID(r.PersonDetailID2)
                    If FoundDetail IsNot Nothing Then
                        r.Detail2Code = FoundDetail.Code
                        r.Detail2Title = FoundDetail.Title
                    End If
                End If
                If r.CostCenter > 0 Then
                    FoundDetail = dsoAccounts.AccDetail.FindByID(r.CostCenter)
                    If FoundDetail Is Nothing Then
                        r.CostCenterTitle = "*یافت نشد*"
                    Else
                        r.CostCenterTitle = FoundDetail.Title
                    End If
                End If
                If r.Project > 0 Then
                    FoundDetail = dsoAccounts.AccDetail.FindByID(r.Project)
                    If FoundDetail Is Nothing Then
                        r.ProjectTitle = "*یافت نشد*"
                    Else
                        r.ProjectTitle = FoundDetail.Title
                    End If
                End If
                r.TypeText = r.Status
                ' Converts UpdateDate to Persian-calendar text; the century flag is the negation
                ' of the company TarikhBaGharn setting.
                PerDate.GeorgianValue = r.UpdateDate
                r.UpdateDatePer = PerDate.GetDateTime(Not AppConfig.Company.TarikhBaGharn, True)
                r.UpdaterName = GetUserName(r.Updater)
            Next
            With _ChequeForm
                ' With no account chosen on the parent panel, both labels show the fixed
                ' all-accounts caption.
                If .acAccount.SelectedRow IsNot Nothing Then
                    lblAccount.Text = CType(.acAccount.SelectedRow("Title"), String)
                    lblCode.Text = CType(.acAccount.SelectedRow("Code"), String)
                Else
                    lblAccount.Text = "همه حساب‌ها"
                    lblCode.Text = "همه حساب‌ها"
                End If
                ' The title is the parent panel's caption with the fixed prefix removed, plus a
                ' suffix for whichever status radio button is checked.
                lblTitle.Text = _ChequeForm.Text.Replace("تهیه گزارش", "")
                If _ChequeForm.rbShowCashed.IsChecked Then
                    lblTitle.Text = lblTitle.Text.Replace("دریافتنی", "دریافتنی(وصول شده)")
                    lblTitle.Text = lblTitle.Text.Replace("پرداختنی", "پرداختنی(وصول شده)")
                ElseIf _ChequeForm.rbShowUnCashed.IsChecked Then
                    lblTitle.Text = lblTitle.Text.Replace("دریافتنی", "دریافتنی(وصول نـشده)")
                    lblTitle.Text = lblTitle.Text.Replace("پرداختنی", "پرداختنی(وصول نـشده)")
                ElseIf _ChequeForm.rbShowReturned.IsChecked Then
                    lblTitle.Text = lblTitle.Text.Replace("دریافتنی", "دریافتنی(برگشتی/عودتی)")
                    lblTitle.Text = lblTitle.Text.Replace("پرداختنی", "پرداختنی(برگشتی/عودتی)")
                End If
                ' The receiver's role text depends on direction: outgoing-only flags,
                ' incoming-only flags, or a combined caption when both or neither direction is
                ' set. The receiver's title follows it.
                If _ChequeForm.acReciver.SelectedRow IsNot Nothing Then
                    If (_ChequeForm.ChequeOut Or _ChequeForm.CashOut) AndAlso (Not _ChequeForm.ChequeIn AndAlso Not _ChequeForm.CashIn) Then
                        lblTitle.Text &= " دریافت کننده "
                    ElseIf (_ChequeForm.ChequeIn Or _ChequeForm.CashIn) AndAlso (Not _ChequeForm.ChequeOut AndAlso Not _ChequeForm.CashOut) Then
                        lblTitle.Text &= " پرداخت کننده "
                    Else
                        lblTitle.Text &= " دریافت/پرداخت کننده "
                    End If
                    lblTitle.Text &= _ChequeForm.acReciver.SelectedRow.Item("Title")
                End If

                ' The date range is formatted with the company's calendar and century settings and
                ' "/" as separator.
                lblFromValue.Text = .txtDateFrom.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
                lblToValue.Text = .txtDateTo.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
                ' Full row count. CurrentCellChanged later replaces it with a running count up to
                ' the current row.
                lblTotalItem.Value = dsMain.AccChequeReport.Count
                Dim Value1 As Decimal = 0
                Dim Value2 As Decimal = 0
                Dim Value3 As Decimal = 0
                Dim Value4 As Decimal = 0
                Dim Value5 As Decimal = 0
                lblCashed.Value = 0
                lblNoCashed.Value = 0
                ' Same status grouping as CurrentCellChanged, but over all rows. It also stores an
                ' ARGB fore colour per status: status 1 green, 3 red, 2 yellow-green, others dark
                ' gray, and 0 and 4 keep their existing colour.
                For Each r As dsReports.AccChequeReportRow In dsMain.AccChequeReport
                    Select Case r.Status
                        Case 1
                            r.ForeColor = System.Drawing.Color.Green.ToArgb
                            Value1 += r.ChequeValue
                            lblCashed.Value += 1
                        Case 0
                            Value2 += r.ChequeValue
                            lblNoCashed.Value += 1
                        Case 4
                            Value2 += r.ChequeValue
                            lblNoCashed.Value += 1
                        Case 3
                            r.ForeColor = System.Drawing.Color.Red.ToArgb
                            Value3 += r.ChequeValue
                        Case 2
                            r.ForeColor = System.Drawing.Color.YellowGreen.ToArgb
                            Value4 += r.ChequeValue
                        Case Else
                            r.ForeColor = System.Drawing.Color.DarkGray.ToArgb
                            Value5 += r.ChequeValue
                    End Select
                Next
                lblValueSumCashed.Value = Value1
                lblValueSumUnCashed.Value = Value2
                lblValueSum.Value = Value1 + Value2 + Value3 + Value4 + Value5
                ' Binding happens only after all row edits. The default sort then orders rows by
                ' cheque date and then cheque number.
                grdMain.DataSource = dsMain.AccChequeReport.DefaultView
                dsMain.AccChequeReport.DefaultView.Sort = "ChequeDate, ChequeNo"
                If AccTools.AccToolsSettings.AutoResizeLists = True Then
                End If
            End With
            ' The search box keeps a reference to the grid it filters.
            txtSearch.Tag = grdMain
            Me.Cursor = Cursors.Default
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' Saves the value column width so that the next Load restores it.
    ''' </summary>
    Private Sub ChequeShow_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.NumberColumnWidth = dgcValue.Width
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Swallows the character left by a key that KeyDown already handled, such as Escape, and then
    ''' resets the flag so that later keys pass through.
    ''' </summary>
    Private Sub DocChequeInCash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If BypassKey Then
            e.Handled = True
            BypassKey = False
        End If
    End Sub
    Private Sub grdMainNoAutoSize_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
        btnShowDoc_Click(sender, e)
    End Sub
    ''' <summary>
    ''' The grid's own key handling runs first. Only keys it leaves unhandled reach the form's
    ''' shortcuts: both Left and Right open the item popup, and Escape closes the form.
    ''' </summary>
    Private Sub DocChequeInCash_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Not e.Handled Then
            grdMain.azDataGridViw_KeyDown(sender, e)
            If Not e.Handled Then
                With e
                    Select Case .KeyCode
                        Case Keys.Left
                            ShowItem()
                        Case Keys.Right
                            ShowItem()
                        Case Keys.Escape
                            Close()
                            e.Handled = True
                    End Select
                End With
            End If
        End If
        ' Records whether this key was handled so that the following KeyPress can be suppressed.
        BypassKey = e.Handled
    End Sub

    ''' <summary>
    ''' When a cheque also has a cash or return document, the user chooses one in the selection
    ''' dialog: OK opens the return document, No the cash document and Yes the original document.
    ''' Any other result raises nothing.
    ''' </summary>
    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowDoc.Click
        If dsMain.AccChequeReport.DefaultView.Count > 0 AndAlso grdMain.CurrentRow IsNot Nothing AndAlso grdMain.CurrentRowIndex >= 0 Then
            Dim r As dsReports.AccChequeReportRow
            r = CType(dsMain.AccChequeReport.DefaultView.Item(grdMain.CurrentRowIndex).Row, dsReports.AccChequeReportRow)
            If r.CashDocNumber > 0 OrElse r.ReturnNumber > 0 Then
                Dim res As DialogResult = frmChequeSelectDoc.ShowDialog(r.DocNumber, r.CashDocNumber, r.ReturnNumber)
                If res = DialogResult.OK Then
                    RaiseEvent ShowDocument(Me, New ShowDocEvent(r.ReturnDocHeaderID, r.ReturnDocItemID))
                ElseIf res = DialogResult.No Then
                    RaiseEvent ShowDocument(Me, New ShowDocEvent(r.CashDocHeaderID, r.CashDocItemID))
                ElseIf res = DialogResult.Yes Then
                    RaiseEvent ShowDocument(Me, New ShowDocEvent(r.DocHeaderID, r.DocItemID))
                End If
            Else
                RaiseEvent ShowDocument(Me, New ShowDocEvent(r.DocHeaderID, r.DocItemID))
            End If
            Me.Refresh()
        End If
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ' Selection goes through the grid's Insert-key handling, so the button behaves exactly
        ' like pressing Insert.
        grdMain.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub
    ''' <summary>
    ''' Shows the current row's document item in a popup. The popup is 110 pixels high and as wide
    ''' as this form, with its top 80 pixels below the screen position of the current row's cell,
    ''' and it is disposed after closing.
    ''' </summary>
    Private Sub ShowItem()
        If dsMain.AccChequeReport.DefaultView.Count > 0 AndAlso Not grdMain.CurrentRowIndex < 0 Then
            Dim DetailRow As dsReports.AccChequeReportRow
            DetailRow = CType(dsMain.AccChequeReport.DefaultView.Item(grdMain.CurrentRowIndex).Row, dsReports.AccChequeReportRow)
            With New ShowDocItem
                .Left = Me.Left + Me.DesktopLocation.X + 6
                .Width = Me.Width
                .Height = 110
                .Top = Me.PointToScreen(New Point(1, grdMain.GetCellDisplayRectangle(0, grdMain.CurrentRowIndex, True).Top)).Y
                .Top += 80
                .ShowDialog(DetailRow.DocItemID)
                .Dispose()
            End With
        End If
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Passes whether the selection panel is visible, and a title built from the parent caption
        ' with its prefix replaced.
        ChequeReport.DoPrint(dsMain, pnlSelectionSum.Visible, _ChequeForm, _ChequeForm.Text.Replace("تهیه گزارش", "گزارش"))
    End Sub
    Private Sub miShowDoc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miShowDoc.Click
        btnShowDoc_Click(sender, e)
    End Sub
    Private Sub miSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miSelect.Click
        btnSelect_Click(sender, e)
    End Sub
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnWeightedMean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeightedMean.Click
        With New ChequeWeightedMean
            .MdiParent = Me.MdiParent
            ' Opens a non-modal weighted-mean window in the same MDI parent, passing the dataset
            ' and whether any row is selected.
            .Show(dsMain, grdMain.IsAnySelected)
        End With
    End Sub
    ''' <summary>
    ''' Toggles the view between all rows and only rows whose Selected column is true. The button
    ''' caption changes to name the other state.
    ''' </summary>
    Private Sub btnShowSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSelected.Click
        If dsMain.AccChequeReport.DefaultView.RowFilter = String.Empty Then
            dsMain.AccChequeReport.DefaultView.RowFilter = "Selected"
            btnShowSelected.Text = "همه"
        Else
            dsMain.AccChequeReport.DefaultView.RowFilter = String.Empty
            btnShowSelected.Text = "انتخاب شده‌ها"
        End If
    End Sub
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Late-bound access to the search box's text and onSorted members. The grid applies the
        ' filter itself.
        grdMain.RowsFilter(sender.text, sender.onSorted)
    End Sub
    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        grdMain.UnSelectAll()
    End Sub
    Private Sub btnCloseSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    ''' <summary>
    ''' Closing the selection panel also removes any row filter, so the grid never stays filtered to
    ''' a selection whose totals are hidden.
    ''' </summary>
    Private Sub pnlSelectionSum_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSelectionSum.VisibleChanged
        If Not pnlSelectionSum.Visible Then
            If Me.dsMain.AccChequeReport.DefaultView.RowFilter <> "" Then
                dsMain.AccChequeReport.DefaultView.RowFilter = String.Empty
                btnShowSelected.Text = "انتخاب شده‌ها"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires at least one selected row. It fills BankName on every row of the table, not just
    ''' the selected ones, before the receipt report is shown.
    ''' </summary>
    Private Sub btnPrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReceipt.Click
        If Not grdMain.IsAnySelected Then
            DalsaTor.Show("هیچ ردیفی انتخاب نشده است" & ControlChars.CrLf & " ردیف‌های مورد نظر را انتخاب کنید.", "توجه")
            Exit Sub
        End If
        With New ChequeReceiptPrint
            Dim T As String
            For Each r As dsReports.AccChequeReportRow In dsMain.AccChequeReport
                ' The type is held as a string and compared with numeric cases through implicit
                ' conversion.
                T = r.Type
                Select Case T
                    Case 1
                        ' Type 1 names the bank from the most specific positive account ID. If
                        ' that account is not found, BankName is left unchanged rather than
                        ' falling back to a broader level.
                        If r.DetailID2 > 0 Then
                            If dsoAccounts.AccDetail.FindByID(r.DetailID2) IsNot Nothing Then r.BankName = dsoAccounts.AccDetail.FindByID(r.DetailID2).Title
                        ElseIf r.DetailID1 > 0 Then
                            If dsoAccounts.AccDetail.FindByID(r.DetailID1) IsNot Nothing Then r.BankName = dsoAccounts.AccDetail.FindByID(r.DetailID1).Title
                        ElseIf r.ControlID > 0 Then
                            If dsoAccounts.AccControl.FindByID(r.ControlID) IsNot Nothing Then r.BankName = dsoAccounts.AccControl.FindByID(r.ControlID).Title
                        ElseIf r.TotalID > 0 Then
                            If dsoAccounts.AccTotal.FindByID(r.TotalID) IsNot Nothing Then r.BankName = dsoAccounts.AccTotal.FindByID(r.TotalID).Title
                        End If
                    ' Type 2 sets no bank name.
                    Case 2
                    Case 3
                        ' Type 3 uses the same most-specific-first rule on the debit-side account
                        ' IDs.
                        If r.DebitDetailID2 > 0 Then
                            If dsoAccounts.AccDetail.FindByID(r.DebitDetailID2) IsNot Nothing Then r.BankName = dsoAccounts.AccDetail.FindByID(r.DebitDetailID2).Title
                        ElseIf r.DebitDetailID1 > 0 Then
                            If dsoAccounts.AccDetail.FindByID(r.DebitDetailID1) IsNot Nothing Then r.BankName = dsoAccounts.AccDetail.FindByID(r.DebitDetailID1).Title
                        ElseIf r.DebitControlID > 0 Then
                            If dsoAccounts.AccControl.FindByID(r.DebitControlID) IsNot Nothing Then r.BankName = dsoAccounts.AccControl.FindByID(r.DebitControlID).Title
                        ElseIf r.DebitTotalID > 0 Then
                            If dsoAccounts.AccTotal.FindByID(r.DebitTotalID) IsNot Nothing Then r.BankName = dsoAccounts.AccTotal.FindByID(r.DebitTotalID).Title
                        End If
                    Case 4
                        r.BankName = "دریافت نقدی"
                    Case 5
                        r.BankName = "پرداخت نقدی"
                    ' Internet transfers start with a fixed caption. When the trimmed account is
                    ' 26 characters long and CheckIBAN returns 5, the caption is replaced by the
                    ' bank name derived from that IBAN.
                    Case 6
                        r.BankName = "دریافت اینترنتی"
                        If r.AccFrom.Trim.Length = 26 Then
                            If IBAN.CheckIBAN(r.AccFrom.Trim) = 5 Then
                                r.BankName = IBAN.BankName(r.AccFrom.Trim)
                            End If
                        End If
                    Case 7
                        r.BankName = "پرداخت اینترنتی"
                        If r.AccTo.Trim.Length = 26 Then
                            If IBAN.CheckIBAN(r.AccTo.Trim) = 5 Then
                                r.BankName = IBAN.BankName(r.AccTo.Trim)
                            End If
                        End If
                End Select
            Next
            ' Empty strings are passed for the report's last two arguments.
            .ShowReport(dsMain.AccChequeReport, Me.MdiParent, "", "")
        End With
    End Sub
End Class
