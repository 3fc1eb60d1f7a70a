''' <summary>
''' Daily benefit (usance) of a ledger: each line's amount (debit less credit) earns the monthly
''' rate, counted on a 30-day month, for the days from its date (or its due date, with
''' ShowEndDate) to the end date; the lines and the running sum are listed and can be printed
''' with LedgerUsanceBillPrint.
''' </summary>
Public Class LedgerUsanceBill
    Inherits BaseForm

    ''' <summary>
    ''' Fixed at construction: when True, btnCalc_Click counts days from a line's EndDate and labels
    ''' the line with EndDatePer, wherever EndDate is not null.
    ''' </summary>
    Private ReadOnly _UseEndDate As Boolean
    Private _Rows As AccWinData.dsReports.AccDocumentGoodsDataTable
    Private _LedgerForm As LedgerPanel
    ''' <summary>
    ''' DsTemp.Usance holds the computed lines; it is both the grid's data source and the table that
    ''' btnPrint_Click prints.
    ''' </summary>
    Friend DsTemp As New AccWinData.dsTemp
    Friend WithEvents txtRate As NumericUpDown
    Friend WithEvents txtDateTo As AccDateFull
    Friend WithEvents grdMain As DataGridView
    Friend WithEvents lblResult As AccRialLabel
    Friend WithEvents btnCalc, btnPrint, btnClose As Button

    Public Sub New(ByVal ShowEndDate As Boolean)
        _UseEndDate = ShowEndDate
        ' The monthly rate is a percentage with two decimals, from 0 to 1000.
        txtRate = New NumericUpDown With {.DecimalPlaces = 2, .Maximum = 1000}
        txtDateTo = New AccDateFull With {.DateValue = New PersianDate(Today)}
        lblResult = New AccRialLabel
        btnCalc = New Button With {.Text = "&محاسبه"} : btnPrint = New Button With {.Text = "چ&اپ"}
        btnClose = New Button With {.Text = "پایا&ن", .DialogResult = Windows.Forms.DialogResult.Cancel}
        Dim pnlTop As New Panel With {.Dock = DockStyle.Top, .Height = 36}
        DocsShow.RowOf(pnlTop, New Label With {.Text = "سود ماهانه (درصد):"}, txtRate, New Label With {.Text = "تا تاریخ:"}, txtDateTo, btnCalc)
        grdMain = New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AutoGenerateColumns = False, .DataSource = DsTemp.Usance}
        For Each c As String() In New String()() {New String() {"State", "مرحله"}, New String() {"Value", "مبلغ"}, New String() {"Usance", "سود"}, New String() {"Sum", "جمع"}}
            grdMain.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c(0), .HeaderText = c(1), .Width = If(c(0) = "State", 300, 140)})
        Next
        Dim pnlDown As New Panel With {.Dock = DockStyle.Bottom, .Height = 36}
        DocsShow.RowOf(pnlDown, New Label With {.Text = "جمع سود:"}, lblResult, btnPrint, btnClose)
        Controls.AddRange(New Control() {grdMain, pnlTop, pnlDown})
        RightToLeft = Windows.Forms.RightToLeft.Yes
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(900, 560)
        Text = "سود روزانه"
        CancelButton = btnClose
    End Sub

    Public Overloads Function ShowDialog(ByVal Rows As AccWinData.dsReports.AccDocumentGoodsDataTable, ByVal LedgerForm As LedgerPanel) As DialogResult
        _Rows = Rows
        _LedgerForm = LedgerForm
        ' The end date follows the ledger panel's end date when there is one; otherwise it stays
        ' at today, as set in the constructor.
        If LedgerForm IsNot Nothing Then txtDateTo.DateValue = LedgerForm.txtDateTo.DateValue
        Return ShowDialog()
    End Function

    ''' <summary>
    ''' One line per ledger line in the ledger's order: usance = amount × rate / 100 / 30 × days.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalc.Click
        DsTemp.Usance.Clear()
        Dim Sum As Decimal = 0
        Dim EndDate As Date = txtDateTo.DateValue.GeorgianValue.Date
        ' Walking DefaultView keeps the ledger's current sort, and rows hidden by the view's
        ' filter are left out of the result.
        For Each rv As DataRowView In _Rows.DefaultView
            Dim r As AccWinData.dsReports.AccDocumentGoodsRow = CType(rv.Row, AccWinData.dsReports.AccDocumentGoodsRow)
            ' A line without an EndDate falls back to its DocDate even when _UseEndDate is True.
            Dim From As Date = If(_UseEndDate AndAlso Not r.IsEndDateNull, r.EndDate, r.DocDate).Date
            Dim Value As Decimal = r.Debit - r.Credit
            ' Example: a debit of 10,000,000 at 2% over 45 days gives 10,000,000 × 2 / 100 / 30 ×
            ' 45 = 300,000. A larger credit makes the value and usance negative, and lines dated
            ' after the end date count 0 days. Each result is rounded to a whole unit.
            Dim Usance As Decimal = Math.Round(Value * txtRate.Value / 100D / 30D * Math.Max(0, (EndDate - From).Days), 0)
            Sum += Usance
            Dim u As DataRow = DsTemp.Usance.NewRow
            u("State") = If(_UseEndDate AndAlso Not r.IsEndDateNull, r.EndDatePer, r.DocDatePer) & " - " & r.Description
            u("Value") = Value
            u("Usance") = Usance
            ' Sum is the running total up to and including this line, so the last row's Sum equals
            ' lblResult.
            u("Sum") = Sum
            DsTemp.Usance.Rows.Add(u)
        Next
        lblResult.Value = Sum
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Dim Options As New PrinterOptions
        ' Nothing is printed unless the options dialog returns OK.
        If Options.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim Title As String = Text
        ' The account title is added only when the ledger panel has a selected account.
        If _LedgerForm IsNot Nothing AndAlso _LedgerForm.acAccount.SelectedRow IsNot Nothing Then Title &= " " & CStr(_LedgerForm.acAccount.SelectedRow("Title"))
        Dim prn As New LedgerUsanceBillPrint
        prn.ShowReport(Title, DsTemp.Usance, Options, Me, "سود ماهانه " & txtRate.Value & " درصد تا " & txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi))
    End Sub
End Class
