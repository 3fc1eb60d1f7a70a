' Builds the balance report shown by this form from the selections on _BalanceForm and writes it
' into dsMain.AccBalanceReport. The method first turns the cost-center and project choices into
' SQL filter text, sets the header labels, and sets the print permission. It then loads the date
' or document-number range and the option flags into two data adapters: daBalanceReport for period
' figures and daBalanceReportInitial for opening figures. Next it runs the queries once per
' checked source in pnlList, using a different fill strategy for each report type. Last, it drops
' empty or excluded rows, merges rows that share an account code, and ends the bulk load.
Imports AccountingClasses
Imports AccountingClasses.Accounts
Imports AccWinData.dsReports
Imports DorraTia
Imports AccWin.AccTools

Partial Public Class BalanceShow
    Inherits AccWin.AccTools.BaseFormRad

    'فراخوانی گزارش از سرور
    Private Sub LoadBalanceData()
        ' The same dataset is passed to LoadAccList for every checked source, and the later
        ' account loops read its AccList table.
        Dim accountsData As New AccWinData.dsAccounts
        ' Assigned once per checked source inside the loop and then given to both adapters as
        ' their connection.
        Dim cnAcc As SqlClient.SqlConnection
        With _BalanceForm
            ' These defaults match any non-negative id. They stay in force when the matching
            ' option is hidden or nothing is selected. The text is sent as a parameter value, not
            ' run here.
            Dim costCenterFilter As String = "CostCenter > -1"
            Dim projectFilter As String = "Project > -1"
            ' Filtering by cost center applies only when the company shows cost centers on
            ' documents. Otherwise the default filter is used whatever the form holds.
            If AppConfig.DefDocument.ShowCostCenter Then
                ' The two radio buttons choose rows with any cost center (> 0) or with none (= 0).
                ' Either choice overrides the From/To range.
                If .rbCostCenterDar.IsChecked Then
                    costCenterFilter = "CostCenter > 0"
                ElseIf .rbCostCenterNaDar.IsChecked Then
                    costCenterFilter = "CostCenter = 0"
                Else
                    ' The range is used only when From is chosen; a To with no From leaves the
                    ' default filter. With only From chosen, the filter compares by ID. With both
                    ' chosen, the ids between the two codes are looked up.
                    If .acCostCenterFrom.SelectedRow IsNot Nothing Then
                        If .acCostCenterTo.SelectedRow Is Nothing Then
                            costCenterFilter = "CostCenter = " & .acCostCenterFrom.SelectedRow("ID")
                        Else
                            ' The returned text goes between the parentheses, so it must be a
                            ' valid IN list. For example, "3,5" gives "CostCenter in (3,5)".
                            costCenterFilter = "CostCenter in (" & SharedData.FindCostCenterIDs(.acCostCenterFrom.SelectedRow("Code"),
                                       .acCostCenterTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            ' Same rules as the cost-center filter above, applied to projects and to ShowProject.
            If AppConfig.DefDocument.ShowProject Then
                If .rbProjectDar.IsChecked Then
                    projectFilter = "Project > 0"
                ElseIf .rbProjectNaDar.IsChecked Then
                    projectFilter = "Project = 0"
                Else
                    If .acProjectFrom.SelectedRow IsNot Nothing Then
                        If .acProjectTo.SelectedRow Is Nothing Then
                            projectFilter = "Project = " & .acProjectFrom.SelectedRow("ID")
                        Else
                            projectFilter = "Project in (" & SharedData.FindProjectIDs(.acProjectFrom.SelectedRow("Code"),
                                        .acProjectTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If

            ' The goods and show-document commands have no use on a balance report, so both the
            ' buttons and the menu items are disabled and hidden.
            btnGoods.Enabled = False
            btnShowDoc.Enabled = False
            miGoods.Enabled = False
            miShowDoc.Enabled = False
            btnGoods.Visible = False
            btnShowDoc.Visible = False
            miGoods.Visible = False
            miShowDoc.Visible = False

            ' Shows the selected account in the header. With no account selected, both labels are
            ' cleared, and the later cost-center and project text is appended to an empty title.
            If .acAccount.SelectedRow IsNot Nothing Then
                lblAccCode.Text = .acAccount.SelectedRow("Code")
                lblAccTitle.Text = .acAccount.SelectedRow("Title")
            Else
                lblAccCode.Text = String.Empty
                lblAccTitle.Text = String.Empty
            End If
            ' Each report type tests a different single bit of the user's Reports access value
            ' (2^19, 2^21, 2^23 and 2^25) to decide whether printing is allowed, and sets its own
            ' title. A type not listed here leaves btnPrint and the titles unchanged.
            Select Case .type
                Case AccTools.AccTypes.BookType.BalanceBook
                    btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 524288L) > 0
                    lblTitle.Text = "تـــراز دفتـــر كـــــــــل"
                    lblAccType.Text = "حساب:"
                Case AccTools.AccTypes.BookType.MoeenBalanceBook
                    btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 2097152L) > 0
                    lblTitle.Text = "تـــراز دفتـــر مـعـیـــــن"
                    lblAccType.Text = "حساب كل:"
                Case AccTools.AccTypes.BookType.TafsiliBalanceBook
                    btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 8388608L) > 0
                    lblTitle.Text = "تـــراز دفتـــر تفصیــــلی"
                    lblAccType.Text = "حساب معین:"
                Case AccTools.AccTypes.BookType.Tafsili2BalanceBook
                    btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 33554432L) > 0
                    lblTitle.Text = "تـــراز دفتــر تفصیلی در تفصیلی"
                    lblAccType.Text = "حساب تفصیلی:"
            End Select
            ' Adds the cost-center choice to the title. If From and To are both set and their
            ' texts differ, "from … to …" is appended. If only From is set, or both show the same
            ' text, the single From text is appended.
            If _BalanceForm IsNot Nothing Then
                If _BalanceForm.acCostCenterFrom.SelectedRow IsNot Nothing AndAlso
                    _BalanceForm.acCostCenterTo.SelectedRow IsNot Nothing AndAlso
                    _BalanceForm.acCostCenterFrom.Text <> _BalanceForm.acCostCenterTo.Text Then
                    lblAccTitle.Text &= " " & AppConfig.DefDocument.CostCenter & " از «" & _BalanceForm.acCostCenterFrom.Text &
                        "» تا «" & _BalanceForm.acCostCenterTo.Text & "»"
                ElseIf _BalanceForm.acCostCenterFrom.SelectedRow IsNot Nothing Then
                    lblAccTitle.Text &= " " & AppConfig.DefDocument.CostCenter & " " & _BalanceForm.acCostCenterFrom.Text
                End If
            End If

            ' Same title text for projects, following the cost-center rule just above.
            If _BalanceForm IsNot Nothing Then
                If _BalanceForm.acProjectFrom.SelectedRow IsNot Nothing AndAlso
                    _BalanceForm.acProjectTo.SelectedRow IsNot Nothing AndAlso
                    _BalanceForm.acProjectFrom.Text <> _BalanceForm.acProjectTo.Text Then
                    lblAccTitle.Text &= " " & AppConfig.DefDocument.Project & " از «" & _BalanceForm.acProjectFrom.Text &
                        "» تا «" & _BalanceForm.acProjectTo.Text & "»"
                ElseIf _BalanceForm.acProjectFrom.SelectedRow IsNot Nothing Then
                    lblAccTitle.Text &= " " & AppConfig.DefDocument.Project & " " & _BalanceForm.acProjectFrom.Text
                End If
            End If

            ' "All" is treated as a date-range report. Both ranges are always sent to the adapters
            ' further down; only @ByDate differs, so the query can tell which range to apply.
            If .rbByDate.IsChecked OrElse .rbByAll.IsChecked Then
                lblFrom.Text = "از تاریخ: "
                lblTo.Text = "تا تاریخ: "
                ' The display format follows company settings: solar or Gregorian calendar, and
                ' with or without the century, using "/" as separator.
                lblFromValue.Text = .txtDateFrom.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
                lblToValue.Text = .txtDateTo.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
                ' The flag is set on both adapters so the opening and period figures use the same
                ' kind of range.
                daBalanceReport.SelectCommand.Parameters("@ByDate").Value = 1
                daBalanceReportInitial.SelectCommand.Parameters("@ByDate").Value = 1
            Else
                lblFrom.Text = "از سند:"
                lblTo.Text = "تا سند:"
                lblFromValue.Text = .txtDocFrom.Value
                lblToValue.Text = .txtDocTo.Value

                daBalanceReport.SelectCommand.Parameters("@ByDate").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@ByDate").Value = 0
            End If
            ' The adapters take the Gregorian value of the chosen date, whatever calendar the
            ' labels are shown in.
            daBalanceReport.SelectCommand.Parameters("@StartDate").Value = .txtDateFrom.DateValue.GeorgianValue
            ' 86399.9 seconds is 23:59:59.9, so an end date held at midnight covers that
            ' whole day. The initial-balance query below uses the same end time, so both
            ' result sets cover the same period.
            daBalanceReport.SelectCommand.Parameters("@EndDate").Value = .txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
            ' The document-number range is sent even in date mode, with the same values on both
            ' adapters.
            daBalanceReport.SelectCommand.Parameters("@StartNum").Value = .txtDocFrom.Value
            daBalanceReport.SelectCommand.Parameters("@EndNum").Value = .txtDocTo.Value

            daBalanceReportInitial.SelectCommand.Parameters("@StartDate").Value = .txtDateFrom.DateValue.GeorgianValue
            daBalanceReportInitial.SelectCommand.Parameters("@EndDate").Value = .txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
            daBalanceReportInitial.SelectCommand.Parameters("@StartNum").Value = .txtDocFrom.Value
            daBalanceReportInitial.SelectCommand.Parameters("@EndNum").Value = .txtDocTo.Value

            ' The note flag is set only on the period adapter; the opening-balance query is not
            ' given it here.
            If Not .cbNote.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseNote").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UseNote").Value = 1
            End If
            ' A checked cbPermanent sends 0 and an unchecked one sends 1, on both adapters alike.
            If .cbPermanent.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UsePermanent").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UsePermanent").Value = 1
                daBalanceReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 1
            End If
            ' @UseInitial is 1 only when cbInitial is checked and the six-column layout is off. In
            ' six-column mode the opening figures come from daBalanceReportInitial through
            ' CombineTables instead. Note that cbInitial is read through Checked, not IsChecked.
            If Not .cbInitial.Checked OrElse .cb6Col.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseInitial").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UseInitial").Value = 1
            End If
            ' The final flag is sent only to the period adapter.
            If Not .cbTerminator.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseFinal").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UseFinal").Value = 1
            End If
            ' The grid is detached before the bulk load. BeginLoadData turns off notifications,
            ' index upkeep and constraints until EndLoadData at the end of the method.
            grdMainNoAutoSize.DataSource = Nothing
            dsMain.AccBalanceReport.BeginLoadData()
            ' Each control in pnlList must be a CheckBox, because For Each casts every control to
            ' that type. A cast failure would happen outside the Try below. Each checked box
            ' stands for one source whose Tag names the connection.
            For Each ch As CheckBox In .pnlList.Controls
                If ch.Checked Then
                    ' Errors are caught per source, so a failure on one source is reported and the
                    ' loop goes on to the next one.
                    Try
                        cnAcc = PublicValues.GetConnection(ch.Tag)
                        ' Loads this source's account list into accountsData before any account
                        ' lookup or account loop below.
                        LoadAccList(accountsData, cnAcc, False, False)

                        Dim accountRow As AccWinData.dsAccounts.AccListRow
                        ' The selected account is matched by Code in this source's own list. If it
                        ' is missing, the source is skipped with a message and contributes no
                        ' rows. With no account selected, accountRow stays Nothing, which sends
                        ' sub-level reports down the "all accounts" branch.
                        If .acAccount.SelectedRow IsNot Nothing Then
                            ' RowFilter affects only DefaultView. The For Each loops further down
                            ' walk AccList itself, so this filter does not narrow them.
                            accountsData.AccList.DefaultView.RowFilter = "Code='" & .acAccount.SelectedRow("Code") & "'"
                            If accountsData.AccList.DefaultView.Count > 0 Then
                                accountRow = accountsData.AccList.DefaultView(0).Row
                            Else
                                DalsaTor.Show("اطلاعات " & ch.Text & vbCrLf & vbCrLf &
                                                    "حساب با كد داده شده یافت نشد. چشم پوشی گردید.",
                                                    "خطا در تولید گزارش")
                                Continue For
                            End If
                        Else
                            accountRow = Nothing
                        End If
                        ' Both adapters must point at this source's connection before any Fill in
                        ' this iteration.
                        daBalanceReport.SelectCommand.Connection = cnAcc
                        daBalanceReportInitial.SelectCommand.Connection = cnAcc

                        ' The ids and the parent code are reset for every source, so a previous
                        ' source's account cannot leak into this one. The all-accounts branches
                        ' rely on these zeros for their first, unscoped fill.
                        daBalanceReport.SelectCommand.Parameters("@TotalID").Value = 0
                        daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                        daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                        daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty

                        daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty

                        ' Takes one scoped fill when the report is the top-level balance or when
                        ' an account was chosen. Otherwise a sub-level report with no account
                        ' builds header rows for every parent account in the else branch.
                        If .type = AccTools.AccTypes.BookType.BalanceBook OrElse accountRow IsNot Nothing Then
                            ' Each deeper report type adds one more id from the chosen account:
                            ' TotalID, then ControlID, then DetailID1. ParentCode is always the
                            ' account's Code.
                            Select Case .type
                                Case AccTools.AccTypes.BookType.BalanceBook
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                Case AccTools.AccTypes.BookType.MoeenBalanceBook
                                    daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")

                                    daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")
                                Case AccTools.AccTypes.BookType.TafsiliBalanceBook
                                    daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accountRow("ControlID")
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")

                                    daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accountRow("ControlID")
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")
                                Case AccTools.AccTypes.BookType.Tafsili2BalanceBook
                                    daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accountRow("ControlID")
                                    daBalanceReport.SelectCommand.Parameters("@DetailID").Value = accountRow("DetailID1")
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")

                                    daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accountRow("TotalID")
                                    daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accountRow("ControlID")
                                    daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = accountRow("DetailID1")
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accountRow("Code")
                            End Select
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter

                            ' The sale-invoice type filter is sent only when the saved setting is
                            ' checked; otherwise an empty string is sent.
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            ' Fill adds rows to dsMain.AccBalanceReport. Nothing in this method
                            ' clears that table, so rows from every checked source build up and
                            ' are merged by code after the loop.
                            daBalanceReport.Fill(dsMain.AccBalanceReport)
                            ' In six-column mode the opening figures are loaded fresh into
                            ' dsMainInitial, with the same filters, and then combined into the
                            ' main table.
                            If .cb6Col.IsChecked Then
                                dsMainInitial.AccBalanceReport.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                CombineTables(dsMain.AccBalanceReport, dsMainInitial.AccBalanceReport)
                            End If

                        Else
                            Select Case .type
                                Case AccTools.AccTypes.BookType.MoeenBalanceBook
                                    ' dtTemp first receives the unscoped result (ids 0, empty
                                    ' parent). Those rows supply the figures for each top-level
                                    ' account's header line below.
                                    dtTemp.Clear()
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter

                                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                    Else
                                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                    End If
                                    ' Only dtTemp is filled here; rows reach the main table
                                    ' through the per-account loop.
                                    daBalanceReport.Fill(dtTemp)
                                    If .cb6Col.IsChecked Then
                                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                        dsMainInitial.AccBalanceReport.Clear()
                                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                        daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                        CombineTables(dtTemp, dsMainInitial.AccBalanceReport)
                                    End If
                                    Dim accRow As AccWinData.dsAccounts.AccListRow
                                    ' Only accounts with ControlID = 0 are visited. For each one,
                                    ' a header row is added and then the rows under it are
                                    ' fetched.
                                    For Each accRow In accountsData.AccList
                                        If accRow.ControlID = 0 Then
                                            Dim balanceReportRows() As AccBalanceReportRow

                                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            ' Unicode left-to-right and right-to-left embedding
                                            ' marks (U+202A, U+202B) are stripped from the code
                                            ' before it is sent as the parent code. The dtTemp
                                            ' lookup below only trims the code and does not strip
                                            ' them.
                                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim

                                            ' The header row is matched by AccID equal to the
                                            ' account's TotalID and by its trimmed code. If
                                            ' several rows match, only the first is used.
                                            balanceReportRows = dtTemp.Select("AccID=" & accRow.TotalID & " AND AccCode='" & accRow.Code.Trim & "'")
                                            If balanceReportRows.Length > 0 Then
                                                Dim bRow2 As AccBalanceReportRow = balanceReportRows(0)
                                                ' Copies the matching figures into a new main row.
                                                ' The tenth argument is 2 here; the Tafsili case
                                                ' uses 3 for its second header tier and Tafsili2
                                                ' uses 4. The row's colors are set to null.
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(
                                                    bRow2.Debit, bRow2.Credit, bRow2.RemDebit, bRow2.RemCredit,
                                                    bRow2.AccID, bRow2.Title, bRow2.Selected, bRow2.AccCode,
                                                    bRow2.ReportCount, 2, bRow2.FirstDebit, bRow2.FirstCredit, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                                bRow2 = Nothing
                                            Else
                                                ' An account with no figures still gets a zero
                                                ' header row. Whether it stays depends on the
                                                ' ShowAll removal further down.
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(0, 0, 0, 0,
                                                     accRow.TotalID, accRow.Title, False, accRow.Code.Trim, 0, 2, 0, 0, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                            End If

                                            ' The filters are set again before each Fill, even
                                            ' though their values do not change inside the loop.
                                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter

                                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                            Else
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                            End If
                                            ' The rows under this account are appended to the main
                                            ' table, after its header row.
                                            daBalanceReport.Fill(dsMain.AccBalanceReport)
                                            If .cb6Col.IsChecked Then
                                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim
                                                dsMainInitial.AccBalanceReport.Clear()
                                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                                ' The initial table is cleared before each fill, so
                                                ' only this account's opening rows are combined into
                                                ' the main table.
                                                CombineTables(dsMain.AccBalanceReport, dsMainInitial.AccBalanceReport)
                                            End If
                                        End If
                                    Next
                                Case AccTools.AccTypes.BookType.TafsiliBalanceBook
                                    ' dtTemp starts with the unscoped rows, and the first account
                                    ' loop below appends each top-level account's children to it.
                                    ' dtTemp therefore holds both tiers before any header rows are
                                    ' written.
                                    dtTemp.Clear()
                                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter

                                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                    Else
                                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                    End If
                                    daBalanceReport.Fill(dtTemp)

                                    If .cb6Col.IsChecked Then
                                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                        dsMainInitial.AccBalanceReport.Clear()
                                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                        daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                        CombineTables(dtTemp, dsMainInitial.AccBalanceReport)
                                    End If
                                    Dim accRow As AccWinData.dsAccounts.AccListRow
                                    ' In this first pass @ControlID keeps the 0 set at the start
                                    ' of the source, so each fill is scoped by TotalID and parent
                                    ' code only.
                                    For Each accRow In accountsData.AccList
                                        If accRow.ControlID = 0 Then
                                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim
                                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter

                                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                            Else
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                            End If
                                            ' Appends to dtTemp, not to the main table; the second
                                            ' pass reads these rows as header figures.
                                            daBalanceReport.Fill(dtTemp)
                                            If .cb6Col.IsChecked Then
                                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim
                                                dsMainInitial.AccBalanceReport.Clear()
                                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                                CombineTables(dtTemp, dsMainInitial.AccBalanceReport)
                                            End If
                                        End If
                                    Next

                                    ' The second pass writes header rows in account-list order.
                                    ' Top-level accounts get tier 2. Accounts with a ControlID but
                                    ' no DetailID1 get tier 3, and the rows under them are fetched
                                    ' into the main table.
                                    For Each accRow In accountsData.AccList
                                        If accRow.ControlID = 0 Then
                                            Dim balanceReportRows() As AccBalanceReportRow
                                            balanceReportRows = dtTemp.Select("AccID=" & accRow.TotalID & " AND AccCode='" & accRow.Code.Trim & "'")
                                            If balanceReportRows.Length > 0 Then
                                                Dim bRow2 As AccBalanceReportRow = balanceReportRows(0)
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(
                                                    bRow2.Debit, bRow2.Credit, bRow2.RemDebit, bRow2.RemCredit,
                                                    bRow2.AccID, bRow2.Title, bRow2.Selected, bRow2.AccCode,
                                                    bRow2.ReportCount, 2, bRow2.FirstDebit, bRow2.FirstCredit, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                                bRow2 = Nothing
                                            Else
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(
                                                     0, 0, 0, 0, accRow.TotalID, accRow.Title, False, accRow.Code.Trim, 0, 2, 0, 0, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                            End If
                                        ElseIf accRow.ControlID > 0 AndAlso accRow.DetailID1 = 0 Then
                                            ' The parameters are set before the header row is
                                            ' added, but they are used only by the Fill further
                                            ' down in this branch.
                                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim

                                            Dim balanceReportRows() As AccBalanceReportRow
                                            ' Second-tier headers are matched on AccID equal to
                                            ' the ControlID, where top-level headers are matched
                                            ' on TotalID.
                                            balanceReportRows = dtTemp.Select("AccID=" & accRow.ControlID & " AND AccCode='" & accRow.Code.Trim & "'")
                                            If balanceReportRows.Length > 0 Then
                                                Dim bRow2 As AccBalanceReportRow = balanceReportRows(0)
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(
                                                    bRow2.Debit, bRow2.Credit, bRow2.RemDebit, bRow2.RemCredit,
                                                    bRow2.AccID, bRow2.Title, bRow2.Selected, bRow2.AccCode,
                                                    bRow2.ReportCount, 3, bRow2.FirstDebit, bRow2.FirstCredit, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                                bRow2 = Nothing
                                            Else
                                                With dsMain.AccBalanceReport.AddAccBalanceReportRow(
                                                     0, 0, 0, 0, accRow.ControlID, accRow.Title, False, accRow.Code.Trim, 0, 3, 0, 0, 0, 0)
                                                    .SetForeColorNull()
                                                    .SetBackColorNull()
                                                End With
                                            End If

                                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                            Else
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                            End If
                                            ' @DetailID stays 0 here, so the fill returns the rows
                                            ' under this account.
                                            daBalanceReport.Fill(dsMain.AccBalanceReport)
                                            If .cb6Col.IsChecked Then
                                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim
                                                dsMainInitial.AccBalanceReport.Clear()
                                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                                CombineTables(dsMain.AccBalanceReport, dsMainInitial.AccBalanceReport)
                                            End If
                                        End If
                                    Next
                                Case AccTools.AccTypes.BookType.Tafsili2BalanceBook
                                    ' Only accounts with DetailID1 set and no DetailID2 get a
                                    ' header. The header is added with zero amounts and then
                                    ' totaled from its own rows.
                                    For Each accRow As AccWinData.dsAccounts.AccListRow In accountsData.AccList
                                        If accRow.DetailID1 > 0 AndAlso accRow.DetailID2 = 0 Then
                                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                            daBalanceReport.SelectCommand.Parameters("@DetailID").Value = accRow.DetailID1
                                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim

                                            ' dtTemp is cleared per account so that the totals
                                            ' below cover only this account's rows.
                                            dtTemp.Clear()
                                            Dim mainRow As AccBalanceReportRow =
                                                dsMain.AccBalanceReport.AddAccBalanceReportRow(0, 0, 0, 0, 0, accRow.Title, False, accRow.Code.Trim, 0, 4, 0, 0, 0, 0)
                                            mainRow.SetForeColorNull()
                                            mainRow.SetBackColorNull()

                                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                            Else
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                            End If
                                            ' If no rows come back, the zero header row is left in
                                            ' place and the loop moves on. That header is later
                                            ' removed by the ShowAll filter unless ShowAll is
                                            ' checked.
                                            daBalanceReport.Fill(dtTemp)
                                            If dtTemp.Count = 0 Then
                                                Continue For
                                            End If
                                            If .cb6Col.IsChecked Then
                                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = accRow.DetailID1
                                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace(ChrW(&H202A), "").Replace(ChrW(&H202B), "").Trim
                                                dsMainInitial.AccBalanceReport.Clear()
                                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                                CombineTables(dtTemp, dsMainInitial.AccBalanceReport)
                                            End If
                                            ' Only Credit and Debit are summed into the header;
                                            ' its opening columns stay 0. DoEvents keeps the
                                            ' window responsive during long loads, which also lets
                                            ' other UI events run here.
                                            For Each rowTemp As AccBalanceReportRow In dtTemp
                                                Application.DoEvents()
                                                mainRow.Credit += rowTemp.Credit
                                                mainRow.Debit += rowTemp.Debit
                                            Next
                                            ' The remainder is put on the larger side. For
                                            ' example, Debit 500 and Credit 800 give RemCredit 300
                                            ' and RemDebit 0. Equal totals take the else branch
                                            ' and give 0 on both sides.
                                            If mainRow.Credit > mainRow.Debit Then
                                                mainRow.RemDebit = 0
                                                mainRow.RemCredit = mainRow.Credit - mainRow.Debit
                                            Else
                                                mainRow.RemDebit = mainRow.Debit - mainRow.Credit
                                                mainRow.RemCredit = 0
                                            End If
                                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = BalancePanel.SellFactorSellBuyType()
                                            Else
                                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                            End If
                                            ' The same query is run again, this time into the main
                                            ' table, so the account's rows follow its header. The
                                            ' dtTemp copy served only for the totals.
                                            daBalanceReport.Fill(dsMain.AccBalanceReport)
                                            ' This reuses the initial-adapter parameters set for
                                            ' this account in the block above, so it returns the
                                            ' same account's opening rows.
                                            If .cb6Col.IsChecked Then
                                                dsMainInitial.AccBalanceReport.Clear()
                                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = costCenterFilter
                                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = projectFilter
                                                daBalanceReportInitial.Fill(dsMainInitial.AccBalanceReport)
                                                CombineTables(dsMain.AccBalanceReport, dsMainInitial.AccBalanceReport)
                                            End If
                                        End If
                                    Next
                            End Select
                        End If
                        ' The sort is set per source so that the view stays ordered by code while
                        ' rows are removed.
                        dsMain.AccBalanceReport.DefaultView.Sort = "AccCode"
                        ' Without ShowAll, rows whose four amount columns are all zero are
                        ' removed; the remainder columns are not checked. This runs over the whole
                        ' accumulated table, including rows from earlier sources.
                        If Not .cbShowAll.IsChecked Then
                            Dim rows() As AccBalanceReportRow = dsMain.AccBalanceReport.Select("Credit=0 AND Debit=0 AND FirstCredit=0 AND FirstDebit=0")
                            For Each r As AccBalanceReportRow In rows
                                dsMain.AccBalanceReport.Rows.Remove(r)
                            Next
                        End If
                        ' For each account whose RemSumCredit is null, every report row whose code
                        ' starts with that code is removed. For example, code 101 removes 101,
                        ' 10105 and also 1011. Rows from earlier sources are affected too.
                        Dim accListRows() As AccWinData.dsAccounts.AccListRow = accountsData.AccList.Select("RemSumCredit is Null")
                        If accListRows.Length > 0 Then
                            For Each aRow As AccWinData.dsAccounts.AccListRow In accListRows
                                Application.DoEvents()
                                Dim bRows() As DataRow = dsMain.AccBalanceReport.Select("AccCode Like '" & aRow.Code & "%'")
                                For Each bR As AccBalanceReportRow In bRows
                                    dsMain.AccBalanceReport.Rows.Remove(bR)
                                Next
                            Next
                        End If
                    Catch ex As Exception
                        ' The error is shown and the For loop continues with the next checked
                        ' source.
                        azExceptionShow.Show(ex, "", "")
                    End Try
                End If

            Next
            ' Sorting by code is what places duplicate codes next to each other for the merge loop
            ' below.
            dsMain.AccBalanceReport.DefaultView.Sort = "AccCode"
            ' count is the index of the last row. If the table is empty it is -1, and the loop
            ' does not run.
            Dim count As Integer = dsMain.AccBalanceReport.DefaultView.Count - 1
            Dim i As Integer = 0

            ' Duplicate codes are merged only if they sit next to each other, so this relies
            ' on the AccCode sort set just above. Credit, Debit, FirstDebit and FirstCredit are
            ' summed and the remainders recomputed from the opening and period figures.
            ' Removing row2 shrinks the view, so count is lowered to keep i + 1 inside it.
            Do While i < count
                Dim row As AccBalanceReportRow = dsMain.AccBalanceReport.DefaultView(i).Row
                Dim row2 As AccBalanceReportRow = dsMain.AccBalanceReport.DefaultView(i + 1).Row
                If row.AccCode.Trim = row2.AccCode.Trim Then
                    row.Credit += row2.Credit
                    row.Debit += row2.Debit
                    row.FirstDebit += row2.FirstDebit
                    row.FirstCredit += row2.FirstCredit
                    ' The remainder is computed from the opening and period figures together. For
                    ' example, Credit 100 + FirstCredit 50 = 150 against Debit 30 + FirstDebit 20
                    ' = 50 gives RemCredit 100 and RemDebit 0.
                    If row.Credit + row.FirstCredit > row.Debit + row.FirstDebit Then
                        row.RemCredit = row.Credit + row.FirstCredit - row.Debit - row.FirstDebit
                        row.RemDebit = 0
                    Else
                        row.RemDebit = row.Debit + row.FirstDebit - row.Credit - row.FirstCredit
                        row.RemCredit = 0
                    End If
                    dsMain.AccBalanceReport.RemoveAccBalanceReportRow(row2)
                    count -= 1
                Else
                    ' i moves on only when the codes differ, so a run of three equal codes folds
                    ' into its first row over two passes.
                    i += 1
                End If
            Loop
            ' When the global standard-balance setting is on, every row whose Level is above 1 is
            ' removed, leaving only the first tier.
            If AccTools.SharedData.AppConfig.Global.StandardBalancReport Then
                Dim bRowsDelete() As AccBalanceReportRow = dsMain.AccBalanceReport.Select("Level > 1")
                If bRowsDelete IsNot Nothing Then
                    For Each bR As AccBalanceReportRow In bRowsDelete
                        dsMain.AccBalanceReport.RemoveAccBalanceReportRow(bR)
                    Next
                End If
            End If


            ' Turns notifications, indexes and constraints back on. If the loaded rows break a
            ' table constraint, this is where the exception is thrown.
            dsMain.AccBalanceReport.EndLoadData()
            ' Moves the grid's position to its last row once loading is done.
            grdMainNoAutoSize.MoveLast()
        End With
    End Sub

End Class
