' Builds a combined report of cheques, cash transfers and paya transfers from the filters chosen
' on a ChequePanel, and prints it. FillData is the entry point: it appends rows from each enabled
' source into the same AccChequeReport table, then shortens dates and sorts the result. The cheque
' methods build SQL WHERE text from the panel controls and load it through FindByFilter. They also
' read unpaired rows through FindByFilterFree into a scratch dataset, where rows are filtered,
' matched in adjacent pairs and copied across. The cash and paya methods query through CashInOut
' and PayaInOut and split their comma-separated account strings into columns. DoPrint only reads
' what the dataset already holds, so filling must come first.
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports System.Data.SqlClient
Imports AccWinData.dsDoc
Imports AccWinData.dsReports
Imports System.ComponentModel


Public Class ChequeReport
    ''' <summary>
    ''' Shows the PrinterOptions dialog and builds five header strings from the panel, then passes
    ''' them with the dialog itself to ChequePrint.ShowReport so the report can read the remaining
    ''' options. HasSelect only decides which print-range radio button starts checked.
    ''' </summary>
    Public Shared Sub DoPrint(ByVal ds As AccWinData.dsReports, ByVal HasSelect As Boolean, ByVal PanelForm As ChequePanel, ByVal RepTitle As String)
        Dim f As New PrinterOptions
        f.cbUseAlternate.Enabled = True
        With f
            ' Only A4 portrait is offered; the other two paper layouts are disabled and A4
            ' portrait is preselected.
            .rbA3Portrait.Enabled = False
            .rbA4Landscape.Enabled = False
            .rbA4Portrait.Enabled = True
            .rbA4Portrait.IsChecked = True
            .gbPrintRegion.Enabled = True
            .gbSortOn.Enabled = True
            .cbMultiLine.Enabled = True
            .cbUseAlternate.Enabled = True
            If HasSelect Then
                .rbPrintSelected.IsChecked = True
            Else
                .rbPrintAll.IsChecked = True
            End If
            ' Cancelling the dialog returns before any ChequePrint is created, so nothing is shown
            ' or printed.
            If .ShowDialog <> DialogResult.OK Then Exit Sub
        End With
        Dim rp As New ChequePrint
        Dim rph1, rph2, rph3, rph4, rph5 As String
        With PanelForm
            ' The account header pair comes from the selected account row's Title and Code
            ' columns. With no account selected, both lines get the same fixed all-accounts text.
            If .acAccount.SelectedRow IsNot Nothing Then
                rph1 = "نـام حساب:" & .acAccount.SelectedRow("Title")
                rph5 = "كـد حساب:" & .acAccount.SelectedRow("Code")
            Else
                rph1 = "نـام حساب:" & "همه حساب‌ها"
                rph5 = "كـد حساب:" & "همه حساب‌ها"
            End If
            ' The title gets a suffix for the cashed, uncashed or returned status filter. When
            ' rbShowAll is checked no branch matches and the title stays as passed.
            rph2 = RepTitle
            If .rbShowCashed.IsChecked Then
                rph2 += "(وصول شده)"
            ElseIf .rbShowUnCashed.IsChecked Then
                rph2 += "(وصول نـشده)"
            ElseIf .rbShowReturned.IsChecked Then
                rph2 += "(برگشتی/عودتی)"
            End If
            ' Both dates are formatted with the company's calendar setting (TarikhShamsi) and its
            ' century setting (TarikhBaGharn), using "/" as separator, so the header matches how
            ' dates appear elsewhere.
            rph3 = "از تاریخ: " & .txtDateFrom.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
            rph4 = "تا تاریخ: " & .txtDateTo.DateValue.Value(AppConfig.Company.TarikhShamsi, False, Not AppConfig.Company.TarikhBaGharn, "/")
            ' Only the default sort option sets the view sort here; with any other option the view
            ' keeps whatever sort it already had, such as the one FillData sets.
            If f.rbSortAsDefault.IsChecked Then
                ds.AccChequeReport.DefaultView.Sort = "ChequeDate, ChequeNo"
            End If
            ' The rbShowAll flag is passed separately from the title so the report can tell when
            ' no status filter was applied.
            rp.ShowReport(rph2, ds.AccChequeReport, rph3, rph4, rph1, rph5, f, .rbShowAll.IsChecked)
        End With
    End Sub
    ''' <summary>
    ''' Loads incoming cheques into ds using two filters. filter2 drives the main view and gets
    ''' every restriction. filter3 drives the free view and starts as a copy of the date part only,
    ''' so the cost center, project and status clauses never reach it. After loading, free rows that
    ''' pass the checks below are copied into ds as extra rows.
    ''' </summary>
    Private Shared Sub FillDataChequeIn(ByVal ds As AccWinData.dsReports, ByVal PanelForm As ChequePanel)
        With PanelForm
            Dim filter2 As String = String.Empty
            Dim filter3 As String = String.Empty

            ' Both bounds are sent as invariant-culture text converted with SQL style 111
            ' (yyyy/mm/dd). The upper bound appends a fixed end-of-day time so cheques dated on
            ' the to-date itself are included.
            If PanelForm.rbDateRange.IsChecked Then
                filter2 = " ChequeDate >=  Convert(datetime,'" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" &
                    " AND ChequeDate <= Convert(datetime,'" & .txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59.99", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            Else
                ' With no date range, "1=1" gives every later " AND ..." clause a left operand, so
                ' the clauses can always be appended without checking for an empty filter.
                filter2 = " 1=1 "
            End If
            filter3 = filter2
            ' These defaults match null or any value above -1, so they restrict nothing unless
            ' changed below. Either way they are appended only when the matching feature is
            ' enabled in AppConfig.
            Dim fcc = "CostCenter is null OR  CostCenter > -1"
            Dim fpr = "Project is null OR Project > -1"
            If AppConfig.DefDocument.ShowCostCenter Then
                ' rbCostCenterDar keeps rows with a positive CostCenter; rbCostCenterNaDar keeps
                ' rows with null or zero. Otherwise a From selection alone matches its single ID,
                ' and a From and To pair becomes an IN list of the IDs FindCostCenterIDs returns
                ' for that code range. With no From selected, the default stays.
                If .rbCostCenterDar.Checked Then
                    fcc = "CostCenter > 0"
                ElseIf .rbCostCenterNaDar.Checked Then
                    fcc = "CostCenter is NULL OR CostCenter = 0"
                Else
                    If .acCostCenterFrom.SelectedRow IsNot Nothing Then
                        If .acCostCenterTo.SelectedRow Is Nothing Then
                            fcc = "CostCenter = " & .acCostCenterFrom.SelectedRow("ID")
                        Else
                            fcc = "CostCenter in (" & FindCostCenterIDs(.acCostCenterFrom.SelectedRow("Code"), .acCostCenterTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            ' Same three-way choice as for cost centers, applied to the Project column with
            ' FindProjectIDs for ranges.
            If AppConfig.DefDocument.ShowProject Then
                If .rbProjectDar.Checked Then
                    fpr = "Project > 0"
                ElseIf .rbProjectNaDar.Checked Then
                    fpr = "Project is null OR Project = 0"
                Else
                    If .acProjectFrom.SelectedRow IsNot Nothing Then
                        If .acProjectTo.SelectedRow Is Nothing Then
                            fpr = "Project = " & .acProjectFrom.SelectedRow("ID")
                        Else
                            fpr = "Project in (" & FindProjectIDs(.acProjectFrom.SelectedRow("Code"), .acProjectTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            ' The clause is appended with no leading space; it follows either " 1=1 " or the
            ' closing parenthesis of the date clause.
            If AppConfig.DefDocument.ShowCostCenter Then filter2 &= "AND (" & fcc & ")"
            If AppConfig.DefDocument.ShowProject Then filter2 &= "AND (" & fpr & ")"
            ' The account filter depends on the level picked. For a Total-level selection, TotalID
            ' always matches and each deeper level is added only when its ID is positive. For
            ' example, TotalID 5, ControlID 12 and DetailID1 0 give " AND DebitTotalID=5 AND
            ' DebitControlID=12". Control and detail selections match one column against the
            ' selected row's ID.
            If .acAccount.SelectedRow IsNot Nothing Then
                Select Case .acAccount.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            filter2 &= " AND DebitTotalID=" & .TotalID
                            If .ControlID > 0 Then filter2 &= " AND DebitControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter2 &= " AND DebitDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter2 &= " AND DebitDetailID2=" & .DetailID2
                            ' The same debit clauses go into filter3, so free-view rows obey the
                            ' account selection as well.
                            filter3 &= " AND DebitTotalID=" & .TotalID
                            If .ControlID > 0 Then filter3 &= " AND DebitControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter3 &= " AND DebitDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter3 &= " AND DebitDetailID2=" & .DetailID2
                        End With
                    Case AccSellectType.Control
                        filter2 &= " AND DebitControlID=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitControlID=" & CType(.acAccount.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail1
                        filter2 &= " AND DebitDetailID1=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitDetailID1=" & CType(.acAccount.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail2
                        filter2 &= " AND DebitDetailID2=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitDetailID2=" & CType(.acAccount.SelectedRow("ID"), Long)
                End Select

            End If
            ' For the receiver, the main view matches either the Owner or the Person column at
            ' each level, while the free-view filter again matches the Debit columns.
            If .acReciver.SelectedRow IsNot Nothing Then
                Select Case .acReciver.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acReciver.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            filter2 &= " AND (OwnerTotalID=" & .TotalID & " OR PersonTotalID=" & .TotalID & ")"
                            If .ControlID > 0 Then filter2 &= " AND (OwnerControlID=" & .ControlID & " OR PersonControlID=" & .ControlID & ")"
                            If .DetailID1 > 0 Then filter2 &= " AND (OwnerDetailID1=" & .DetailID1 & " OR PersonDetailID1=" & .DetailID1 & ")"
                            If .DetailID2 > 0 Then filter2 &= " AND (OwnerDetailID2=" & .DetailID2 & " OR PersonDetailID2=" & .DetailID2 & ")"
                            filter3 &= " AND DebitTotalID=" & .TotalID
                            If .ControlID > 0 Then filter3 &= " AND DebitControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter3 &= " AND DebitDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter3 &= " AND DebitDetailID2=" & .DetailID2
                        End With
                    Case AccSellectType.Control
                        filter2 &= " AND (OwnerControlID=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonControlID=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitControlID=" & CType(.acReciver.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail1
                        filter2 &= " AND (OwnerDetailID1=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonDetailID1=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitDetailID1=" & CType(.acReciver.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail2
                        filter2 &= " AND (OwnerDetailID2=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonDetailID2=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitDetailID2=" & CType(.acReciver.SelectedRow("ID"), Long)

                End Select

            End If
            ' Status codes used here: 1 for cashed, 0 or 4 for uncashed, 3 for returned. The
            ' show-all option adds no status clause.
            If .rbShowCashed.IsChecked Then
                filter2 &= " AND Status=1"
            ElseIf .rbShowUnCashed.IsChecked Then
                filter2 &= " AND (Status=0 OR Status=4)"
            ElseIf .rbShowReturned.IsChecked Then
                filter2 &= " AND Status=3"
            End If
            ' False selects the incoming-cheque view in FindByFilter.
            FindByFilter(filter2, ds, False)
            ' A separate dataset lets free rows be deleted and paired without disturbing rows
            ' already in ds. Only the survivors are copied over at the end.
            Dim ds1 As New AccWinData.dsReports
            filter3 &= " AND CashDocItemID=1"
            ' Returned cheques come only from the main view, so the whole free-row pass is skipped
            ' for that choice.
            If Not .rbShowReturned.IsChecked Then
                FindByFilterFree(filter3, ds1)
                ' Sorting by date and number is what puts rows for the same cheque next to each
                ' other, which the pairing loop below relies on.
                ds1.AccChequeReport.DefaultView.Sort = "ChequeDate, ChequeNo"
                Dim iindex = 0
                ' Keeps only rows whose debit account resolves through FindAccListRow to a row
                ' with Type 1. A deleted row drops out of the DefaultView, which by default shows
                ' only current rows. The next row then slides into the same index, so the index
                ' advances only when a row is kept.
                While iindex < ds1.AccChequeReport.DefaultView.Count
                    With CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                        Dim r1 = FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                        If r1 IsNot Nothing AndAlso r1.Type = 1 Then iindex += 1 Else .Delete()
                    End With
                End While
                ' Pairs each row with its next neighbour when ChequeDatePer, ChequeNo and
                ' ChequeValue all match. For rows A and B matching and C alone: under uncashed, A
                ' and B are both deleted and the index returns to 0, where C now sits. Otherwise A
                ' takes B's cash document data and credit account, A's status becomes 1, and B is
                ' deleted. An unmatched row is deleted only when the cashed filter is on.
                iindex = 0
                While iindex < ds1.AccChequeReport.DefaultView.Count
                    Dim r As AccWinData.dsReports.AccChequeReportRow = CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                    Dim r1 As AccWinData.dsReports.AccChequeReportRow = Nothing
                    iindex += 1
                    If iindex < ds1.AccChequeReport.DefaultView.Count Then
                        r1 = CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                        If r.ChequeDatePer = r1.ChequeDatePer AndAlso r.ChequeNo = r1.ChequeNo AndAlso r.ChequeValue = r1.ChequeValue Then
                            If .rbShowUnCashed.IsChecked Then
                                r.Delete()
                                ' Stepping back one position offsets the increment above, because
                                ' r and r1 both leave the view and the next unread row moves to
                                ' r's old index.
                                iindex -= 1
                            Else
                                ' The matching row's document and debit account become this
                                ' cheque's cash document and credit side, and status 1 marks it as
                                ' cashed.
                                r.CashDocItemID = r1.DocItemID
                                r.CashDocNumber = r1.DocNumber
                                r.CashItemDescription = r1.ItemDescription
                                r.CreditTotalID = r1.DebitTotalID
                                r.CreditControlID = r1.DebitControlID
                                r.CreditDetailID1 = r1.DebitDetailID1
                                r.CreditDetailID2 = r1.DebitDetailID2
                                r.Status = 1
                            End If
                            r1.Delete()
                        Else
                            If .rbShowCashed.IsChecked Then
                                ' Deleting r shifts r1 into r's index, so stepping back makes r1
                                ' the next row examined instead of skipping it.
                                iindex -= 1
                                r.Delete()
                            End If
                        End If
                    Else
                        ' The last row has no neighbour to match, so it counts as unpaired.
                        If .rbShowCashed.IsChecked Then
                            r.Delete()
                        End If
                    End If
                    ' Each surviving row is copied into ds with its ID raised by 10,000,000, for
                    ' example 42 becomes 10000042, so the copies carry IDs distinct from their
                    ' free-view values.
                    If r.RowState <> DataRowState.Deleted Then
                        With r
                            r1 = ds.AccChequeReport.NewAccChequeReportRow
                            r1.ItemArray = r.ItemArray
                            With r1
                                .ID += 10000000
                            End With
                            ds.AccChequeReport.AddAccChequeReportRow(r1)
                        End With
                    End If
                End While
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads outgoing cheques the same way as the incoming version, with these differences. The
    ''' account selection matches the Credit columns of the main view, and the receiver matches the
    ''' plain or the Person account columns. The main rows come from the outgoing view. Free rows
    ''' must have CashDocItemID 0 and a debit account of Type 0.
    ''' </summary>
    Public Shared Sub FillDataChequeOut(ByVal ds As AccWinData.dsReports, ByVal PanelForm As ChequePanel)
        With PanelForm
            Dim filter2 As String = String.Empty
            Dim filter3 As String = String.Empty
            If .rbDateRange.IsChecked Then
                filter2 = " ChequeDate >=  Convert(datetime,'" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" &
                    " AND ChequeDate <= Convert(datetime,'" & .txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59.99", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            Else
                filter2 = " 1=1 "
            End If
            filter3 = filter2
            Dim fcc = "CostCenter is null OR  CostCenter > -1"
            Dim fpr = "Project is null OR Project > -1"
            If AppConfig.DefDocument.ShowCostCenter Then
                If .rbCostCenterDar.Checked Then
                    fcc = "CostCenter > 0"
                ElseIf .rbCostCenterNaDar.Checked Then
                    fcc = "CostCenter is NULL OR CostCenter = 0"
                Else
                    If .acCostCenterFrom.SelectedRow IsNot Nothing Then
                        If .acCostCenterTo.SelectedRow Is Nothing Then
                            fcc = "CostCenter = " & .acCostCenterFrom.SelectedRow("ID")
                        Else
                            fcc = "CostCenter in (" & FindCostCenterIDs(.acCostCenterFrom.SelectedRow("Code"), .acCostCenterTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowProject Then
                If .rbProjectDar.Checked Then
                    fpr = "Project > 0"
                ElseIf .rbProjectNaDar.Checked Then
                    fpr = "Project is null OR Project = 0"
                Else
                    If .acProjectFrom.SelectedRow IsNot Nothing Then
                        If .acProjectTo.SelectedRow Is Nothing Then
                            fpr = "Project = " & .acProjectFrom.SelectedRow("ID")
                        Else
                            fpr = "Project in (" & FindProjectIDs(.acProjectFrom.SelectedRow("Code"), .acProjectTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowCostCenter Then filter2 &= "AND (" & fcc & ")"
            If AppConfig.DefDocument.ShowProject Then filter2 &= "AND (" & fpr & ")"
            If .acAccount.SelectedRow IsNot Nothing Then
                Select Case .acAccount.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            ' For outgoing cheques the chosen account is on the credit side of the
                            ' main view, while the free-view filter still uses the debit columns.
                            filter2 &= " AND CreditTotalID=" & .TotalID
                            If .ControlID > 0 Then filter2 &= " AND CreditControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter2 &= " AND CreditDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter2 &= " AND CreditDetailID2=" & .DetailID2
                            filter3 &= " AND DebitTotalID=" & .TotalID
                            If .ControlID > 0 Then filter3 &= " AND DebitControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter3 &= " AND DebitDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter3 &= " AND DebitDetailID2=" & .DetailID2
                        End With
                    Case AccSellectType.Control
                        filter2 &= " AND CreditControlID=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitControlID=" & CType(.acAccount.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail1
                        filter2 &= " AND CreditDetailID1=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitDetailID1=" & CType(.acAccount.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail2
                        filter2 &= " AND CreditDetailID2=" & CType(.acAccount.SelectedRow("ID"), Long)
                        filter3 &= " AND DebitDetailID2=" & CType(.acAccount.SelectedRow("ID"), Long)
                End Select

            End If
            If .acReciver.SelectedRow IsNot Nothing Then
                Select Case .acReciver.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acReciver.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            ' The receiver matches either the row's own TotalID/ControlID/DetailID
                            ' columns or the Person columns, with each deeper level added only
                            ' when positive.
                            filter2 &= " AND (TotalID=" & .TotalID & " OR PersonTotalID=" & .TotalID & ")"
                            If .ControlID > 0 Then filter2 &= " AND (ControlID=" & .ControlID & " OR PersonControlID=" & .ControlID & ")"
                            If .DetailID1 > 0 Then filter2 &= " AND (DetailID1=" & .DetailID1 & " OR PersonDetailID1=" & .DetailID1 & ")"
                            If .DetailID2 > 0 Then filter2 &= " AND (DetailID2=" & .DetailID2 & " OR PersonDetailID2=" & .DetailID2 & ")"
                            filter3 &= " AND DebitTotalID=" & .TotalID
                            If .ControlID > 0 Then filter3 &= " AND DebitControlID=" & .ControlID
                            If .DetailID1 > 0 Then filter3 &= " AND DebitDetailID1=" & .DetailID1
                            If .DetailID2 > 0 Then filter3 &= " AND DebitDetailID2=" & .DetailID2
                        End With
                    Case AccSellectType.Control
                        filter2 &= " AND (ControlID=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonControlID=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitControlID=" & CType(.acReciver.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail1
                        filter2 &= " AND (DetailID1=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonDetailID1=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitDetailID1=" & CType(.acReciver.SelectedRow("ID"), Long)
                    Case AccSellectType.Detail2
                        filter2 &= " AND (DetailID2=" & CType(.acReciver.SelectedRow("ID"), Long) & " OR PersonDetailID2=" & CType(.acReciver.SelectedRow("ID"), Long) & ")"
                        filter3 &= " AND DebitDetailID2=" & CType(.acReciver.SelectedRow("ID"), Long)

                End Select

            End If
            If .rbShowCashed.IsChecked Then
                filter2 &= " AND Status=1"
            ElseIf .rbShowUnCashed.IsChecked Then
                filter2 &= " AND (Status=0 OR Status=4)"
            ElseIf .rbShowReturned.IsChecked Then
                filter2 &= " AND Status=3"
            End If

            ' True selects the outgoing-cheque view in FindByFilter.
            FindByFilter(filter2, ds, True)

            Dim ds1 As New AccWinData.dsReports
            ' The free-row pass below mirrors the incoming version, including the index
            ' arithmetic; only this CashDocItemID value and the account Type checked differ.
            filter3 &= " AND CashDocItemID=0"
            If Not .rbShowReturned.IsChecked Then
                FindByFilterFree(filter3, ds1)
                ds1.AccChequeReport.DefaultView.Sort = "ChequeDate, ChequeNo"
                Dim iindex = 0
                While iindex < ds1.AccChequeReport.DefaultView.Count
                    With CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                        Dim r1 = FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                        ' Outgoing free rows are kept only when their debit account resolves to
                        ' Type 0, the counterpart of the Type 1 check for incoming cheques.
                        If r1 IsNot Nothing AndAlso r1.Type = 0 Then iindex += 1 Else .Delete()
                    End With
                End While
                iindex = 0
                While iindex < ds1.AccChequeReport.DefaultView.Count
                    Dim r As AccWinData.dsReports.AccChequeReportRow = CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                    Dim r1 As AccWinData.dsReports.AccChequeReportRow = Nothing
                    iindex += 1
                    If iindex < ds1.AccChequeReport.DefaultView.Count Then
                        r1 = CType(ds1.AccChequeReport.DefaultView(iindex).Row, AccWinData.dsReports.AccChequeReportRow)
                        If r.ChequeDatePer = r1.ChequeDatePer AndAlso r.ChequeNo = r1.ChequeNo AndAlso r.ChequeValue = r1.ChequeValue Then
                            If .rbShowUnCashed.IsChecked Then
                                r.Delete()
                                iindex -= 1
                            Else
                                r.CashDocItemID = r1.DocItemID
                                r.CashDocNumber = r1.DocNumber
                                r.CashItemDescription = r1.ItemDescription
                                r.CreditTotalID = r1.DebitTotalID
                                r.CreditControlID = r1.DebitControlID
                                r.CreditDetailID1 = r1.DebitDetailID1
                                r.CreditDetailID2 = r1.DebitDetailID2
                                r.Status = 1
                            End If
                            r1.Delete()
                        Else
                            If .rbShowCashed.IsChecked Then
                                iindex -= 1
                                r.Delete()
                            End If
                        End If
                    Else
                        If .rbShowCashed.IsChecked Then
                            r.Delete()
                        End If
                    End If
                    If r.RowState <> DataRowState.Deleted Then
                        With r
                            r1 = ds.AccChequeReport.NewAccChequeReportRow
                            r1.ItemArray = r.ItemArray
                            With r1
                                .ID += 10000000
                            End With
                            ds.AccChequeReport.AddAccChequeReportRow(r1)
                        End With
                    End If
                End While
            End If
        End With
    End Sub

    ''' <summary>
    ''' Appends cash transfers to ds. It builds a filter over the cash list, queries it through
    ''' CashInOut, and maps each returned row into a report row. acDebit and acCredit hold four
    ''' comma-separated account IDs (total, control, detail1, detail2), and the account filters
    ''' match on that text.
    ''' </summary>
    Public Shared Sub FillDataCash(ByVal ds As AccWinData.dsReports, ByVal PanelForm As ChequePanel)
        With PanelForm
            Dim fil = String.Empty
            ' With neither direction enabled, nothing is read; with both, "1=1" keeps every type.
            ' Otherwise Type 1 or Type 2 picks the single enabled direction, and its clause also
            ' serves as the left operand for later " AND " clauses.
            If Not PanelForm.CashIn And Not PanelForm.CashOut Then Exit Sub
            If PanelForm.CashIn And PanelForm.CashOut Then
                fil = "1=1"
            ElseIf PanelForm.CashIn Then
                fil = "Type=1"
            ElseIf PanelForm.CashOut Then
                fil = "Type=2"
            End If
            ' Cash rows are filtered on FormDate, using the same from and end-of-day bounds as the
            ' cheque queries.
            If PanelForm.rbDateRange.IsChecked Then
                fil &= " AND FormDate >=  Convert(datetime,'" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" &
                    " AND FormDate <= Convert(datetime,'" & .txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59.99", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            End If

            Dim fcc = "CostCenter is null OR  CostCenter > -1"
            Dim fpr = "Project is null OR Project > -1"
            If AppConfig.DefDocument.ShowCostCenter Then
                If .rbCostCenterDar.Checked Then
                    fcc = "CostCenter > 0"
                ElseIf .rbCostCenterNaDar.Checked Then
                    fcc = "CostCenter is NULL OR CostCenter = 0"
                Else
                    If .acCostCenterFrom.SelectedRow IsNot Nothing Then
                        If .acCostCenterTo.SelectedRow Is Nothing Then
                            fcc = "CostCenter = " & .acCostCenterFrom.SelectedRow("ID")
                        Else
                            fcc = "CostCenter in (" & FindCostCenterIDs(.acCostCenterFrom.SelectedRow("Code"), .acCostCenterTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowProject Then
                If .rbProjectDar.Checked Then
                    fpr = "Project > 0"
                ElseIf .rbProjectNaDar.Checked Then
                    fpr = "Project is null OR Project = 0"
                Else
                    If .acProjectFrom.SelectedRow IsNot Nothing Then
                        If .acProjectTo.SelectedRow Is Nothing Then
                            fpr = "Project = " & .acProjectFrom.SelectedRow("ID")
                        Else
                            fpr = "Project in (" & FindProjectIDs(.acProjectFrom.SelectedRow("Code"), .acProjectTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowCostCenter Then fil &= "AND (" & fcc & ")"
            If AppConfig.DefDocument.ShowProject Then fil &= "AND (" & fpr & ")"

            ' A Total-level selection becomes a prefix match on acCredit. For example, TotalID 5
            ' and ControlID 12 give "acCredit like '5,12,%'". Control, Detail1 and Detail2
            ' selections instead match the ID in the second, third or fourth comma-separated
            ' position.
            If .acAccount.SelectedRow IsNot Nothing Then
                Select Case .acAccount.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            fil &= " AND acCredit like '" & .TotalID & ","
                            If .ControlID > 0 Then fil &= .ControlID & ","
                            If .DetailID1 > 0 Then fil &= .DetailID1 & ","
                            If .DetailID2 > 0 Then fil &= .DetailID2
                            fil &= "%'"
                        End With
                    Case AccSellectType.Control
                        fil &= " AND acCredit like '%," & CType(.acAccount.SelectedRow("ID"), Long) & ",%,%'"
                    Case AccSellectType.Detail1
                        fil &= " AND acCredit like '%,%," & CType(.acAccount.SelectedRow("ID"), Long) & ",%'"
                    Case AccSellectType.Detail2
                        fil &= " AND acCredit like '%,%,%," & CType(.acAccount.SelectedRow("ID"), Long) & "'"
                End Select

            End If

            ' Same pattern-matching as above, applied to the receiver against acDebit.
            If .acReciver.SelectedRow IsNot Nothing Then
                Select Case .acReciver.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acReciver.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            fil &= " AND acDebit like '" & .TotalID & ","
                            If .ControlID > 0 Then fil &= .ControlID & ","
                            If .DetailID1 > 0 Then fil &= .DetailID1 & ","
                            If .DetailID2 > 0 Then fil &= .DetailID2
                            fil &= "%'"
                        End With
                    Case AccSellectType.Control
                        fil &= " AND acDebit like '%," & CType(.acReciver.SelectedRow("ID"), Long) & ",%,%'"
                    Case AccSellectType.Detail1
                        fil &= " AND acDebit like '%,%," & CType(.acReciver.SelectedRow("ID"), Long) & ",%'"
                    Case AccSellectType.Detail2
                        fil &= " AND acDebit like '%,%,%," & CType(.acReciver.SelectedRow("ID"), Long) & "'"
                End Select

            End If

            ' Both the table adapter object and the temporary dataset are disposed when the block
            ' ends. Only the added report rows outlive it.
            Using tcash As New CashInOut
                Using dstemp As New AccWinData.dsDoc
                    tcash.FillByFilter(dstemp, fil)
                    For Each rv As viwCashInOutListRow In dstemp.viwCashInOutList
                        ' The row is filled by position, so argument order must follow the typed
                        ' table's columns. The debit parts are passed twice, and rv.Type + 3 turns
                        ' cash types 1 and 2 into 4 and 5 in that column. Each account string
                        ' needs at least four numeric parts, or the Split index or CLng throws.
                        With ds.AccChequeReport.AddAccChequeReportRow(
                            CLng(rv.acDebit.Split(",")(0)), CLng(rv.acDebit.Split(",")(1)),
                            CLng(rv.acDebit.Split(",")(2)), CLng(rv.acDebit.Split(",")(3)),
                            CLng(rv.acCredit.Split(",")(0)), CLng(rv.acCredit.Split(",")(1)),
                            CLng(rv.acCredit.Split(",")(2)), CLng(rv.acCredit.Split(",")(3)),
                            rv.DocNumber, 0, "", "", rv.CashNumber, rv.FormDate, rv.Value, rv.Description,
                            0, Nothing, 0, 0, rv.UpdateDate,
                            rv.Updater, rv.Selected, rv.FormDatePer, 0, 0, rv.ID, Nothing, rv.DocDescription, String.Empty,
                            rv.CostCenter, rv.Project, "", "", "", "", "", "", "", "", Now, "",
                            rv.UpdateDate, "", CLng(rv.acDebit.Split(",")(0)), CLng(rv.acDebit.Split(",")(1)),
                            CLng(rv.acDebit.Split(",")(2)), CLng(rv.acDebit.Split(",")(3)), rv.Type + 3,
                            Nothing, Nothing, Nothing, Nothing, "", "", "", Nothing, 0, False, Nothing, 0, Nothing, 0, rv.CostCenterTitle, rv.ProjectTitle, rv.TypeTitle)
                            ' Both color columns are left null on every added cash row.
                            .SetForeColorNull()
                            .SetBackColorNull()
                        End With
                    Next
                End Using
            End Using

        End With
    End Sub
    ''' <summary>
    ''' Appends paya transfers with the same filter building and row mapping as FillDataCash, but
    ''' queries through PayaInOut. Here the type offset is 5, giving 6 and 7; the row also carries
    ''' AccFrom and AccTo, and an empty type title.
    ''' </summary>
    Public Shared Sub FillDataPaya(ByVal ds As AccWinData.dsReports, ByVal PanelForm As ChequePanel)
        With PanelForm
            Dim fil = String.Empty
            ' The same enable logic as for cash, driven by the PayaIn and PayaOut flags.
            If Not PanelForm.PayaIn And Not PanelForm.PayaOut Then Exit Sub
            If PanelForm.PayaIn And PanelForm.PayaOut Then
                fil = "1=1"
            ElseIf PanelForm.PayaIn Then
                fil = "Type=1"
            ElseIf PanelForm.PayaOut Then
                fil = "Type=2"
            End If
            If PanelForm.rbDateRange.IsChecked Then
                fil &= " AND FormDate >=  Convert(datetime,'" & .txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)" &
                    " AND FormDate <= Convert(datetime,'" & .txtDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd 23:59.99", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
            End If

            Dim fcc = "CostCenter is null OR  CostCenter > -1"
            Dim fpr = "Project is null OR Project > -1"
            If AppConfig.DefDocument.ShowCostCenter Then
                If .rbCostCenterDar.Checked Then
                    fcc = "CostCenter > 0"
                ElseIf .rbCostCenterNaDar.Checked Then
                    fcc = "CostCenter is NULL OR CostCenter = 0"
                Else
                    If .acCostCenterFrom.SelectedRow IsNot Nothing Then
                        If .acCostCenterTo.SelectedRow Is Nothing Then
                            fcc = "CostCenter = " & .acCostCenterFrom.SelectedRow("ID")
                        Else
                            fcc = "CostCenter in (" & FindCostCenterIDs(.acCostCenterFrom.SelectedRow("Code"), .acCostCenterTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowProject Then
                If .rbProjectDar.Checked Then
                    fpr = "Project > 0"
                ElseIf .rbProjectNaDar.Checked Then
                    fpr = "Project is null OR Project = 0"
                Else
                    If .acProjectFrom.SelectedRow IsNot Nothing Then
                        If .acProjectTo.SelectedRow Is Nothing Then
                            fpr = "Project = " & .acProjectFrom.SelectedRow("ID")
                        Else
                            fpr = "Project in (" & FindProjectIDs(.acProjectFrom.SelectedRow("Code"), .acProjectTo.SelectedRow("Code")) & ")"
                        End If
                    End If
                End If
            End If
            If AppConfig.DefDocument.ShowCostCenter Then fil &= "AND (" & fcc & ")"
            If AppConfig.DefDocument.ShowProject Then fil &= "AND (" & fpr & ")"

            ' Account and receiver selections match the comma-separated acCredit and acDebit text
            ' exactly as in FillDataCash.
            If .acAccount.SelectedRow IsNot Nothing Then
                Select Case .acAccount.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            fil &= " AND acCredit like '" & .TotalID & ","
                            If .ControlID > 0 Then fil &= .ControlID & ","
                            If .DetailID1 > 0 Then fil &= .DetailID1 & ","
                            If .DetailID2 > 0 Then fil &= .DetailID2
                            fil &= "%'"
                        End With
                    Case AccSellectType.Control
                        fil &= " AND acCredit like '%," & CType(.acAccount.SelectedRow("ID"), Long) & ",%,%'"
                    Case AccSellectType.Detail1
                        fil &= " AND acCredit like '%,%," & CType(.acAccount.SelectedRow("ID"), Long) & ",%'"
                    Case AccSellectType.Detail2
                        fil &= " AND acCredit like '%,%,%," & CType(.acAccount.SelectedRow("ID"), Long) & "'"
                End Select

            End If

            If .acReciver.SelectedRow IsNot Nothing Then
                Select Case .acReciver.SellectType
                    Case AccSellectType.Total
                        With DirectCast(.acReciver.SelectedRow, AccWinData.dsAccounts.AccListRow)
                            fil &= " AND acDebit like '" & .TotalID & ","
                            If .ControlID > 0 Then fil &= .ControlID & ","
                            If .DetailID1 > 0 Then fil &= .DetailID1 & ","
                            If .DetailID2 > 0 Then fil &= .DetailID2
                            fil &= "%'"
                        End With
                    Case AccSellectType.Control
                        fil &= " AND acDebit like '%," & CType(.acReciver.SelectedRow("ID"), Long) & ",%,%'"
                    Case AccSellectType.Detail1
                        fil &= " AND acDebit like '%,%," & CType(.acReciver.SelectedRow("ID"), Long) & ",%'"
                    Case AccSellectType.Detail2
                        fil &= " AND acDebit like '%,%,%," & CType(.acReciver.SelectedRow("ID"), Long) & "'"
                End Select

            End If

            Using tcash As New PayaInOut
                Using dstemp As New AccWinData.dsDoc
                    tcash.FillByFilter(dstemp, fil)
                    For Each rv As viwPayaInOutListRow In dstemp.viwPayaInOutList
                        ' The positional mapping matches FillDataCash, except for the type offset
                        ' and the AccFrom/AccTo values.
                        With ds.AccChequeReport.AddAccChequeReportRow(
                            CLng(rv.acDebit.Split(",")(0)), CLng(rv.acDebit.Split(",")(1)),
                            CLng(rv.acDebit.Split(",")(2)), CLng(rv.acDebit.Split(",")(3)),
                            CLng(rv.acCredit.Split(",")(0)), CLng(rv.acCredit.Split(",")(1)),
                            CLng(rv.acCredit.Split(",")(2)), CLng(rv.acCredit.Split(",")(3)),
                            rv.DocNumber, 0, "", "", rv.CashNumber, rv.FormDate, rv.Value, rv.Description,
                            0, Nothing, 0, 0, rv.UpdateDate,
                            rv.Updater, rv.Selected, rv.FormDatePer, 0, 0, rv.ID, Nothing, rv.DocDescription, String.Empty,
                            rv.CostCenter, rv.Project, "", "", "", "", "", "", "", "", Now, "",
                            rv.UpdateDate, "", CLng(rv.acDebit.Split(",")(0)), CLng(rv.acDebit.Split(",")(1)),
                            CLng(rv.acDebit.Split(",")(2)), CLng(rv.acDebit.Split(",")(3)), rv.Type + 5,
                            Nothing, Nothing, Nothing, Nothing, rv.AccFrom, rv.AccTo, "", Nothing, 0, False, Nothing, 0, Nothing, 0, rv.CostCenterTitle, rv.ProjectTitle, String.Empty)
                            ' Both color columns are left null on every added paya row.
                            .SetForeColorNull()
                            .SetBackColorNull()
                        End With
                    Next
                End Using
            End Using

        End With
    End Sub

    ''' <summary>
    ''' Appends rows from each enabled source in a fixed order: outgoing cheques, incoming cheques,
    ''' cash, then paya. ds is never cleared here, so rows already present remain. The final sort is
    ''' what lets DoPrint's default order and the on-screen order agree.
    ''' </summary>
    Public Shared Sub FillData(ByVal ds As AccWinData.dsReports, ByVal PanelForm As ChequePanel)
        With PanelForm
            If .ChequeOut Then
                FillDataChequeOut(ds, PanelForm)
            End If
            If .ChequeIn Then
                FillDataChequeIn(ds, PanelForm)
            End If
            If .CashOut OrElse .CashIn Then
                FillDataCash(ds, PanelForm)
            End If
            If .PayaOut OrElse .PayaIn Then
                FillDataPaya(ds, PanelForm)
            End If
            ' When dates are shown without the century, every 10-character ChequeDatePer loses its
            ' first two characters, leaving 8. This covers rows from all four sources; values of
            ' any other length are left as is.
            If Not AppConfig.Company.TarikhBaGharn Then
                For Each r As AccWinData.dsReports.AccChequeReportRow In ds.AccChequeReport
                    If r.ChequeDatePer.Length = 10 Then
                        r.ChequeDatePer = r.ChequeDatePer.Substring(2)
                    End If
                Next
            End If
            ds.AccChequeReport.DefaultView.Sort = "ChequeDate, ChequeNo"
        End With
    End Sub

    ''' <summary>
    ''' Appends free-view rows matching Filter to ds, tagging each with a literal Type of 3.
    ''' Constraint checking is turned off on ds so rows that break the typed schema's constraints
    ''' load without throwing. With OverwriteChanges, a loaded row whose primary key already exists
    ''' replaces that row's values.
    ''' </summary>
    Public Shared Sub FindByFilterFree(ByVal Filter As String, ByVal ds As AccWinData.dsReports)
        Dim mcon As New SqlCommand("", MainConnection)
        mcon.CommandTimeout = mcon.Connection.ConnectionTimeout
        ' Any open state on the shared connection is closed first so Open starts cleanly. The
        ' Finally block closes the connection again even when the query or the load fails.
        If mcon.Connection.State = ConnectionState.Open Then mcon.Connection.Close()
        mcon.Connection.Open()
        Try
            ds.EnforceConstraints = False
            mcon.CommandText = "SELECT *, 3 as Type FROM ViewChequeFreeReport with(NoLock) Where " & Filter
            ds.AccChequeReport.Load(mcon.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            mcon.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Appends main-view cheque rows to ds, where Type True reads the outgoing view tagged 1 and
    ''' False the incoming view tagged 2. Rows with cheque number 0 are always excluded. The
    ''' connection handling matches FindByFilterFree, but constraint checking on ds is not changed
    ''' here.
    ''' </summary>
    Public Shared Sub FindByFilter(ByVal Filter As String, ByVal ds As AccWinData.dsReports, ByVal [Type] As Boolean)
        Dim mcon As New SqlCommand("", MainConnection)
        mcon.CommandTimeout = mcon.Connection.ConnectionTimeout
        If mcon.Connection.State = ConnectionState.Open Then mcon.Connection.Close()
        mcon.Connection.Open()
        Try
            If [Type] Then
                mcon.CommandText = "SELECT *, 1 as type FROM ViewChequeOutReport with(NoLock) Where chequeNo<>0 and " & Filter
            Else
                mcon.CommandText = "SELECT *, 2 as Type FROM ViewChequeInReport with(NoLock) Where chequeNo<>0 and " & Filter
            End If
            ds.AccChequeReport.Load(mcon.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            mcon.Connection.Close()
        End Try

    End Sub

End Class
