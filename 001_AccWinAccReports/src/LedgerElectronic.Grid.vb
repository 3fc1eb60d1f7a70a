' Wires the ledger form's grid events to shared LedgerGrid helpers, handing each one the
' AccDocumentGoods table and the form controls it works on. Sorting shares state across calls:
' grdMain_Sort sets LastNumber to the last view index, and the Sorted handler passes it, with its
' static PrevSort, to LedgerGrid.SortAndMark. ComputeLedgerFilter turns the two date boxes into
' filter expressions for the opening balance and the period. Load picks one number format for the
' debit and credit columns and the sum labels, defaults empty dates, and applies list colours.
Imports AccWin.AccTools
Imports AccWinData
Imports System.Globalization.DateTimeFormatInfo
Imports Telerik.WinControls.UI

Partial Public Class LedgerElectronic
    Inherits AccWin.AccTools.BaseFormRad

#Region "Private Variables"
#End Region

#Region "Private Sub & Functions"
    Private Sub grdMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles grdMainNoAutoSize.Paint
        ' Runs on every repaint of the grid, so the print, select and show-document buttons go to
        ' GridPaint each time rather than once.
        LedgerGrid.GridPaint(dsMain.AccDocumentGoods, grdMainNoAutoSize, btnPrint, btnSelect, btnShowDoc)
    End Sub

    Private Sub grdMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdMainNoAutoSize.KeyPress
        ' The search box goes with the key event, so typing in the grid reaches the helper
        ' together with txtSearch.
        LedgerGrid.GridKeyPress(e, txtSearch)
    End Sub

    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.CurrentCellChanged
        ' The Created and Visible check keeps SumUptoLocation from running while the form is still
        ' being built or is hidden.
        If Me.Created AndAlso Visible Then SumUptoLocation()
    End Sub

#Region " GrdMain Manage Sort By My"
    Private Sub grdMain_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMainNoAutoSize.Sorted
        ' Static, so it keeps the previous sort expression between Sorted events. The Shift
        ' handling in LedgerGrid.SortAndMark merges the new column with it.
        Static Dim PrevSort As String = ""
        ' LastNumber is the last index of the sorted view, as grdMain_Sort sets it.
        LedgerGrid.SortAndMark(dsMain.AccDocumentGoods, lblShift, PrevSort, LastNumber)
    End Sub

    Private Sub grdMain_Sort(ByVal sender As Object, ByVal NewSort As String)
        Dim dr As dsReports.AccDocumentGoodsRow
        ' Clears every earlier red mark first, so only rows reached by this pass's running totals
        ' stay coloured.
        For Each dr In dsMain.AccDocumentGoods.Select("not ForeColor is null")
            dr.SetForeColorNull()
        Next
        ' Adds ItemID as a final sort key, so rows that tie on the chosen columns keep a fixed
        ' order. The IndexOf test stops it from being added twice.
        If dsMain.AccDocumentGoods.DefaultView.Sort.IndexOf("[ItemID]") < 0 Then dsMain.AccDocumentGoods.DefaultView.Sort &= ", [ItemID]"
        ' On an empty view this is -1, so the loop below does not run.
        LastNumber = dsMain.AccDocumentGoods.DefaultView.Count - 1
        Dim sumCr As Int64 = 0
        Dim sumDb As Int64 = 0
        Dim LastDRRow As dsReports.AccDocumentGoodsRow = Nothing

        ' Keeps running debit and credit totals in view order. Any row where they meet turns red.
        ' With Debit 100 on row 0 and Credit 100 on row 1, the totals are 100/0 and then 100/100,
        ' so row 1 is marked. A leading row with both values zero is marked too, since 0 = 0.
        For i As Integer = 0 To LastNumber
            dr = dsMain.AccDocumentGoods.DefaultView(i).Row

            sumDb += dr.Debit
            sumCr += dr.Credit

            If sumCr = sumDb Then
                dr.ForeColor = Color.Red.ToArgb
            End If
        Next i

    End Sub
