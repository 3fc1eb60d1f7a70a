' Shows a trial balance whose rows are filled by a BalanceCostCenterPanel, in a grid and button
' bar built entirely in code. Show must come first: it stores the panel, has it fill
' AccBalanceReport and binds the grid to the table's view sorted on AccCode. Marking goes through
' the grid's Insert key, and each RowSelected recounts the marked sums. The ledger button maps the
' current account to a book type and opens one reused LedgerPanel, whose ShowDocument events are
' passed on as this window's own. Printing is delegated back to the panel.
Imports AccWinData.dsReports

''' <summary>
''' Trial balance by cost center (or project) of the settings on a BalanceCostCenterPanel, with
''' marking, the sums of the marked rows, printing through the panel and the ledger of an account.
''' </summary>
Public Class BalanceCostCenterShow
    Inherits BaseForm

    ''' <summary>
    ''' Raised with the sender and arguments of every ShowDocument that the ledger panel raises, so
    ''' the window that opened this one can show the document.
    ''' </summary>
    Public Event ShowDocument As LedgerShow.ShowDocHandler

    ''' <summary>
    ''' Set by Show; the ledger and print handlers read dates from it and print through it, so they
    ''' need Show to have run.
    ''' </summary>
    Private _PanelForm As BalanceCostCenterPanel
    ''' <summary>
    ''' One ledger panel is reused for every drill-down from this window; its ShowDocument is hooked
    ''' once in New and it is disposed in FormClosed.
    ''' </summary>
    Private frmLedgerPanel As New LedgerPanel
    Friend dsMain As New AccWinData.dsReports
    Friend WithEvents grdMainNoAutoSize As azDataGridViw
    Friend WithEvents pnlSelectionSum As Panel
    Friend lblSelDebitSum, lblSelCreditSum As AccRialLabel
    Friend WithEvents btnShowDoc, btnSelect, btnPrint, btnEnd As Telerik.WinControls.UI.RadButton

    Public Sub New()
        ' Columns are added by hand and bound by DataPropertyName to AccBalanceReport fields; the
        ' first holds the Selected mark.
        grdMainNoAutoSize = New azDataGridViw With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .ReadOnly = True, .AllowUserToAddRows = False}
        grdMainNoAutoSize.Columns.Add(New DataGridViewCheckBoxColumn With {.DataPropertyName = "Selected", .HeaderText = "", .Width = 24})
        ' Each pair is a column name of AccBalanceReport and its header.
        For Each c As String() In New String()() {New String() {"AccCode", "كد"}, New String() {"Title", "شرح"},
                New String() {"FirstDebit", "بدهکار اول دوره"}, New String() {"FirstCredit", "بستانکار اول دوره"},
                New String() {"Debit", "بدهکار"}, New String() {"Credit", "بستانکار"}, New String() {"RemDebit", "مانده بدهکار"}, New String() {"RemCredit", "مانده بستانکار"}}
            ' Six of the eight names contain Debit or Credit and get the N0 format, thousands
            ' grouping with no decimals; AccCode and Title get none.
            grdMainNoAutoSize.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .HeaderText = c(1), .DefaultCellStyle = New DataGridViewCellStyle With {.Format = If(c(0).Contains("Debit") OrElse c(0).Contains("Credit"), "N0", "")}})
        Next
        lblSelDebitSum = New AccRialLabel With {.Dock = DockStyle.Right, .Width = 150}
        lblSelCreditSum = New AccRialLabel With {.Dock = DockStyle.Right, .Width = 150}
        ' Hidden until RowSelected finds a marked row.
        pnlSelectionSum = New Panel With {.Dock = DockStyle.Bottom, .Height = 26, .Visible = False}
        pnlSelectionSum.Controls.AddRange(New Control() {lblSelCreditSum, lblSelDebitSum})
        btnShowDoc = New Telerik.WinControls.UI.RadButton With {.Text = "&دفتر", .Dock = DockStyle.Left, .Width = 70}
        btnSelect = New Telerik.WinControls.UI.RadButton With {.Text = "ا&نتخاب", .Dock = DockStyle.Left, .Width = 70}
        btnPrint = New Telerik.WinControls.UI.RadButton With {.Text = "چ&اپ", .Dock = DockStyle.Left, .Width = 70, .Name = "btnPrint"}
        btnEnd = New Telerik.WinControls.UI.RadButton With {.Text = "پایا&ن", .Dock = DockStyle.Left, .Width = 70}
        Dim pnlKeys As New Panel With {.Dock = DockStyle.Bottom, .Height = 30}
        pnlKeys.Controls.AddRange(New Control() {btnShowDoc, btnSelect, btnPrint, btnEnd})
        Controls.AddRange(New Control() {grdMainNoAutoSize, pnlSelectionSum, pnlKeys})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        Size = New Size(900, 600)
        AddHandler frmLedgerPanel.ShowDocument, AddressOf frmLedgerPanel_ShowDocument
    End Sub

    Public Overloads Sub Show(ByVal IsCostCenter As Boolean, ByVal ParentForm As BalanceCostCenterPanel)
        _PanelForm = ParentForm
        Text = ParentForm.Text
        ' The panel fills the table from its own settings; this window runs no query.
        ParentForm.FillBalance(dsMain.AccBalanceReport)
        ' The same sort string is handed to the panel when printing, so printed order matches the
        ' screen.
        dsMain.AccBalanceReport.DefaultView.Sort = "AccCode"
        grdMainNoAutoSize.DataSource = dsMain.AccBalanceReport.DefaultView
        MyBase.Show()
    End Sub

    Private Sub frmLedgerPanel_ShowDocument(ByVal sender As Object, ByVal e As LedgerShow.ShowDocEvent)
        RaiseEvent ShowDocument(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the ledger of the current account over the panel's dates.
    ''' </summary>
    Private Sub btnShowDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShowDoc.Click, grdMainNoAutoSize.EnterPressed
        ' CurrentRowIndex counts rows of the sorted view, so the row is taken from DefaultView,
        ' not from the table's own order.
        If dsMain.AccBalanceReport.DefaultView.Count <= 0 OrElse grdMainNoAutoSize.CurrentRowIndex < 0 Then Exit Sub
        Dim r As AccBalanceReportRow = CType(dsMain.AccBalanceReport.DefaultView(grdMainNoAutoSize.CurrentRowIndex).Row, AccBalanceReportRow)
        ' The code is trimmed before the lookup; an account missing from the shared list opens
        ' nothing.
        Dim Acc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(r.AccCode.Trim, False)
        If Acc Is Nothing Then Exit Sub
        With frmLedgerPanel
            ' The deepest non-zero ID picks the book: ControlID 5 with DetailID1 0 gives
            ' TransferBook, any DetailID2 above 0 gives DetailBook1, all zero gives TotalBook.
            .Type = If(Acc.DetailID2 > 0, AccTypes.BookType.DetailBook1, If(Acc.DetailID1 > 0, AccTypes.BookType.DetailBook, If(Acc.ControlID > 0, AccTypes.BookType.TransferBook, AccTypes.BookType.TotalBook)))
            .acAccount.SelectedRow = Acc
            ' Only the dates are copied; the ledger panel's other settings keep what they had.
            .txtDateFrom.DateValue = _PanelForm.txtDateFrom.DateValue
            .txtDateTo.DateValue = _PanelForm.txtDateTo.DateValue
            .MdiParent = MdiParent
            .ShowReport()
        End With
    End Sub

    Private Sub btnSelect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelect.Click
        ' Sends the grid an Insert key as if pressed, which toggles the current row's mark and
        ' raises RowSelected.
        grdMainNoAutoSize.ProcessKeyDown(sender, New KeyEventArgs(Keys.Insert), True)
    End Sub

    ''' <summary>
    ''' The panel prints; from this window it offers the marked rows only.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        _PanelForm.PrintReport(sender, dsMain.AccBalanceReport.DefaultView.Sort, String.Empty)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnd.Click
        Close()
    End Sub

    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        ' A full recount on every change: zero, then add RemDebit and RemCredit of each row with
        ' Selected true, whatever the view shows. Rows with RemDebit 100 and 40 and RemCredit 0
        ' and 30 give 140 and 30.
        lblSelDebitSum.Value = 0 : lblSelCreditSum.Value = 0
        For Each r As AccBalanceReportRow In dsMain.AccBalanceReport.Select("Selected")
            lblSelDebitSum.Value += r.RemDebit
            lblSelCreditSum.Value += r.RemCredit
        Next
        pnlSelectionSum.Visible = grdMainNoAutoSize.IsAnySelected
    End Sub

    Private Sub BalanceCostCenterShow_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        frmLedgerPanel.Dispose()
    End Sub
End Class
