' Lets the user choose which accounting vouchers to print (all of them, a date range, a
' voucher-number range or a user-number range), builds the report rows and passes them to
' DocPrint. Show(DocNumber) stores a voucher number. The Load handler then uses it to preselect
' that voucher, after setting the limits of each range from the Document data. btnPrint_Click,
' which the menu item also calls, asks for printer options and fills a table from daDocument with
' a WHERE clause built from the chosen range. It then fills in account codes and names, and either
' prints those rows as they are or, in standard layout, builds a new table of total-account and
' control-account subtotal rows plus item rows. Holding Shift while printing shortens account
' codes and writes the debit total in words into every row's description.
Imports AccWin.AccTools

Public Class DocPrintPanel
    Inherits AccTools.BaseFormRad

    ''' <summary>
    ''' -1 means no voucher was passed; Load preselects a voucher only when this value is positive
    ''' and within the number range.
    ''' </summary>
    Private InitialDocNumber As Long = -1
    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' The date boxes are reconfigured only when their mask differs from the company's date
        ' mask. The calendar type and the mask are always set together on both boxes.
        If Me.txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
            Me.txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi

            Me.txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask

            Me.txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi

            Me.txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask

        End If

    End Sub

    ''' <summary>
    ''' InitialDocNumber is set before MyBase.Show because showing the form raises Load, which reads
    ''' it.
    ''' </summary>
    Public Overloads Sub Show(ByVal DocNumber As Long)
        InitialDocNumber = DocNumber
        MyBase.Show()
    End Sub
    Private Sub DocPrintPanel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
        Using DocDB As New Document
            ' An empty voucher table only shows a notice; loading continues with default ranges.
            If DocDB.GetCount("") <= 0 Then
                DorraTia.DalsaTor.Show("اطلاعات اسناد وجود ندارد، ابتدا اسناد را وارد نمایید", "توجه")
            End If
            Me.Cursor = Cursors.WaitCursor

            ' The date range starts as the first to the last voucher date. A result whose year is
            ' 0 is replaced by a default PersianDate.
            Me.txtDateFrom.DateValue = New DorraTia.PersianDate(DocDB.GetFirstDate)
            Me.txtDateTo.DateValue = New DorraTia.PersianDate(DocDB.GetLastDate)
            If Me.txtDateFrom.DateValue.Year = 0 Then Me.txtDateFrom.DateValue = New DorraTia.PersianDate
            If Me.txtDateTo.DateValue.Year = 0 Then Me.txtDateTo.DateValue = New DorraTia.PersianDate

            Me.txtDocFrom.Minimum = 1
            ' The maximum includes InitialDocNumber, so a passed number above the last stored one
            ' can still be set. For example, a last number of 120 and a passed 125 give a maximum
            ' of 125.
            Me.txtDocFrom.Maximum = Math.Max(DocDB.GetLastNumber, InitialDocNumber)
            Me.txtDocTo.Minimum = Me.txtDocFrom.Minimum
            Me.txtDocTo.Maximum = Me.txtDocFrom.Maximum

            Me.txtUserFrom.Minimum = 0
            Me.txtUserFrom.Maximum = DocDB.GetLastUserNumber
            Me.txtUserTo.Minimum = Me.txtUserFrom.Minimum
            Me.txtUserTo.Maximum = Me.txtUserFrom.Maximum
            Me.txtUserFrom.Value = 0
            Me.txtUserTo.Value = Me.txtUserTo.Maximum

        End Using

        ' A passed number of 0 or below, or one beyond the maximum, falls through to the full
        ' range from 1 to the maximum.
        If Me.InitialDocNumber > 0 AndAlso Me.InitialDocNumber <= Me.txtDocFrom.Maximum Then
            Me.rbByDocNo.Checked = True
            Me.txtDocFrom.Value = Me.InitialDocNumber
            Me.txtDocTo.Value = Me.InitialDocNumber
        Else
            Me.txtDocFrom.Value = Me.txtDocFrom.Minimum
            Me.txtDocTo.Value = Me.txtDocFrom.Maximum
        End If

        ' Printing is enabled only when the 65536 bit is set in the user's Document access value;
        ' the menu item mirrors the button.
        Me.btnPrint.Enabled = (CInt(PublicValues.CurUser.Access.Document) And 65536) > 0
        Me.miPrint.Enabled = Me.btnPrint.Enabled
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' One handler serves all four range buttons. With rbByAll checked, none of the three range
    ''' panels is enabled.
    ''' </summary>
    Private Sub rbByDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByDate.CheckedChanged, rbByDocNo.CheckedChanged, rbByUserNo.CheckedChanged, rbByAll.CheckedChanged
        Me.pnlByDate.Enabled = rbByDate.Checked
        Me.pnlByDocNo.Enabled = rbByDocNo.Checked
        Me.pnlByUserNo.Enabled = rbByUserNo.Checked
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim PrintOptionsFrm As New AccTools.PrinterOptions
        PrintOptionsFrm.rbA4Portrait.IsChecked = True
        PrintOptionsFrm.rbA3Portrait.Enabled = True
        PrintOptionsFrm.rbA4Landscape.Enabled = True
        ' The region and sort groups are disabled because this form decides both the range and the
        ' order.
        PrintOptionsFrm.gbPrintRegion.Enabled = False
        PrintOptionsFrm.gbSortOn.Enabled = False
        PrintOptionsFrm.cbMultiLine.Enabled = True

        ' Any result other than OK abandons printing before the query runs.
        If PrintOptionsFrm.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim PrintForm As New DocPrint
        Dim Region As String = ""

        If Me.rbByAll.Checked Then
            ' Every range also drops rows with ID 0 or below and rows whose debit plus credit is
            ' zero.
            Region = " ID>0 AND (Credit+Debit)>0"
        ElseIf Me.rbByDate.Checked Then
            ' The upper bound is the day after the To date, compared with a strict <, so rows at
            ' any time on the To date are included. Style 111 reads yyyy/mm/dd, and the invariant
            ' culture keeps that exact form.
            Region = String.Format(" ID>0 AND (Credit+Debit)>0 AND DocDate >=  Convert(datetime,'{0}', 111) AND DocDate < Convert(datetime,'{1}', 111)", _
            Me.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), Me.txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
        ElseIf Me.rbByDocNo.Checked Then
            Region = String.Format(" ID>0 AND (Credit+Debit)>0 AND Number >= {0} AND Number <= {1}", Me.txtDocFrom.Value, Me.txtDocTo.Value)
        ElseIf Me.rbByUserNo.Checked Then
            Region = String.Format(" ID>0 AND (Credit+Debit)>0 AND UserNumber >= {0} AND UserNumber <= {1}", Me.txtUserFrom.Value, Me.txtUserTo.Value)
        End If
        Me.daDocument.SelectCommand.Connection = SharedData.MainConnection
        ' The command text is saved and restored in Finally, so each print appends its clause to
        ' the base query and not to a clause left from an earlier print, even if Fill throws.
        Dim OrigSelectCommand As String = Me.daDocument.SelectCommand.CommandText
        Dim dt As New AccWinData.dsReports.ViwDocumentDataTable
        Try
            Me.daDocument.SelectCommand.CommandText &= " Where " & Region
            Me.daDocument.Fill(dt)
        Finally
            Me.daDocument.SelectCommand.CommandText = OrigSelectCommand
        End Try
        '-----------------------------------------------------------
        Dim Account As AccWinData.dsAccounts.AccListRow
        Dim bsRow As AccWinData.dsReports.ViwDocumentRow
        Dim TotalSum As Decimal = 0
        ' The Shift state is read once here and used for each later check.
        Dim ShiftHeld As Boolean = My.Computer.Keyboard.ShiftKeyDown
        For Each bsRow In dt
            ' Only debits are summed; the total feeds the amount in words used when Shift is held.
            TotalSum += bsRow.Debit
            bsRow.UpdaterPerson = AccTools.Security.GetUserName(bsRow.Updater)
            bsRow.PrinterPerson = CType(My.User.CurrentPrincipal.Identity, AccTools.AccIIdentity).DisplayName
            ' The lookup uses all four account IDs. When it finds nothing, the row gets a *** code
            ' and an internal-error name so the report still prints.
            Account = SharedData.FindAccListRow(bsRow.TotalID, bsRow.ControlID, bsRow.DetailID1, bsRow.DetailID2, True, False)
            If Account Is Nothing Then
                bsRow.AccountCode = "***"
                bsRow.AccountName = "***خطای داخلی: حساب استفاده شده در سند یافت نشد***"
            Else
                ' Removes the left-to-right and right-to-left embedding marks around each hyphen,
                ' leaving a plain hyphen.
                bsRow.AccountCode = Account.Code.Replace(ChrW(&H202A) & "-" & ChrW(&H202B), "-")
                bsRow.AccountName = Account.Title

                If ShiftHeld Then
                    bsRow.AccountCode = bsRow.AccountCode.Replace(ChrW(&H202A) & "-" & ChrW(&H202B), "-")
                    ' Repeatedly drops everything up to the first hyphen, so only the last segment
                    ' remains, e.g. "1-02-0035" becomes "0035".
                    While bsRow.AccountCode.Contains("-")
                        bsRow.AccountCode = bsRow.AccountCode.Substring(bsRow.AccountCode.IndexOf("-") + 1)
                    End While
                End If

            End If
        Next
        If ShiftHeld Then
            ' A single text, the debit total in words followed by the company's currency unit,
            ' goes to every row.
            Dim DocDesc As String = DorraTia.Tools.Num2Alphabet(TotalSum) & " " & SharedData.AppConfig.Company.PriceUnit
            For Each bsRow In dt
                bsRow.DocDescription = DocDesc
            Next
        End If

        '-----------------------------------------------------------
        Dim dtNew As New AccWinData.dsReports.ViwDocumentDataTable : Dim bsRowNew, bsRowNewControl As AccWinData.dsReports.ViwDocumentRow
        ' HeaderID holds the voucher number of the current group; TotalID and ControlID hold the
        ' group's accounts. -1 makes the first row always open a group.
        Dim HeaderID As Long = -1, TotalID As Long = -1, ControlID As Long = -1, ShowOrder As Integer
        Dim IsDebit As Boolean = True
        If Me.rbTypeStandard.Checked Then
            bsRowNew = Nothing : bsRowNewControl = Nothing
            ShowOrder = 1
            ' IsDebit becomes a computed column so the sort can put debit rows before credit rows.
            dt.IsDebitColumn.Expression = "Debit>0"
            ' The grouping below relies on this order: by voucher, then debits before credits,
            ' then by account code (by total and control account first when Shift is held, since
            ' the codes are shortened). Changing the sort changes which rows are merged into one
            ' subtotal.
            If ShiftHeld Then
                dt.DefaultView.Sort = "Number, IsDebit DESC, TotalID, ControlID, AccountCode, Debit, Credit"
            Else
                dt.DefaultView.Sort = "Number, IsDebit DESC, AccountCode, Debit, Credit"
            End If
            For Each bsRowView As DataRowView In dt.DefaultView
                bsRow = DirectCast(bsRowView.Row, AccWinData.dsReports.ViwDocumentRow)
                ' A new total-account subtotal opens when the total account or voucher changes, or
                ' on the first credit row after debit rows; otherwise amounts add to the open
                ' subtotal. Example: voucher 5 has debits of 100 and 50 on total 10, then a credit
                ' of 150 on total 10. That gives two subtotals, debit 150 and credit 150.
                If bsRow.TotalID <> TotalID OrElse bsRow.Number <> HeaderID OrElse (IsDebit AndAlso Not bsRow.IsDebit) Then
                    ' The subtotal copies the voucher fields of the group's first row, with
                    ' control and detail IDs zeroed and that row's amounts as the starting sums.
                    bsRowNew = dtNew.AddViwDocumentRow(bsRow.Number, bsRow.UserNumber, bsRow.DocDate, bsRow.DocValue, bsRow.Flags, _
                    bsRow.IsPermanent, bsRow.HeaderID, _
                    bsRow.TotalID, 0, 0, 0, _
                    bsRow.Credit, bsRow.Debit, "", ShowOrder, _
                    0, bsRow.UpdateDate, 0, _
                    bsRow.DocDatePer, False, "", "", "", True, (bsRow.Debit > 0), AccTools.Security.GetUserName(bsRow.Updater), CType(My.User.CurrentPrincipal.Identity, AccTools.AccIIdentity).DisplayName, bsRow.ControlID = 0)
                    ShowOrder += 1
                    ' The subtotal's code and name come from the total account alone, and this
                    ' code is not shortened even with Shift held.
                    Account = SharedData.FindAccListRow(bsRow.TotalID, 0, 0, 0, True, False)
                    If Account Is Nothing Then
                        bsRowNew.AccountCode = "***"
                        bsRowNew.AccountName = "***خطای داخلی: حساب استفاده شده در سند یافت نشد***"
                    Else
                        bsRowNew.AccountCode = Account.Code
                        bsRowNew.AccountName = Account.Title
                    End If
                    ' Resetting ControlID to -1 makes the next row with detail accounts open a
                    ' fresh control subtotal, even if its ControlID matches the previous group.
                    TotalID = bsRow.TotalID : ControlID = -1 : HeaderID = bsRow.Number : IsDebit = bsRow.IsDebit
                    ' UserNumber replaces Number only after the grouping keys are recorded, so
                    ' grouping still follows the voucher number.
                    If Me.cbPrintUserNumberAsNumber.Checked And (bsRowNew.Number <> bsRowNew.UserNumber) Then bsRowNew.Number = bsRowNew.UserNumber
                Else
                    If bsRowNew IsNot Nothing Then
                        With bsRowNew
                            .Credit += bsRow.Credit
                            .Debit += bsRow.Debit
                        End With
                    End If

                End If
                ' Control subtotals are built only for rows that have a detail account, and only
                ' when cbUseControl is checked or Shift is held. Other rows are instead marked
                ' IsLast when either holds.
                If bsRow.DetailID1 > 0 AndAlso (Me.cbUseControl.Checked OrElse ShiftHeld) Then
                    ' Uses the same break rule as the total level but keys on ControlID, so one
                    ' total subtotal can hold several control subtotals.
                    If bsRow.ControlID <> ControlID OrElse bsRow.Number <> HeaderID OrElse (IsDebit AndAlso Not bsRow.IsDebit) Then
                        bsRowNewControl = dtNew.AddViwDocumentRow(bsRow.Number, bsRow.UserNumber, bsRow.DocDate, bsRow.DocValue, bsRow.Flags, _
                        bsRow.IsPermanent, bsRow.HeaderID, _
                        bsRow.TotalID, bsRow.ControlID, 0, 0, _
                        bsRow.Credit, bsRow.Debit, "", ShowOrder, _
                        0, bsRow.UpdateDate, 0, _
                        bsRow.DocDatePer, False, "", "", "", False, (bsRow.Debit > 0), AccTools.Security.GetUserName(bsRow.Updater), CType(My.User.CurrentPrincipal.Identity, AccTools.AccIIdentity).DisplayName, False)
                        ShowOrder += 1
                        Account = SharedData.FindAccListRow(bsRow.TotalID, bsRow.ControlID, 0, 0, True, False)
                        If Account Is Nothing Then
                            bsRowNewControl.AccountCode = "***"
                            bsRowNewControl.AccountName = "***خطای داخلی: حساب استفاده شده در سند یافت نشد***"
                        Else
                            bsRowNewControl.AccountCode = Account.Code
                            bsRowNewControl.AccountName = Account.Title
                            ' Control codes are shortened the same way as item codes when Shift is
                            ' held.
                            If ShiftHeld Then
                                bsRowNewControl.AccountCode = bsRowNewControl.AccountCode.Replace(ChrW(&H202A) & "-" & ChrW(&H202B), "-")
                                While bsRowNewControl.AccountCode.Contains("-")
                                    bsRowNewControl.AccountCode = bsRowNewControl.AccountCode.Substring(bsRowNewControl.AccountCode.IndexOf("-") + 1)
                                End While
                            End If
                        End If
                        ControlID = bsRow.ControlID : HeaderID = bsRow.Number : IsDebit = bsRow.IsDebit
                        If Me.cbPrintUserNumberAsNumber.Checked And (bsRowNewControl.Number <> bsRowNewControl.UserNumber) Then bsRowNewControl.Number = bsRowNewControl.UserNumber
                    Else
                        If bsRowNewControl IsNot Nothing Then
                            With bsRowNewControl
                                .Credit += bsRow.Credit
                                .Debit += bsRow.Debit
                            End With
                        End If
                    End If
                Else
                    If Me.cbUseControl.Checked OrElse ShiftHeld Then
                        bsRow.IsLast = True
                    End If
                End If
                ' Without cbFirstTotals, each item row is copied right after its subtotals. The
                ' copy goes through ItemArray because a DataRow can belong to only one table, and
                ' ShowOrder is set on the source first so the copy carries it.
                If Not Me.cbFirstTotals.Checked Then
                    If (Me.cbShowDebit.Checked AndAlso bsRow.Debit > 0) OrElse (Me.cbShowCredits.Checked AndAlso bsRow.Credit > 0) Then
                        bsRow.ShowOrder = ShowOrder
                        Dim bsRowItem As AccWinData.dsReports.ViwDocumentRow = dtNew.NewViwDocumentRow
                        bsRowItem.ItemArray = bsRow.ItemArray
                        bsRowItem.IsLast = True
                        If Me.cbPrintUserNumberAsNumber.Checked And (bsRowItem.Number <> bsRowItem.UserNumber) Then bsRowItem.Number = bsRowItem.UserNumber
                        dtNew.AddViwDocumentRow(bsRowItem) : ShowOrder += 1
                    End If
                End If

            Next

            ' With cbFirstTotals, every subtotal comes first. A second pass then appends the item
            ' rows in the same sort order, with ShowOrder continuing on.
            If Me.cbFirstTotals.Checked Then
                For Each bsRowView As DataRowView In dt.DefaultView
                    bsRow = DirectCast(bsRowView.Row, AccWinData.dsReports.ViwDocumentRow)
                    If (Me.cbShowDebit.Checked AndAlso bsRow.Debit > 0) OrElse (Me.cbShowCredits.Checked AndAlso bsRow.Credit > 0) Then
                        bsRow.ShowOrder = ShowOrder
                        bsRowNew = dtNew.NewViwDocumentRow
                        bsRowNew.ItemArray = bsRow.ItemArray
                        ' In this pass, a row with a control account but no detail account is
                        ' marked IsLast when control subtotals are off. Other copies keep whatever
                        ' IsLast the first loop gave the source.
                        If bsRowNew.ControlID > 0 AndAlso bsRowNew.DetailID1 = 0 AndAlso (Not Me.cbUseControl.Checked AndAlso Not ShiftHeld) Then
                            bsRowNew.IsLast = True
                        End If
                        dtNew.AddViwDocumentRow(bsRowNew) : ShowOrder += 1
                    End If
                Next

            End If
            ' Item rows copied from dt can carry a null IsTotal; setting it to False gives the
            ' report a definite value for every row.
            For Each bsRowNew In dtNew
                If bsRowNew.IsIsTotalNull Then bsRowNew.IsTotal = False
            Next
            ' When TarikhBaGharn is off, a 10-character date string loses its first two
            ' characters, leaving a two-digit year.
            If Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn Then
                For Each bsRowNew In dtNew
                    If bsRowNew.DocDatePer.Length = 10 Then bsRowNew.DocDatePer = bsRowNew.DocDatePer.Substring(2)
                Next
            End If
            PrintForm.ShowReport(dtNew, PrintOptionsFrm, Me.MdiParent, Me.cbPrintUserNumber.Checked)
        Else
            ' The non-standard layout prints the fetched rows in view order, each flagged IsTotal.
            ' UserNumber replaces Number whenever the option is checked.
            For Each bsRowView As DataRowView In dt.DefaultView
                bsRow = DirectCast(bsRowView.Row, AccWinData.dsReports.ViwDocumentRow)
                bsRow.IsTotal = True
                If Me.cbPrintUserNumberAsNumber.Checked Then bsRow.Number = bsRow.UserNumber
            Next
            PrintForm.ShowReport(dt, PrintOptionsFrm, Me.MdiParent, Me.cbPrintUserNumber.Checked)
        End If
    End Sub

    ''' <summary>
    ''' The menu item reuses the print handler, so both run the same steps.
    ''' </summary>
    Private Sub miPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles miPrint.Click
        btnPrint_Click(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub rbTypeStandard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTypeStandard.CheckedChanged
        ' Panel1 holds options that only the standard layout reads, so it is usable only while
        ' that layout is selected.
        Me.Panel1.Enabled = Me.rbTypeStandard.Checked
    End Sub
End Class
