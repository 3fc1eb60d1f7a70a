' Computes the weighted mean due date of a set of cheques and lets the user edit, annotate and
' print the rows. Data enters through one of the two Show overloads: one merges a prepared table,
' the other copies rows from a cheque report. Each then calls Recompute, which measures every
' row's distance in days from the base date in txtBaseDate and keeps moving that date by the
' rounded weighted mean until the mean is within half a day. Grid edits pass through
' RowValidating, which keeps ChequeDate, ChequeDatePer and DayToBase consistent and reports
' problems in lblError, which Timer1 makes blink. Load runs on the first MyBase.Show, so it
' formats totals for data that is already loaded.
Imports AccWinData
Imports AccWin.AccTools

Public Class ChequeWeightedMean

    ''' <summary>
    ''' Shows in lblValueSum a running total of ChequeValue from the first row of the view down to
    ''' and including the current row, e.g. values 100, 200, 300 with the second row current give
    ''' 300.
    ''' </summary>
    Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
        If Me.DesignMode Then Exit Sub
        If dsMain.AccChequeWeightedMean.DefaultView.Count > 0 AndAlso grdMain.CurrentRow IsNot Nothing Then
            ' The row is taken by index from DefaultView, so the running total follows the view's
            ' sort order, which Load sets to ChequeDate, ChequeNo.
            Dim oRow As dsReports.AccChequeWeightedMeanRow = CType(dsMain.AccChequeWeightedMean.DefaultView.Item(grdMain.CurrentRowIndex).Row, dsReports.AccChequeWeightedMeanRow)
            Dim sum As Int64 = 0
            For Each row As DataRowView In dsMain.AccChequeWeightedMean.DefaultView
                Dim R As dsReports.AccChequeWeightedMeanRow = CType(row.Row, dsReports.AccChequeWeightedMeanRow)
                If Not R.IsNull("ChequeValue") Then sum = Convert.ToInt64(sum + R.ChequeValue)
                If R Is oRow Then Exit For
            Next
            lblValueSum.Value = sum
        End If
    End Sub

    ''' <summary>
    ''' Exposes the base date: the getter returns the Gregorian value of txtBaseDate as text, and
    ''' the setter parses the text with CDate, so unparsable text throws.
    ''' </summary>
    Public Property WeightedDate As String
        Get
            Return Me.txtBaseDate.GeorgianValue
        End Get
        Set(ByVal value As String)
            Me.txtBaseDate.GeorgianValue = CDate(value)
        End Set
    End Property

    ''' <summary>
    ''' Loads a prepared table in place of the current rows, resets the base date to today and runs
    ''' the iterative Recompute before showing the form.
    ''' </summary>
    Public Overloads Sub Show(ByRef dt As dsReports.AccChequeWeightedMeanDataTable)
        Me.Cursor = Cursors.WaitCursor
        dsMain.AccChequeWeightedMean.Clear()

        ' A Nothing table leaves the grid empty; Recompute then finds a zero total and shows no
        ' result.
        If dt IsNot Nothing Then Me.dsMain.Merge(dt)

        txtBaseDate.Shamsi = SharedData.AppConfig.Company.TarikhShamsi
        txtBaseDate.DateValue = New DorraTia.PersianDate(Now.Date)

        Recompute()

        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Builds the rows from the cheque report, optionally only those marked Selected, with day
    ''' counts and weights measured from today's date.
    ''' </summary>
    Public Overloads Sub Show(ByRef ds As dsReports, ByVal UseSelected As Boolean)
        Me.Cursor = Cursors.WaitCursor
        dsMain.AccChequeWeightedMean.Clear()

        txtBuyer.Text = String.Empty
        txtBaseDate.Shamsi = SharedData.AppConfig.Company.TarikhShamsi
        txtBaseDate.DateValue = New DorraTia.PersianDate(Now.Date)

        Dim days As Integer
        Dim nRow As dsReports.AccChequeWeightedMeanRow


        For Each row As dsReports.AccChequeReportRow In ds.AccChequeReport

            Application.DoEvents()
            If UseSelected AndAlso row.Selected = False Then
                Continue For
            End If

            ' Days from the cheque date to today, positive for cheques dated in the past, e.g. a
            ' cheque of 1000 dated 10 days ago gets DayToBase 10 and WeightedValue 10000.
            days = DateDiff(DateInterval.Day, row.ChequeDate.Date, Now.Date)

            ' add an row to cheque weighted table and keep its handle to manipulate weighted values
            nRow = dsMain.AccChequeWeightedMean.AddAccChequeWeightedMeanRow(row.ChequeNo, row.ChequeDate, row.ChequeValue, row.ItemDescription, False, row.ChequeDatePer, 0, 0, CShort(days), days * row.ChequeValue)

            ' Clears any colour values so the new row carries no highlight.
            nRow.SetForeColorNull()
            nRow.SetBackColorNull()

        Next

        ' Today is set again right before Recompute, which then moves it toward the weighted mean.
        txtBaseDate.DateValue = New DorraTia.PersianDate(Now.Date)
        Recompute()

        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Sums ChequeValue and WeightedValue over all rows, shows their ratio as the mean day offset,
    ''' and shifts the base date by that offset and calls itself again until the offset rounds to at
    ''' most 0.5. Example: totals 4000 value and 4000 weight give 1.00, so AddDay gets -1 and
    ''' another pass runs.
    ''' </summary>
    Private Sub Recompute()
        Me.Cursor = Cursors.WaitCursor

        ' The input mask follows the calendar: year first for Shamsi, day first otherwise.
        If txtBaseDate.Shamsi Then
            txtBaseDate.Mask = "0000/00/00"
        Else
            txtBaseDate.Mask = "00/00/0000"
        End If

        lblTotalItem.Value = dsMain.AccChequeWeightedMean.Count

        Dim bUseSelect As Boolean = False

        Dim totalSum As Decimal = 0
        Dim totalWeightSum As Decimal = 0


        ' A bound view of more than 20 rows is detached while DayToBase is rewritten, so the grid
        ' does not react to each change; the binding is restored near the end.
        If ReferenceEquals(grdMain.DataSource, dsMain.AccChequeWeightedMean.DefaultView) Then
            If grdMain.DataSource.Count > 20 Then grdMain.DataSource = Nothing
        Else
            grdMain.DataSource = Nothing
            ' The designer's DataMember names a table of dsMain, and the DataView bound below has
            ' no such member.
            grdMain.DataMember = String.Empty
        End If

        For Each row As dsReports.AccChequeWeightedMeanRow In dsMain.AccChequeWeightedMean

            Application.DoEvents()

            ' Measured from the cheque date to the base date, so a cheque before the base date
            ' gets a positive value; this is refreshed on every pass because the base date moves
            ' between passes.
            row.DayToBase = DateDiff(DateInterval.Day, row.ChequeDate.Date, txtBaseDate.DateValue.GeorgianValue.Date)
            If bUseSelect Then
                If Not row.Selected Then Continue For
            End If

            ' Rows with no value are left out of both totals, so they affect neither the mean nor
            ' the shown sum.
            If Not row.IsChequeValueNull Then
                totalSum += row.ChequeValue
                totalWeightSum += row.WeightedValue
            End If

        Next

        lblTotalSum.Value = totalSum
        ' A zero total would divide by zero; the result is then left empty, IsNumeric fails below,
        ' and no further pass runs.
        If totalSum > 0 Then
            lblResult.Text = Math.Round(totalWeightSum / totalSum, 2)
            ' The tooltip carries the ratio to 10 decimals while the label shows 2.
            ToolTip1.SetToolTip(lblResult, Math.Round(totalWeightSum / totalSum, 10))
            If lblResult.Text < 0 Then
                lblResult.ForeColor = AccToolsSettings.ListSelectionColor4
            Else
                lblResult.ForeColor = AccToolsSettings.ListSelectionColor3
            End If
        Else
            lblResult.Text = String.Empty
        End If

        If bUseSelect Then
            lblResult.BackColor = AccToolsSettings.ListSelectionBackColor
        Else
            lblResult.BackColor = Color.Transparent
        End If

        ' The recursion stops once the mean rounds to no more than half a day. Each pass moves the
        ' base date by the rounded mean, e.g. 3.40 gives AddDay(-3).
        If IsNumeric(lblResult.Text) Then
            If Math.Abs(Math.Round(Decimal.Parse(lblResult.Text), 2)) > 0.5 Then
                txtBaseDate.AddDay(Convert.ToInt32(-Math.Round(Decimal.Parse(lblResult.Text))))
                Recompute()
            End If

        End If

        ' Recursive calls may already have rebound the view; the reference check avoids binding it
        ' again.
        If Not ReferenceEquals(grdMain.DataSource, dsMain.AccChequeWeightedMean.DefaultView) Then grdMain.DataSource = dsMain.AccChequeWeightedMean.DefaultView

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Recompute()
    End Sub

    ''' <summary>
    ''' Applies number formats, the date column to show, and report colours, then fills the item
    ''' count and value total and sets the default sort.
    ''' </summary>
    Private Sub Cheque_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        txtBaseDate.Shamsi = SharedData.AppConfig.Company.TarikhShamsi

        Dim sFormat As String = Common.NumberFormat
        WeightedValueDataGridViewTextBoxColumn.DefaultCellStyle.Format = sFormat
        ChequeValueDataGridViewTextBoxColumn.DefaultCellStyle.Format = sFormat
        DayToBaseDataGridViewTextBoxColumn.DefaultCellStyle.Format = sFormat
        ' Shamsi companies see the Persian date text column; others see the Gregorian ChequeDate
        ' in the same column.
        If SharedData.AppConfig.Company.TarikhShamsi Then
            ChequeDatePerDataGridViewTextBoxColumn.DataPropertyName = "ChequeDatePer"
        Else
            ChequeDatePerDataGridViewTextBoxColumn.DataPropertyName = "ChequeDate"
        End If

        pnlUp.BackColor = AccToolsSettings.ReportBackColor
        pnlDown.BackColor = AccToolsSettings.ReportBackColor
        Label1.BackColor = AccToolsSettings.ReportBackColor
        Label.BackColor = AccToolsSettings.ReportBackColor
        Label3.BackColor = AccToolsSettings.ReportBackColor
        Label4.BackColor = AccToolsSettings.ReportBackColor
        Label5.BackColor = AccToolsSettings.ReportBackColor
        Label6.BackColor = AccToolsSettings.ReportBackColor
        Label7.BackColor = AccToolsSettings.ReportBackColor
        Label10.BackColor = AccToolsSettings.ReportBackColor
        Label14.BackColor = AccToolsSettings.ReportBackColor
        Label15.BackColor = AccToolsSettings.ReportBackColor
        lblFrom.BackColor = AccToolsSettings.ReportBackColor
        lblResult.BackColor = AccToolsSettings.ReportBackColor
        lblTitle.BackColor = AccToolsSettings.ReportBackColor
        lblTotalItem.BackColor = AccToolsSettings.ReportBackColor
        lblTotalSum.BackColor = AccToolsSettings.ReportBackColor
        lblValueSum.BackColor = AccToolsSettings.ReportBackColor
        txtBaseDate.BackColor = AccToolsSettings.ReportBackColor

        Label1.ForeColor = AccToolsSettings.ReportLabel
        Label.ForeColor = AccToolsSettings.ReportLabel
        Label3.ForeColor = AccToolsSettings.ReportLabel
        Label4.ForeColor = AccToolsSettings.ReportLabel
        Label5.ForeColor = AccToolsSettings.ReportLabel
        Label6.ForeColor = AccToolsSettings.ReportLabel
        Label7.ForeColor = AccToolsSettings.ReportLabel
        Label10.ForeColor = AccToolsSettings.ReportLabel
        Label14.ForeColor = AccToolsSettings.ReportLabel
        Label15.ForeColor = AccToolsSettings.ReportLabel
        lblFrom.ForeColor = AccToolsSettings.ReportLabel
        lblTitle.ForeColor = AccToolsSettings.ReportValue
        lblTotalItem.ForeColor = AccToolsSettings.ReportValue
        lblTotalSum.ForeColor = AccToolsSettings.ReportValue
        lblValueSum.ForeColor = AccToolsSettings.ReportValue
        txtBaseDate.ForeColor = AccToolsSettings.ReportValue

        lblTotalItem.Value = dsMain.AccChequeWeightedMean.Count

        Dim sum As Decimal = 0
        For Each Row As dsReports.AccChequeWeightedMeanRow In dsMain.AccChequeWeightedMean
            If Not Row.IsChequeValueNull Then sum += Row.ChequeValue
        Next
        lblTotalSum.Value = sum

        lblValueSum.Value = 0
        ' This sort defines the row order used by the running total in CurrentCellChanged and by
        ' default printing.
        dsMain.AccChequeWeightedMean.DefaultView.Sort = "ChequeDate, ChequeNo"
        grdMain.Focus()

        lblError.Text = String.Empty
        ' Starts the blink cycle for lblError handled in Timer1_Tick.
        Timer1.Enabled = True

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows printer options and, if confirmed, prints the rows with the buyer text and the
    ''' formatted base date.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        Dim oOpt As New AccTools.PrinterOptions
        With oOpt
            .cbUseAlternate.Enabled = True
            .cbMultiLine.Enabled = True
            .rbA3Portrait.Enabled = False
            .rbA4Landscape.Enabled = False
            .rbA4Portrait.Enabled = True
            .rbA4Portrait.IsChecked = True
            .gbPrintRegion.Enabled = True
            .gbSortOn.Enabled = True
            .rbPrintAll.IsChecked = True
            .gbPrintRegion.Enabled = False

            If (.ShowDialog() <> DialogResult.OK) Then Exit Sub

        End With

        ' Recomputes first so the base date and every DayToBase are current for the report.
        Recompute()

        Dim ChequeWeightedMeanRep As New ChequeWeightedMeanPrint

        ' Resets the view to date and number order only when default sorting is chosen; otherwise
        ' the grid's current sort is printed.
        If oOpt.rbSortAsDefault.IsChecked Then dsMain.AccChequeWeightedMean.DefaultView.Sort = "ChequeDate, ChequeNo"
        ChequeWeightedMeanRep.ShowReport(dsMain.AccChequeWeightedMean, txtBuyer.Text, txtBaseDate.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn), oOpt, MdiParent)

    End Sub

    ''' <summary>
    ''' Closes the form only after the user confirms with Yes.
    ''' </summary>
    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        If DorraTia.DalsaTor.Show("از فرم راس گیری خارج می‌شوید!" & vbNewLine & vbNewLine & _
                      "آیا مطمئن هستید؟", "توجه نمایید", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub miRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Recompute()
    End Sub

    ''' <summary>
    ''' The data row behind the grid's current row; Nothing for a row with no bound item, and any
    ''' exception while reading it, such as no current row, also yields Nothing.
    ''' </summary>
    Private Property ActiveRow() As dsReports.AccChequeWeightedMeanRow
        Get
            Try
                If grdMain.CurrentRow.DataBoundItem Is Nothing Then
                    Return Nothing
                Else
                    Return CType(CType(grdMain.CurrentRow.DataBoundItem, DataRowView).Row, dsReports.AccChequeWeightedMeanRow)

                End If
            Catch ex As Exception
                Return Nothing
            End Try
        End Get
        Set(ByVal value As dsReports.AccChequeWeightedMeanRow)
            ' Selects the grid row by an "ID=" expression built from the row's ID.
            grdMain.ActivateRow("ID=" & value.ID)
        End Set
    End Property

    ''' <summary>
    ''' Every data error message is shown, but only a missing required value cancels the edit and
    ''' keeps the cell in edit.
    ''' </summary>
    Private Sub grdMain_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles grdMain.DataError
        If e.Exception.GetType Is GetType(System.Data.NoNullAllowedException) Then
            DorraTia.DalsaTor.Show(e.Exception.Message)
            e.Cancel = True
        Else
            DorraTia.DalsaTor.Show(e.Exception.Message)
        End If

    End Sub

    ''' <summary>
    ''' Checks and normalises the date of the row being left; on any failure it cancels, which keeps
    ''' the user on the row, and puts the message in lblError.
    ''' </summary>
    Private Sub grdMain_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles grdMain.RowValidating
        If ActiveRow Is Nothing Then Exit Sub

        Dim orow As dsReports.AccChequeWeightedMeanRow

        orow = ActiveRow

        lblError.Text = String.Empty

        If SharedData.AppConfig.Company.TarikhShamsi Then
            If orow.IsChequeDatePerNull Then
                e.Cancel = True
                lblError.Text = "تاریخ را وارد کنید"
                Exit Sub
            End If

            ' Slash is tried first; a dash is used only when slash splitting yields fewer than
            ' three parts.
            Dim sList() As String = orow.ChequeDatePer.Split("/")

            If sList.Length < 3 Then
                sList = orow.ChequeDatePer.Split("-")
            End If

            If sList.Length <> 3 Then
                e.Cancel = True
                lblError.Text = "تاریخ را صحیح وارد کنید"
                Exit Sub
            End If

            If Not IsNumeric(sList(0)) OrElse Not IsNumeric(sList(1)) OrElse Not IsNumeric(sList(2)) Then
                e.Cancel = True
                lblError.Text = "تاریخ را صحیح وارد کنید"
                Exit Sub
            End If
            Dim pDate As DorraTia.PersianDate

            ' A last part above 31 can only be a year, so the parts are reversed: "15/07/1402" and
            ' "1402/07/15" both become year 1402, month 7, day 15.
            If Integer.Parse(sList(2)) > 31 Then
                pDate = New DorraTia.PersianDate(Integer.Parse(sList(2)), Integer.Parse(sList(1)), Integer.Parse(sList(0)))
            Else
                pDate = New DorraTia.PersianDate(Integer.Parse(sList(0)), Integer.Parse(sList(1)), Integer.Parse(sList(2)))
            End If

            ' A positive ErrorValue marks a date PersianDate rejected, e.g. month 13.
            If pDate.ErrorValue > 0 Then
                e.Cancel = True
                lblError.Text = "تاریخ را صحیح وارد کنید"
                Exit Sub
            End If

            ' The Gregorian date is stored and the Persian text is rewritten in the company's
            ' format, so both columns and DayToBase stay in step.
            orow.ChequeDate = pDate.GeorgianValue
            orow.ChequeDatePer = pDate.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
            orow.DayToBase = DateDiff(DateInterval.Day, orow.ChequeDate.Date, txtBaseDate.DateValue.GeorgianValue.Date)
        Else

            ' With Gregorian input, ChequeDate is taken as entered and only the Persian text is
            ' derived; a conversion exception rejects the row.
            Dim iDate As New DorraTia.PersianDate(orow.ChequeDate)

            Try
                orow.ChequeDatePer = iDate.Value(True, False, Not SharedData.AppConfig.Company.TarikhBaGharn)
            Catch ex As Exception
                e.Cancel = True
                lblError.Text = "تاریخ را صحیح وارد کنید"
                Exit Sub
            End Try
            orow.DayToBase = DateDiff(DateInterval.Day, orow.ChequeDate.Date, txtBaseDate.DateValue.GeorgianValue.Date)
        End If

        orow = Nothing
    End Sub

    ''' <summary>
    ''' After the grid has handled Return, moves the current cell so Return steps across the first
    ''' columns: from column 2 or later it goes back to the first column of the row, otherwise to
    ''' the next column of the row above.
    ''' </summary>
    Private Sub grdMain_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.KeyUp
        If e.KeyCode = Keys.Return Then
            If grdMain.CurrentCell.ColumnIndex >= 2 Then
                grdMain.CurrentCell = grdMain.Rows(grdMain.CurrentCell.RowIndex).Cells(grdMain.FirstColumn)

            ElseIf grdMain.CurrentCell.RowIndex > 0 Then
                Try
                    grdMain.CurrentCell = grdMain.Rows(grdMain.CurrentCell.RowIndex - 1).Cells(grdMain.CurrentCell.ColumnIndex + 1)
                Catch ex As Exception
                    ' When the row above has no next column, the cell moves right on its own row,
                    ' but not while an error is shown unless it is in column 0.
                    Try
                        If lblError.Text = String.Empty OrElse grdMain.CurrentCell.ColumnIndex = 0 Then
                            grdMain.CurrentCell = grdMain.Rows(grdMain.CurrentCell.RowIndex).Cells(grdMain.CurrentCell.ColumnIndex + 1)
                        End If
                    Catch
                    End Try

                End Try
            Else
                Try
                    If lblError.Text = String.Empty OrElse grdMain.CurrentCell.ColumnIndex = 0 Then
                        grdMain.CurrentCell = grdMain.Rows(grdMain.CurrentCell.RowIndex).Cells(grdMain.CurrentCell.ColumnIndex + 1)
                    End If
                Catch
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts Timer1 ticks since lblError last changed text.
    ''' </summary>
    Private TimerCount As Integer
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        TimerCount += 1
        ' The first five ticks toggle visibility, making the message blink; from the sixth tick it
        ' stays visible.
        If TimerCount < 6 Then
            lblError.Visible = Not lblError.Visible
        Else
            lblError.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' A new message restarts the blink cycle.
    ''' </summary>
    Private Sub lblError_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblError.TextChanged
        TimerCount = 0
    End Sub

    ''' <summary>
    ''' Opens another instance in the same MDI parent; when the new one opens maximised, both are
    ''' set to half the parent's width, the new one on the left and this one on the right.
    ''' </summary>
    Private Sub btnNewForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewForm.Click
        Dim rg As New ChequeWeightedMean
        rg.MdiParent = Me.MdiParent

        rg.Show()
        If rg.WindowState = FormWindowState.Maximized Then
            rg.Width = Me.Parent.ClientSize.Width \ 2
            rg.Height = Me.Parent.ClientSize.Height
            rg.Top = 0
            rg.Left = 0
            rg.WindowState = FormWindowState.Normal
            Me.WindowState = FormWindowState.Normal
            Me.Width = rg.Width
            Me.Height = rg.Height
            Me.Top = 0
            Me.Left = rg.Right

        End If

    End Sub

    ''' <summary>
    ''' Clears the description of every row in the view, so rows hidden by a view filter keep
    ''' theirs.
    ''' </summary>
    Private Sub btnDeleteDescriptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDescriptions.Click
        Dim row As DataRowView
        For Each row In dsMain.AccChequeWeightedMean.DefaultView
            Dim Row1 As dsReports.AccChequeWeightedMeanRow
            Row1 = CType(row.Row, dsReports.AccChequeWeightedMeanRow)
            Row1.ItemDescription = String.Empty
        Next
    End Sub

    ''' <summary>
    ''' Cuts each «...» part out of every visible description together with the word just before it.
    ''' Example: "pay to «Ali» now" finds « at 7, » at 11 and the space at 3, so i becomes 4 and the
    ''' text becomes "pay" &amp; " now".
    ''' </summary>
    Private Sub btnDeleteNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteNames.Click
        Dim row As DataRowView

        For Each row In dsMain.AccChequeWeightedMean.DefaultView
            Dim Row1 As dsReports.AccChequeWeightedMeanRow
            Row1 = CType(row.Row, dsReports.AccChequeWeightedMeanRow)

            Dim i As Integer = Row1.ItemDescription.IndexOf("«")
            ' A « at index 0 ends the loop, as does a missing »; the search restarts after each
            ' cut because indexes change.
            Do While i > 0
                Dim j As Integer = Row1.ItemDescription.IndexOf("»")
                If j > 0 Then
                    Dim k As Integer = Row1.ItemDescription.LastIndexOf(" ", i - 2)
                    If k > 0 Then i = k + 1
                    ' When "از" or "در" starts at or just after the cut point, the cut starts at
                    ' that word.
                    k = Row1.ItemDescription.LastIndexOf("از", i + 1)
                    If k > 0 AndAlso k < i + 3 Then i = k + 1
                    k = Row1.ItemDescription.LastIndexOf("در", i + 1)
                    If k > 0 AndAlso k < i + 3 Then i = k + 1
                    Row1.ItemDescription = Row1.ItemDescription.Substring(0, i - 1) & Row1.ItemDescription.Substring(j + 1)
                Else
                    Exit Do
                End If
                i = Row1.ItemDescription.IndexOf("«")
            Loop
        Next
    End Sub

    ''' <summary>
    ''' Deletes the current row by its index in the view, or asks the user to select a row first.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If grdMain.CurrentRowIndex >= 0 Then
            dsMain.AccChequeWeightedMean.DefaultView.Delete(grdMain.CurrentRowIndex)
        Else
            DorraTia.DalsaTor.Show("لطفاً سطر مورد نظر برای حذف را انتخاب نمایید")
        End If
    End Sub

    Private Sub btnCloseSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseSum.Click
        pnlSelectionSum.Visible = False
    End Sub

    ''' <summary>
    ''' Picks up the company's calendar setting again each time the form is entered.
    ''' </summary>
    Private Sub ChequeWeightedMean_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        txtBaseDate.Shamsi = SharedData.AppConfig.Company.TarikhShamsi
    End Sub

    ''' <summary>
    ''' Rebinds the grid if a Recompute left it detached.
    ''' </summary>
    Private Sub ChequeWeightedMean_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not ReferenceEquals(grdMain.DataSource, dsMain.AccChequeWeightedMean.DefaultView) Then grdMain.DataSource = dsMain.AccChequeWeightedMean.DefaultView
    End Sub

End Class
