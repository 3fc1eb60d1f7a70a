' Builds the rows of an account balance report by querying each checked data source and appending
' every result to one shared table. LoadBalanceData first turns the cost-center and project
' selections into filter text. Then, for each checked box in pnlList, it opens that box's
' connection, loads its account list and runs the daBalanceReport adapter, plus
' daBalanceReportInitial when cb6Col is checked. It runs them either once for a selected account
' or once per parent account of the level chosen by [type]. After each per-parent query it stamps
' the new rows with a running group number and a level, so they sit under the header rows it
' inserts. Finally it sorts the table by AccCode, folds rows that share a code into one, and
' returns the last level it used.
Imports AccData
Imports AccWin.AccTools
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine
Imports DorraTia
Imports CrystalDecisions.ReportSource
Imports Telerik.WinControls.UI

Partial Public Class BalancePanel
    Inherits BaseFormRad

#Region "Shared Methods"
    ''' <summary>
    ''' Fills dt with balance rows from every checked source and returns the level used for
    ''' stamping. dt is never cleared here, so rows already in it when the call starts stay and take
    ''' part in the final merge. dtInitial is cleared before each fill of the initial adapter, so on
    ''' return it holds only the rows of the last initial query that ran.
    ''' </summary>
    Private Function LoadBalanceData(ByRef dt As dsReports.AccBalanceReportDataTable,
                                     ByRef dtInitial As dsReports.AccBalanceReportDataTable) As Integer
        Dim dsAcc As New dsAccounts
        Dim cn As SqlClient.SqlConnection
        ' Level stamped on freshly filled rows. It starts at 1 and only the JozeSevom and
        ' JozeChaharom walks raise it. It is declared outside the source loop, so once raised it
        ' stays raised for later sources and is what the function returns.
        Dim level As Integer = 1
        ' Default filter texts, sent whenever the matching feature is off in the configuration or
        ' nothing is picked. They reach the query only as the text values of @CostCenterFilter and
        ' @ProjectFilter; nothing is filtered in this method.
        Dim CostCenterFilter As String = "CostCenter > -1"
        Dim ProjectFilter As String = "Project > -1"
        ' The radio buttons take precedence over the range pickers: rbCostCenterDar gives
        ' "CostCenter > 0", rbCostCenterNaDar gives "CostCenter = 0", and only when neither is
        ' checked is the From/To pair read.
        If SharedData.AppConfig.DefDocument.ShowCostCenter Then
            If rbCostCenterDar.IsChecked Then
                CostCenterFilter = "CostCenter > 0"
            ElseIf rbCostCenterNaDar.IsChecked Then
                CostCenterFilter = "CostCenter = 0"
            Else
                ' A To row without a From row is ignored and the default text stays. With only a
                ' From row the filter is an equality on its ID; for example an ID of 7 gives
                ' "CostCenter = 7".
                If Not acCostCenterFrom.SelectedRow Is Nothing Then
                    If acCostCenterTo.SelectedRow Is Nothing Then
                        CostCenterFilter = "CostCenter = " & acCostCenterFrom.SelectedRow("ID")
                    Else
                        ' With both rows picked, their codes go to SharedData.FindCostCenterIDs
                        ' and whatever list it returns is wrapped in an in (...) clause.
                        CostCenterFilter = "CostCenter in (" & SharedData.FindCostCenterIDs(CType(acCostCenterFrom.SelectedRow("Code"), String),
                                                                                           CType(acCostCenterTo.SelectedRow("Code"), String)) & ")"
                    End If
                End If
            End If
        End If
        ' Same precedence as the cost-center block: the two project radio buttons first, then the
        ' From/To range, producing "Project = ID" or "Project in (...)".
        If SharedData.AppConfig.DefDocument.ShowProject Then
            If rbProjectDar.IsChecked Then
                ProjectFilter = "Project > 0"
            ElseIf rbProjectNaDar.IsChecked Then
                ProjectFilter = "Project = 0"
            Else
                If Not acProjectFrom.SelectedRow Is Nothing Then
                    If acProjectTo.SelectedRow Is Nothing Then
                        ProjectFilter = "Project = " & acProjectFrom.SelectedRow("ID")
                    Else
                        ProjectFilter = "Project in (" & SharedData.FindProjectIDs(CType(acProjectFrom.SelectedRow("Code"), String),
                                                                                           CType(acProjectTo.SelectedRow("Code"), String)) & ")"
                    End If
                End If
            End If
        End If

        ' BeginLoadData suspends notifications, index upkeep and constraints on dt for all the
        ' fills and removals that follow. EndLoadData at the end turns them back on, and any
        ' constraint broken meanwhile surfaces there.
        dt.BeginLoadData()
        ' Each checkbox in pnlList stands for one data source, identified by its Tag. Every
        ' checked one adds its rows to the same dt, so a code present in several sources yields
        ' several rows, which the merge after the loop folds together.
        For Each chkObj As CheckBox In pnlList.Controls
            If chkObj.Checked Then
                Try
                    ' The whole body for one source sits in a Try. A failure on one connection is
                    ' shown through azExceptionShow and the loop moves on to the next checked
                    ' source, keeping whatever rows that source already added to dt.
                    cn = PublicValues.GetConnection(chkObj.Tag)
                    ' dsAcc is created once before the loop and loaded here for each source. Its
                    ' account rows drive both the lookup of the selected account and the
                    ' per-parent walks below.
                    Accounts.LoadAccList(dsAcc, cn, False, False)
                    Dim currAcc As dsAccounts.AccListRow
                    ' When an account is picked in acAccount, its code is looked up in this
                    ' source's list. currAcc then supplies the IDs and code that narrow the query
                    ' to that account.
                    If Not acAccount.SelectedRow Is Nothing Then
                        ' The filter stays set on the view afterwards, which is why the JozeSevom
                        ' walk clears it before iterating the view.
                        dsAcc.AccList.DefaultView.RowFilter = "Code='" & acAccount.SelectedRow("Code") & "'"
                        If dsAcc.AccList.DefaultView.Count > 0 Then
                            currAcc = CType(dsAcc.AccList.DefaultView(0).Row, dsAccounts.AccListRow)
                        Else
                            ' A source that does not contain the selected code is reported in a
                            ' message that includes the checkbox text. It is then skipped through
                            ' Continue For, so it adds no rows.
                            DalsaTor.Show("اطلاعات " & chkObj.Text & vbCrLf & vbCrLf & "حساب با كد داده شده یافت نشد. چشم پوشی گردید.", "خطا در تولید گزارش")
                            Continue For
                        End If
                    Else
                        currAcc = Nothing
                    End If

                    ' Both adapters are pointed at this source's connection before any fill.
                    daBalanceReport.SelectCommand.Connection = cn
                    daBalanceReportInitial.SelectCommand.Connection = cn
                    ' All four key parameters are reset on both adapters, so values set for the
                    ' previous source or account never carry into this one. The branches below
                    ' overwrite only the keys their level needs; for example the JozeDovom walk
                    ' runs with @ControlID and @DetailID still 0.
                    daBalanceReport.SelectCommand.Parameters("@TotalID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                    daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = 0
                    daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                    daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty

                    ' Single-query path, taken for JozeAvval or for any level when an account was
                    ' selected. Otherwise, with no account and a deeper level, the else branch
                    ' walks the account list and runs one query per parent account.
                    If [type] = AccTypes.BookType.JozeAvval OrElse Not currAcc Is Nothing Then
                        ' Each deeper level adds one more ID from currAcc: JozeDovom sends
                        ' TotalID, JozeSevom adds ControlID and JozeChaharom adds DetailID1. All
                        ' three send the account's code as @ParentCode. JozeAvval keeps every key
                        ' at its reset value even when an account is selected.
                        Select Case [type]
                            Case AccTypes.BookType.JozeAvval
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                            Case AccTypes.BookType.JozeDovom
                                daBalanceReport.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                            Case AccTypes.BookType.JozeSevom
                                daBalanceReport.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReport.SelectCommand.Parameters("@ControlID").Value = currAcc("ControlID")
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = currAcc("ControlID")
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                            Case AccTypes.BookType.JozeChaharom
                                daBalanceReport.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReport.SelectCommand.Parameters("@ControlID").Value = currAcc("ControlID")
                                ' The detail key comes from the DetailID1 column of the selected
                                ' account.
                                daBalanceReport.SelectCommand.Parameters("@DetailID").Value = currAcc("DetailID1")
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = currAcc("TotalID")
                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = currAcc("ControlID")
                                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = currAcc("DetailID1")
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = currAcc("Code")
                        End Select
                        ' Filters and the sell-factor value are set after the Select Case because
                        ' every level needs them.
                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                        ' @SellFactorSellBuyType gets SellFactorSellBuyType() only when the
                        ' cbLengerShowSellFactor setting is Checked; otherwise it gets an empty
                        ' string. The same choice is repeated before every fill below.
                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                        Else
                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                        End If
                        ' The single-query result goes straight into dt, and on this path no
                        ' ReportCount or Level stamping follows.
                        daBalanceReport.Fill(dt)
                        ' With the six-column option the initial-balance query runs with the same
                        ' keys, and its rows are passed with dt to BalanceShow.CombineTables.
                        If Me.cb6Col.IsChecked Then
                            dtInitial.Clear()
                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                            daBalanceReportInitial.Fill(dtInitial)
                            BalanceShow.CombineTables(dt, dtInitial)
                        End If
                    Else
                        ' currReportCount numbers the groups of this source, starting from 1. Each
                        ' group's header row and the rows filled for that group get the same
                        ' number.
                        Dim currReportCount As Short = 0
                        ' InitialTbl is a per-source table of parent-level rows, and header rows
                        ' copy their amounts from it.
                        Dim InitialTbl As New dsReports.AccBalanceReportDataTable
                        Dim tempInitialTbl As New dsReports.AccBalanceReportDataTable
                        Select Case [type]
                            ' JozeDovom walk. The top-level query fills InitialTbl first. Then
                            ' each total account (ControlID = 0) gets a header row and one query
                            ' for its children.
                            Case AccTypes.BookType.JozeDovom
                                InitialTbl.Clear()
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                    daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                Else
                                    daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                End If
                                ' With @ParentCode empty and all IDs 0 this is the same top-level
                                ' query as JozeAvval. Its rows go to InitialTbl, not dt, to serve
                                ' as header amounts.
                                daBalanceReport.Fill(InitialTbl)
                                ' On this top-level pass the initial rows are passed to
                                ' CombineTables together with InitialTbl rather than dt.
                                If Me.cb6Col.IsChecked Then
                                    dtInitial.Clear()
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                    daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                    daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                    daBalanceReportInitial.Fill(dtInitial)
                                    BalanceShow.CombineTables(InitialTbl, dtInitial)
                                End If
                                ' Iterates the account table itself, so the RowFilter left on the
                                ' default view has no effect here. Rows with ControlID = 0 are the
                                ' total accounts.
                                For Each accRow As dsAccounts.AccListRow In dsAcc.AccList
                                    If accRow.ControlID = 0 Then
                                        currReportCount += 1
                                        daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                        ' The code has the two characters named in the Replace
                                        ' calls removed and is trimmed before it is sent as
                                        ' @ParentCode.
                                        daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim

                                        ' Header rows are added only when StandardBalancReport is
                                        ' off. Each header carries currReportCount and level 2 and
                                        ' has its colours set to null.
                                        If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                            ' Only the first match is used. For a total account
                                            ' with TotalID 12 and code "1" the select text is
                                            ' AccID=12 AND AccCode='1'. When nothing matches, a
                                            ' zero row with the account's TotalID, title and code
                                            ' is added instead.
                                            Dim _arr = CType(InitialTbl.Select("AccID=" & accRow.TotalID & " AND AccCode='" & accRow.Code.Trim & "'"), dsReports.AccBalanceReportRow())
                                            If _arr.Length > 0 Then
                                                With _arr(0)
                                                    Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(.Debit, .Credit, .RemDebit, .RemCredit, .AccID, .Title, .Selected, .AccCode, currReportCount, 2, .FirstDebit, .FirstCredit, 0, 0)
                                                    _AccBalanceReportRow.SetForeColorNull()
                                                    _AccBalanceReportRow.SetBackColorNull()
                                                End With
                                            Else
                                                Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(0D, 0D, 0D, 0D, accRow.TotalID, accRow.Title, False, accRow.Code, currReportCount, 2, 0, 0D, 0, 0)
                                                _AccBalanceReportRow.SetForeColorNull()
                                                _AccBalanceReportRow.SetBackColorNull()
                                            End If
                                        End If

                                        ' Filter and sell-factor parameters are set again before
                                        ' every fill, as on every path.
                                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                        Else
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                        End If
                                        ' The children of this total account are appended to dt.
                                        ' Rows whose ReportCount is zero or less after the fill
                                        ' are what the stamping loops treat as belonging to this
                                        ' group.
                                        daBalanceReport.Fill(dt)
                                        ' For the six-column option the initial adapter runs for
                                        ' the same total account and its rows are passed with dt
                                        ' to CombineTables. dtInitial is cleared first, so it
                                        ' holds only this account's rows when the second stamping
                                        ' loop runs.
                                        If Me.cb6Col.IsChecked Then
                                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim
                                            dtInitial.Clear()
                                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                            daBalanceReportInitial.Fill(dtInitial)
                                            BalanceShow.CombineTables(dt, dtInitial)
                                        End If
                                        ' Stamping pass. Any row whose ReportCount is still 0 or
                                        ' less gets currReportCount and the current level. A row
                                        ' stamped by an earlier group keeps its number; if its
                                        ' level is below the current one and Common.IsAccountLeaf
                                        ' accepts its code, only its level is raised. Here level
                                        ' is 1, so no row is ever raised, and the level-2 headers
                                        ' stay as added.
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dt
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                        ' The same stamping is applied to dtInitial, which at this
                                        ' point holds only the rows of the latest initial query.
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dtInitial
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                    End If
                                Next

                            ' The JozeSevom walk runs in two passes. The first fills InitialTbl
                            ' with the top-level rows and then, for each total account, its
                            ' children, so InitialTbl ends up holding amounts for both total and
                            ' control accounts. The second pass builds the header rows from that
                            ' table and queries dt only for control accounts.
                            Case AccTypes.BookType.JozeSevom
                                InitialTbl.Clear()
                                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                    daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                Else
                                    daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                End If
                                daBalanceReport.Fill(InitialTbl)
                                If Me.cb6Col.IsChecked Then
                                    daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                                    dtInitial.Clear()
                                    daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                    daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                    daBalanceReportInitial.Fill(dtInitial)
                                    BalanceShow.CombineTables(InitialTbl, dtInitial)
                                End If
                                ' First pass: @ControlID stays at its reset value 0 and every
                                ' result goes into InitialTbl, so nothing is written to dt yet.
                                For Each accRow As dsAccounts.AccListRow In dsAcc.AccList
                                    If accRow.ControlID = 0 Then
                                        daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                        daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim

                                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                        Else
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                        End If
                                        ' The total account's children pile up in InitialTbl next
                                        ' to the top-level rows filled above.
                                        daBalanceReport.Fill(InitialTbl)
                                        If Me.cb6Col.IsChecked Then
                                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim
                                            dtInitial.Clear()
                                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                            daBalanceReportInitial.Fill(dtInitial)
                                            BalanceShow.CombineTables(InitialTbl, dtInitial)
                                        End If
                                    End If
                                Next
                                ' From here rows filled into dt are stamped at level 3, and
                                ' headers for total accounts are added with level - 2, which is 1.
                                level = 3
                                ' The header pass walks this company's dsAcc. Sorting by Code
                                ' numbers the groups in code order. RowFilter is cleared so
                                ' that a filter left on the view does not hide accounts.
                                dsAcc.AccList.DefaultView.Sort = "Code"
                                dsAcc.AccList.DefaultView.RowFilter = String.Empty
                                For Each drv As DataRowView In dsAcc.AccList.DefaultView
                                    Dim accRow As dsAccounts.AccListRow = CType(drv.Row, dsAccounts.AccListRow)
                                    ' A total account only adds a header and runs the stamping
                                    ' loops; no query runs for it in this pass. Because the view
                                    ' is sorted by Code, group numbers are handed out in code
                                    ' order.
                                    If accRow.ControlID = 0 Then
                                        currReportCount += 1
                                        If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                            ' The header takes its amounts from the InitialTbl row
                                            ' that matches the account's TotalID and code. When
                                            ' nothing matches, a zero row with the account's title
                                            ' and code is added instead.
                                            Dim _arr = CType(InitialTbl.Select("AccID=" & accRow.TotalID & " AND AccCode='" & accRow.Code & "'"), dsReports.AccBalanceReportRow())
                                            If _arr.Length > 0 Then
                                                With _arr(0)
                                                    Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(.Debit, .Credit, .RemDebit, .RemCredit, .AccID, .Title, .Selected, .AccCode, currReportCount, CShort(level - 2), .FirstDebit, .FirstCredit, 0, 0)
                                                    _AccBalanceReportRow.SetForeColorNull()
                                                    _AccBalanceReportRow.SetBackColorNull()
                                                End With
                                            Else
                                                Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(0D, 0D, 0D, 0D, accRow.TotalID, accRow.Title, False, accRow.Code, currReportCount, CShort(level - 2), 0, 0D, 0, 0)
                                                _AccBalanceReportRow.SetForeColorNull()
                                                _AccBalanceReportRow.SetBackColorNull()
                                            End If
                                        End If
                                        ' No query ran for a total account, so this pass mostly
                                        ' stamps rows left unclaimed. It also raises to level 3
                                        ' any earlier-stamped row, the level-1 headers included,
                                        ' whose code IsAccountLeaf accepts.
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dt
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dtInitial
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                    ElseIf accRow.ControlID > 0 AndAlso accRow.DetailID1 = 0 Then
                                        ' Control accounts (ControlID > 0 with DetailID1 = 0) get
                                        ' their own group. The header is looked up in InitialTbl
                                        ' by ControlID and trimmed code, and one query then
                                        ' fetches the account's children by TotalID, ControlID and
                                        ' code.
                                        currReportCount += 1
                                        daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                        daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                        daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim

                                        If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                            Dim _arr = CType(InitialTbl.Select("AccID=" & accRow.ControlID & " AND AccCode='" & accRow.Code.Trim & "'"), dsReports.AccBalanceReportRow())
                                            If _arr.Length > 0 Then
                                                With _arr(0)
                                                    Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(.Debit, .Credit, .RemDebit, .RemCredit, .AccID, .Title, .Selected, .AccCode, currReportCount, AccTypes.BookType.JozeChaharom, .FirstDebit, .FirstCredit, 0, 0)
                                                    _AccBalanceReportRow.SetForeColorNull()
                                                    _AccBalanceReportRow.SetBackColorNull()
                                                End With
                                            Else
                                                Dim _AccBalanceReportRow = dt.AddAccBalanceReportRow(0D, 0D, 0D, 0D, accRow.ControlID, accRow.Title, False, accRow.Code, currReportCount, AccTypes.BookType.JozeSevom, 0, 0D, 0, 0)
                                                _AccBalanceReportRow.SetForeColorNull()
                                                _AccBalanceReportRow.SetBackColorNull()
                                            End If
                                        End If
                                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                        Else
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                        End If
                                        ' The control account's children go into dt, and the
                                        ' stamping loops then give them this group's number and
                                        ' level 3.
                                        daBalanceReport.Fill(dt)
                                        If Me.cb6Col.IsChecked Then
                                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.Replace("‪", "").Replace("‫", "").Trim
                                            dtInitial.Clear()
                                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                            daBalanceReportInitial.Fill(dtInitial)
                                            BalanceShow.CombineTables(dt, dtInitial)
                                        End If
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dt
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dtInitial
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            ElseIf balanceRow.Level < level Then
                                                If Common.IsAccountLeaf(balanceRow.AccCode) Then
                                                    balanceRow.Level = level
                                                End If
                                            End If
                                        Next
                                    End If
                                Next

                            ' JozeChaharom walk: each account with DetailID1 > 0 and DetailID2 = 0
                            ' is a detail parent. Its children are queried twice: once into
                            ' InitialTbl to total a placeholder header, and once into dt for the
                            ' report rows.
                            Case AccTypes.BookType.JozeChaharom
                                'Fill Detail Parents
                                level = 4
                                For Each accRow As dsAccounts.AccListRow In dsAcc.AccList
                                    If accRow.DetailID1 > 0 AndAlso accRow.DetailID2 = 0 Then
                                        ' The count rises once for every detail parent, including
                                        ' parents later dropped for having no rows, so group
                                        ' numbers can skip values.
                                        currReportCount += CShort(1)
                                        daBalanceReport.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                        daBalanceReport.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                        daBalanceReport.SelectCommand.Parameters("@DetailID").Value = accRow.DetailID1
                                        daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.ToString.Replace("‪", "").Replace("‫", "").Trim
                                        ' InitialTbl is cleared for each parent so the sums below
                                        ' cover only this parent's children.
                                        InitialTbl.Clear()
                                        Dim emptyParentRow As dsReports.AccBalanceReportRow = Nothing
                                        If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                            ' Placeholder header with AccID 0, ReportCount 0 and
                                            ' level 4, added only when StandardBalancReport is
                                            ' off. Because its ReportCount is 0, the stamping loop
                                            ' after the dt fill gives it this group's number.
                                            emptyParentRow = dt.AddAccBalanceReportRow(0D, 0D, 0D, 0D, 0, accRow.Title, False, accRow.Code, CType(0, Short), CType(4, Short), 0, 0D, 0, 0)
                                            emptyParentRow.SetForeColorNull()
                                            emptyParentRow.SetBackColorNull()
                                        End If
                                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                        Else
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                        End If
                                        ' Uses the same keys as the later dt fill. These rows are
                                        ' read only to total the placeholder header.
                                        daBalanceReport.Fill(InitialTbl)
                                        If Me.cb6Col.IsChecked Then
                                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = accRow.TotalID
                                            daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = accRow.ControlID
                                            daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = accRow.DetailID1
                                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = accRow.Code.ToString.Replace("‪", "").Replace("‫", "").Trim
                                            dtInitial.Clear()
                                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                            daBalanceReportInitial.Fill(dtInitial)
                                            BalanceShow.CombineTables(InitialTbl, dtInitial)
                                        End If


                                        If Not emptyParentRow Is Nothing Then
                                            ' Credit and Debit are summed over InitialTbl, and the
                                            ' remainder goes to the larger side. For example
                                            ' credits 300 and debits 1000 give RemDebit 700 and
                                            ' RemCredit 0. Equal sums fall to the else branch and
                                            ' leave both remainders at 0.
                                            If InitialTbl.Count > 0 Then
                                                For Each _row As dsReports.AccBalanceReportRow In InitialTbl
                                                    emptyParentRow.Credit += _row.Credit
                                                    emptyParentRow.Debit += _row.Debit
                                                Next
                                                If emptyParentRow.Credit > emptyParentRow.Debit Then
                                                    emptyParentRow.RemDebit = 0
                                                    emptyParentRow.RemCredit = emptyParentRow.Credit - emptyParentRow.Debit
                                                Else
                                                    emptyParentRow.RemDebit = emptyParentRow.Debit - emptyParentRow.Credit
                                                    emptyParentRow.RemCredit = 0
                                                End If
                                            Else
                                                ' A parent with no child rows loses its placeholder
                                                ' and skips its dt query, so it leaves nothing in
                                                ' the report. With StandardBalancReport on there is
                                                ' no placeholder, and the query runs regardless.
                                                dt.RemoveAccBalanceReportRow(emptyParentRow)
                                                Continue For
                                            End If
                                        End If


                                        ' The dt fill reuses the keys set for the InitialTbl fill
                                        ' above; only the filters and the sell-factor value are
                                        ' set again.
                                        daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                        daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                        If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                                        Else
                                            daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                                        End If
                                        daBalanceReport.Fill(dt)
                                        ' The initial adapter still holds the keys set for this
                                        ' parent in the block above, so only its filters are set
                                        ' before the fill.
                                        If Me.cb6Col.IsChecked Then
                                            dtInitial.Clear()
                                            daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = CostCenterFilter
                                            daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = ProjectFilter
                                            daBalanceReportInitial.Fill(dtInitial)
                                            BalanceShow.CombineTables(dt, dtInitial)
                                        End If
                                        ' At this level stamping only claims rows with ReportCount
                                        ' 0 or less, the placeholder among them. Rows stamped
                                        ' earlier are never raised.
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dt
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            End If
                                        Next
                                        For Each balanceRow As dsReports.AccBalanceReportRow In dtInitial
                                            If balanceRow.ReportCount <= 0 Then
                                                balanceRow.ReportCount = currReportCount
                                                balanceRow.Level = level
                                            End If
                                        Next
                                    End If
                                Next
                        End Select
                    End If
                    ' The two removals below act on the whole of dt, so they also reach rows added
                    ' for earlier sources.
                    dt.DefaultView.Sort = "AccCode"
                    'Remove empty rows
                    If Not cbShowAll.IsChecked Then
                        ' Unless cbShowAll is checked, rows whose Credit, Debit, FirstCredit and
                        ' FirstDebit are all zero are dropped. The matches are collected by Select
                        ' first, so removing them does not disturb the enumeration.
                        For Each _r As dsReports.AccBalanceReportRow In CType(dt.Select("Credit=0 AND Debit=0 AND FirstCredit=0 AND FirstDebit=0"), dsReports.AccBalanceReportRow())
                            dt.Rows.Remove(_r)
                        Next
                    End If
                    ' For each account of this source whose RemSumCredit is null, the whole
                    ' subtree is removed: every dt row whose AccCode starts with that code. Code
                    ' 101, for example, removes both 101 and 10105.
                    Dim rows = CType(dsAcc.AccList.Select("RemSumCredit is Null"), dsAccounts.AccListRow())
                    If rows.Length > 0 Then
                        For Each row In rows
                            For Each _r As dsReports.AccBalanceReportRow In dt.Select("AccCode Like '" & row.Code & "%'")
                                dt.Rows.Remove(_r)
                            Next
                        Next
                    End If
                Catch ex As Exception
                    ' The exception is shown and not rethrown. The loop then continues with the
                    ' next source, and the function still runs the merge and returns normally.
                    azExceptionShow.Show(ex, "", "")
                End Try
            End If
        Next
        ' Sorting after all sources puts rows with the same code next to each other, which the
        ' merge below relies on.
        dt.DefaultView.Sort = "AccCode"

        'Jam Radif Hay Kari Monqateh Bedeh Borde
        Dim cnt As Integer = dt.DefaultView.Count - 1
        ' The merge of adjacent duplicates starts here. cnt is the index of the last row, so an
        ' empty or one-row table skips the loop.
        Dim i As Integer = 0
        While i < cnt
            Dim CurrRow As dsReports.AccBalanceReportRow = CType(dt.DefaultView(i).Row, dsReports.AccBalanceReportRow)
            Dim NextRow As dsReports.AccBalanceReportRow = CType(dt.DefaultView(i + 1).Row, dsReports.AccBalanceReportRow)
            ' When two neighbours share a trimmed code, their Credit and Debit are added into the
            ' first and the second is removed. FirstDebit, FirstCredit and the other columns of
            ' the first row stay as they were.
            If CurrRow.AccCode.Trim = NextRow.AccCode.Trim Then
                CurrRow.Credit += NextRow.Credit
                CurrRow.Debit += NextRow.Debit
                ' The remainder is recomputed from the merged sums. For example, rows for 101 with
                ' Debit 500/Credit 200 and Debit 100/Credit 600 become one row with Debit 600,
                ' Credit 800, RemCredit 200 and RemDebit 0.
                If CurrRow.Credit > CurrRow.Debit Then
                    CurrRow.RemCredit = CurrRow.Credit - CurrRow.Debit
                    CurrRow.RemDebit = 0
                Else
                    CurrRow.RemDebit = CurrRow.Debit - CurrRow.Credit
                    CurrRow.RemCredit = 0
                End If
                ' Removing the row shrinks the sorted view, so cnt drops by one and i stays put. A
                ' third row with the same code is then merged into the same CurrRow.
                dt.RemoveAccBalanceReportRow(NextRow)
                cnt -= 1
            Else
                ' i advances only when the codes differ.
                i += 1
            End If
        End While

        ' Constraints and indexes on dt are turned back on only after all fills, removals and
        ' merges are done.
        dt.EndLoadData()
        ' The level is 1 after the single-query and JozeDovom paths. It is 3 or 4 once a JozeSevom
        ' or JozeChaharom walk has run on any checked source, because level is never reset between
        ' sources.
        Return level
    End Function

#End Region


End Class