#End Region

    Private Sub grdMainNoAutoSize_RowSelected(ByVal sender As Object, ByVal e As AccWin.AccTools.azDataGridViw.AccGridRowSelectedEvent) Handles grdMainNoAutoSize.RowSelected
        LedgerGrid.SumSelected(dsMain.AccDocumentGoods, grdMainNoAutoSize, e, lblSelDebitSum, lblSelCreditSum, lblSelDebitItem, lblSelCreditItem,
                               lblSelDebitRem, lblSelCreditRem, lblSelTotalItem, pnlSelectionSum, BindingNavigatorCountItem)
    End Sub

    Private Sub grdMain_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles grdMainNoAutoSize.DoubleClick
        ' The show-document action opens only when DoubleClickOpens returns True for this click.
        If LedgerGrid.DoubleClickOpens(sender, grdMainNoAutoSize) Then btnShowDoc_Click(sender, e)
    End Sub

    Private Sub LedgerElectronic_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        ' Puts focus back on the grid on each activation, so keystrokes go to grdMain_KeyPress.
        grdMainNoAutoSize.Focus()
    End Sub

    ''' <summary>
    ''' Filter picks entries before the start date, for the opening balance. Filter1 picks entries
    ''' within the range. Dates are compared as yyyy/MM/dd strings. The range ends before the day
    ''' after the end date, so entries later on the last day are included. Always returns True.
    ''' </summary>
    Public Function ComputeLedgerFilter(ByRef Filter1 As String, ByRef Filter As String) As Boolean
        ' The invariant culture keeps the slashes and Latin digits whatever the user's locale.
        ' Both filters share the same leading conditions and split at the start date (< here, >=
        ' below), so no entry falls in both sets.
        Filter = String.Format("NOT TotalID is null AND ID>0 and Flags <> 0 AND DocDate < '{0}'", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
        ' With an end date of 2021-03-25, the upper bound becomes '2021/03/26', and every entry
        ' dated on the 25th passes.
        Filter1 = String.Format("NOT TotalID is null AND ID>0 and Flags <> 0 AND DocDate >= '{0}' AND DocDate < '{1}'", txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
        Return True
    End Function

    Private Sub Ledger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            Cursor = Cursors.WaitCursor

            cbBriefByAcoount.SelectedIndex = 0
            cbBriefByDate.SelectedIndex = 0

            Dim decimalFormat As String
            ' The same format string is used for both grid money columns and all eight sum labels
            ' below, so they show matching decimals. Four and Three both map to NumberFormat(0).
            Select Case SharedData.AppConfig.Company.RialDecimalLedger
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Five
                    decimalFormat = AccTools.Common.NumberFormat(5)
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Four
                    decimalFormat = AccTools.Common.NumberFormat(0)
                Case AccConfigurationValues.CompanyInfo.DecimalCutType.Three
                    decimalFormat = AccTools.Common.NumberFormat(0)
                Case Else
                    decimalFormat = AccTools.Common.NumberFormat()
            End Select

            dgcDebitMil.DefaultCellStyle.Format = decimalFormat
            dgcCreditMil.DefaultCellStyle.Format = decimalFormat
            dgcDate.DataPropertyName = "DocDatePer"

            StarndardOrder()

            ' Each date gets two checks in order. If the year is not above 1385, it is replaced
            ' from docObj. If that still gives year 0, it falls back to a parameterless
            ' PersianDate.
            If Not txtDateFrom.DateValue.Year > 1385 Then txtDateFrom.DateValue = New DorraTia.PersianDate(docObj.GetFirstDate())
            If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New DorraTia.PersianDate()
            If Not txtDateTo.DateValue.Year > 1385 Then txtDateTo.DateValue = New DorraTia.PersianDate(docObj.GetLastDate())
            If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New DorraTia.PersianDate()

            lblDebitRem.Format = decimalFormat
            lblCreditRem.Format = decimalFormat
            lblDebitSum.Format = decimalFormat
            lblCreditSum.Format = decimalFormat
            lblSelDebitRem.Format = decimalFormat
            lblSelCreditRem.Format = decimalFormat
            lblSelDebitSum.Format = decimalFormat
            lblSelCreditSum.Format = decimalFormat

            ' Layout is suspended while the colours and the date column width change, and resumed
            ' once at the end.
            grdMainNoAutoSize.SuspendLayout()

            Label8.BackColor = AccToolsSettings.ListHeaderBackColor
            Label15.BackColor = AccToolsSettings.ListHeaderBackColor
            Label18.BackColor = AccToolsSettings.ListHeaderBackColor
            Label21.BackColor = AccToolsSettings.ListHeaderBackColor
            Label22.BackColor = AccToolsSettings.ListHeaderBackColor
            Label23.BackColor = AccToolsSettings.ListHeaderBackColor
            Panel3.BackColor = AccToolsSettings.ListHeaderBackColor

            Label8.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label15.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label18.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label21.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label22.ForeColor = AccToolsSettings.ListHeaderForeColor
            Label23.ForeColor = AccToolsSettings.ListHeaderForeColor
            Panel3.ForeColor = AccToolsSettings.ListHeaderForeColor

            lblCreditRem.BackColor = AccToolsSettings.ListBackColor
            lblCreditSum.BackColor = AccToolsSettings.ListBackColor
            lblDebitRem.BackColor = AccToolsSettings.ListBackColor
            lblDebitSum.BackColor = AccToolsSettings.ListBackColor

            lblDebitItem.BackColor = AccToolsSettings.ListBackColor
            lblCreditItem.BackColor = AccToolsSettings.ListBackColor
            lblTotalItem.BackColor = AccToolsSettings.ListBackColor

            pnlSum.BackColor = AccToolsSettings.ListBackColor
            pnlSum.ForeColor = AccToolsSettings.ListForeColor

            ' The date column width comes from the user settings rather than the designer value.
            dgcDate.Width = My.Settings.DateColumnWidth
            grdMainNoAutoSize.ResumeLayout()

            If AccToolsSettings.AutoResizeLists Then
            End If

            ' The cursor is reset only after all the setup above, and the form is then maximized.
            Cursor = Cursors.Default
            WindowState = FormWindowState.Maximized
        End If
    End Sub
#End Region

End Class
