' Prints a balance report. The click handler first shows a print-options dialog, then builds
' cost-center and project filter strings, caption lines and date captions from the panel's
' controls, and finally passes one AccBalanceReport table to BalancePrint.ShowReport. If the
' button sits on a BalanceShow form, the rows already loaded in that form's dsMain are printed
' unchanged. Otherwise the rows are fetched again through the form's two adapters, daBalanceReport
' for period figures and daBalanceReportInitial for opening figures. When no account is chosen
' below the top level, the hierarchy is built account by account from the shared account list,
' adding header rows and stamping group numbers and levels onto the fetched rows.
Imports AccWin.AccTools, DorraTia
Imports AccWinData
Imports Telerik.WinControls.UI
Partial Public Class BalancePanel
    Inherits BaseFormRad

    ''' <summary>
    ''' Serves this panel and any BalanceShow form that shows it. The handler casts sender to
    ''' RadButton throughout and uses FindForm to tell the two cases apart. Nothing is loaded,
    ''' filtered or printed unless the options dialog returns OK, so every side effect below follows
    ''' a confirmed dialog.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The dialog is set up before it is shown. Its choices reach ShowReport as the whole
        ' dialog object, so the report reads paper, region and layout options from it directly.
        Dim qDlg As New AccTools.PrinterOptions
        ' In six-column mode A4 portrait cannot be picked, which is why orientation setting 1
        ' switches to landscape when cb6Col is checked.
        If cb6Col.IsChecked Then qDlg.rbA4Portrait.Enabled = False
        ' The stored orientation setting decides the preselected paper: 1 gives A4 portrait (A4
        ' landscape in six-column mode), 2 gives A4 landscape and 3 gives A3 portrait. Any other
        ' value leaves the dialog's own default untouched.
        Select Case AccTools.AccToolsSettings.ReportPaperOrient
            Case 1
                If cb6Col.IsChecked Then
                    qDlg.rbA4Landscape.IsChecked = True
                Else
                    qDlg.rbA4Portrait.IsChecked = True
                End If
            Case 2
                qDlg.rbA4Landscape.IsChecked = True
            Case 3
                qDlg.rbA3Portrait.IsChecked = True
        End Select

        ' The print-region group is enabled only when printing from a BalanceShow form, because
        ' only that form has a grid whose rows can be selected. On this panel the region buttons
        ' stay as the dialog sets them.
        If CType(sender, RadButton).FindForm().GetType Is GetType(BalanceShow) Then
            qDlg.gbPrintRegion.Enabled = True
            ' A visible selection-sum panel on BalanceShow is taken as the sign that grid rows are
            ' selected, so "print selected" is preselected. Otherwise "print all" is preselected.
            ' The user can still change either before confirming.
            If CType(CType(sender, RadButton).FindForm, BalanceShow).pnlSelectionSum.Visible Then
                qDlg.rbPrintSelected.IsChecked = True
            Else
                qDlg.rbPrintAll.IsChecked = True
            End If
        End If

        qDlg.cbUseAlternate.Enabled = True
        qDlg.cbMultiLine.Enabled = True
        ' Cancelling leaves here, before any adapter parameter, filter string or shared account
        ' view is changed.
        If qDlg.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' FRep receives the finished table and all captions in a single ShowReport call at the end
        ' of whichever path runs.
        Dim FRep As New BalancePrint
        Dim Title As String = ""
        Dim DateFrom As String
        Dim DateTo As String
        Dim CustomTitle1 As String
        Dim AccCode As String
        ' With these defaults any row whose ID is zero or above passes, so no cost-center or
        ' project restriction applies. The strings travel to the query as text through
        ' @CostCenterFilter and @ProjectFilter, so every branch below builds an expression of the
        ' same shape, such as "CostCenter = 12" or "CostCenter in (...)".
        Dim qCostFilter As String = "CostCenter > -1"
        Dim qProjectFilter As String = "Project > -1"

        ' Cost-center filtering is considered only when the company configuration shows cost
        ' centers; otherwise the default above stays. rbCostCenterDar keeps rows with a cost
        ' center (ID above 0) and rbCostCenterNaDar keeps rows without one (ID 0). Either choice
        ' takes precedence over the From/To boxes.
        If AccTools.SharedData.AppConfig.DefDocument.ShowCostCenter Then
            If rbCostCenterDar.IsChecked Then
                qCostFilter = "CostCenter > 0"
            ElseIf rbCostCenterNaDar.IsChecked Then
                qCostFilter = "CostCenter = 0"
            Else
                ' With only the From box filled, the filter matches that one ID; for example, ID
                ' 12 gives "CostCenter = 12". With both boxes filled, FindCostCenterIDs turns the
                ' From and To codes into the ID list placed inside "in (...)". If From is empty,
                ' the default stays even when a To value is picked.
                If acCostCenterFrom.SelectedRow IsNot Nothing Then
                    If acCostCenterTo.SelectedRow Is Nothing Then
                        qCostFilter = "CostCenter = " & acCostCenterFrom.SelectedRow("ID")
                    Else
                        ' The range is resolved from the two codes, not from the IDs, so the list
                        ' contains whatever FindCostCenterIDs returns for that code span.
                        qCostFilter = "CostCenter in (" & AccTools.SharedData.FindCostCenterIDs(acCostCenterFrom.SelectedRow("Code"), acCostCenterTo.SelectedRow("Code")) & ")"
                    End If
                End If
            End If
        End If
        ' The project filter follows the same rules as the cost-center filter, gated by the
        ' ShowProject setting and the rbProjectDar/rbProjectNaDar buttons.
        If AccTools.SharedData.AppConfig.DefDocument.ShowProject Then
            If rbProjectDar.IsChecked Then
                qProjectFilter = "Project > 0"
            ElseIf rbProjectNaDar.IsChecked Then
                qProjectFilter = "Project = 0"
            Else
                If acProjectFrom.SelectedRow IsNot Nothing Then
                    If acProjectTo.SelectedRow Is Nothing Then
                        qProjectFilter = "Project = " & acProjectFrom.SelectedRow("ID")
                    Else
                        ' As with cost centers, a project range is turned into an ID list from the
                        ' two chosen codes.
                        qProjectFilter = "Project in (" & AccTools.SharedData.FindProjectIDs(acProjectFrom.SelectedRow("Code"), acProjectTo.SelectedRow("Code")) & ")"
                    End If
                End If
            End If
        End If
        ' Without a chosen account, the name and code captions start empty. The Select below may
        ' still put a label in front of them, so a printed caption can be a label with nothing
        ' after it.
        If acAccount.SelectedRow IsNot Nothing Then
            CustomTitle1 = acAccount.SelectedRow("Title")
            AccCode = acAccount.SelectedRow("Code")
        Else
            CustomTitle1 = String.Empty
            AccCode = String.Empty
        End If

        ' BkTarazKol keeps the labels unprefixed. Any other value leaves Title empty.
        Select Case type
            ' At the top level the captions stay as they are. For the three lower levels the
            ' chosen account is the parent whose children are listed, so a fixed caption is put in
            ' front of its name and code, and a level-specific report title is chosen.
            Case AccTypes.BookType.BkTarazKol
                Title = "تـــراز دفتـــر كـــــــــل"
            Case AccTypes.BookType.BkTarazMo
                CustomTitle1 = "نـام حساب كــل:" & CustomTitle1
                AccCode = "كـد حساب كــل:" & AccCode
                Title = "تـــراز دفتـــر مـعـیـــــن"
            Case AccTypes.BookType.BkTarazTa
                CustomTitle1 = "نـام حساب معین:" & CustomTitle1
                AccCode = "كـد حساب معین:" & AccCode
                Title = "تـــراز دفتـــر تفصیلـــی"
            Case AccTypes.BookType.BkTarazTaInTa
                CustomTitle1 = "نـام حساب تفصیلی:" & CustomTitle1
                AccCode = "كـد حساب تفصیلی:" & AccCode
                Title = "تـراز دفتـر تفصیلی در تفصیلی"
        End Select

        ' A range caption is appended only when both ends are chosen and their texts differ. When
        ' both show the same text, or only From is chosen, just the From text is appended. The
        ' label word comes from the company's configured cost-center name, and this caption
        ' follows the account name on the same line.
        If acCostCenterFrom.SelectedRow IsNot Nothing AndAlso acCostCenterTo.SelectedRow IsNot Nothing AndAlso acCostCenterFrom.Text <> acCostCenterTo.Text Then
            CustomTitle1 &= " " & AccTools.SharedData.AppConfig.DefDocument.CostCenter & " از «" & acCostCenterFrom.Text & "» تا «" & acCostCenterTo.Text & "»"
        ElseIf acCostCenterFrom.SelectedRow IsNot Nothing Then
            CustomTitle1 &= " " & AccTools.SharedData.AppConfig.DefDocument.CostCenter & " " & acCostCenterFrom.Text
        End If
        ' Project captions follow the same pattern and come after any cost-center caption.
        If acProjectFrom.SelectedRow IsNot Nothing AndAlso acProjectTo.SelectedRow IsNot Nothing AndAlso acProjectFrom.Text <> acProjectTo.Text Then
            CustomTitle1 &= " " & AccTools.SharedData.AppConfig.DefDocument.Project & " از «" & acProjectFrom.Text & "» تا «" & acProjectTo.Text & "»"
        ElseIf acProjectFrom.SelectedRow IsNot Nothing Then
            CustomTitle1 &= " " & AccTools.SharedData.AppConfig.DefDocument.Project & " " & acProjectFrom.Text
        End If

        ' By-date and "all" both count as date mode. The captions are formatted in the company's
        ' calendar and year style, and @ByDate is set to 1 on both adapters. Document-number mode
        ' captions the number range and sets @ByDate to 0. The dates and numbers themselves are
        ' bound later, and only on the reload path.
        If rbByDate.IsChecked OrElse rbByAll.IsChecked Then
            ' Formatting arguments come from the company settings, TarikhShamsi and the negation
            ' of TarikhBaGharn, with "/" as the separator. The same call formats the To date on
            ' the next line.
            DateFrom = "از تاریخ: " & txtDateFrom.DateValue.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            DateTo = "تا تاریخ: " & txtDateTo.DateValue.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            daBalanceReport.SelectCommand.Parameters("@ByDate").Value = 1
            daBalanceReportInitial.SelectCommand.Parameters("@ByDate").Value = 1
        Else
            ' The document captions show the raw values of the number boxes, appended right after
            ' the label text.
            DateFrom = "از سند:" & txtDocFrom.Value
            DateTo = "تا سند:" & txtDocTo.Value
            daBalanceReport.SelectCommand.Parameters("@ByDate").Value = 0
            daBalanceReportInitial.SelectCommand.Parameters("@ByDate").Value = 0
        End If

        ' Depth starts at 1 and ends as the number of hierarchy levels in the printed data.
        ' ShowReport receives it as the report depth.
        Dim qDepth As Integer = 1

        ' From BalanceShow nothing is queried; that form's dsMain table is printed as it is. Depth
        ' is taken only from its selected rows, as the largest count of dash-separated segments in
        ' AccCode. For example, codes "1-02" and "1-02-003" give depth 3, and with no selected
        ' rows depth stays 1. The whole table, not just the selected rows, is passed on.
        If CType(sender, RadButton).FindForm.GetType Is GetType(BalanceShow) Then
            For Each qRow As dsReports.AccBalanceReportRow In CType(CType(sender, RadButton).FindForm, BalanceShow).dsMain.AccBalanceReport.Select("Selected")
                If qRow.AccCode.Split("-"c).Length > qDepth Then qDepth = qRow.AccCode.Split("-"c).Length
            Next
            ' The continuous-print flag is true only when the clicked control is named
            ' btnPrintContinues. The six-column flag and the Description value go along unchanged.
            FRep.ShowReport(Title, CType(CType(sender, RadButton).FindForm, BalanceShow).dsMain.AccBalanceReport, DateFrom, DateTo, CustomTitle1, AccCode, qDlg, qDepth, CType(sender, Control).Name = "btnPrintContinues", Me.MdiParent, cb6Col.Checked, Description)
        Else
            ' Both date and number parameters are bound whatever @ByDate says, so the query gets
            ' both ranges. The end date is moved to the last moment of its day: 86399.9 seconds is
            ' 23 h 59 min 59.9 s, so a midnight end date on the 10th becomes 23:59:59.9 on the
            ' 10th, and that whole day's entries fall inside the range.
            daBalanceReport.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
            daBalanceReport.SelectCommand.Parameters("@EndDate").Value = txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
            daBalanceReport.SelectCommand.Parameters("@StartNum").Value = txtDocFrom.Value
            daBalanceReport.SelectCommand.Parameters("@EndNum").Value = txtDocTo.Value
            daBalanceReportInitial.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
            daBalanceReportInitial.SelectCommand.Parameters("@EndDate").Value = txtDateTo.DateValue.GeorgianValue.AddSeconds(86399.9)
            daBalanceReportInitial.SelectCommand.Parameters("@StartNum").Value = txtDocFrom.Value
            daBalanceReportInitial.SelectCommand.Parameters("@EndNum").Value = txtDocTo.Value
            ' Both adapters get the same @UsePermanent value, so period and opening figures are
            ' queried with the same setting.
            If cbPermanent.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UsePermanent").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UsePermanent").Value = 1
                daBalanceReportInitial.SelectCommand.Parameters("@UsePermanent").Value = 1
            End If
            ' The note, initial and final flags are set only on daBalanceReport. The
            ' opening-figures adapter keeps whatever values those parameters already had.
            If Not cbNote.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseNote").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UseNote").Value = 1
            End If
            ' Opening balances are requested from the main query only outside six-column mode. In
            ' six-column mode they come from the separate daBalanceReportInitial fill, which is
            ' passed to CombineTables with the main rows.
            If cbInitial.IsChecked AndAlso Not cb6Col.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseInitial").Value = 1
            Else
                daBalanceReport.SelectCommand.Parameters("@UseInitial").Value = 0
            End If
            If Not cbTerminator.IsChecked Then
                daBalanceReport.SelectCommand.Parameters("@UseFinal").Value = 0
            Else
                daBalanceReport.SelectCommand.Parameters("@UseFinal").Value = 1
            End If

            ' qS collects the rows that are finally printed. qE takes opening figures from
            ' daBalanceReportInitial in six-column mode and is cleared before each such fill, so
            ' it only ever holds the latest group's opening rows.
            Dim qS, qE As dsReports.AccBalanceReportDataTable
            qS = New dsReports.AccBalanceReportDataTable
            qE = New dsReports.AccBalanceReportDataTable

            ' With combined reports on, LoadBalanceData fills both tables and returns the depth,
            ' and everything in the Else part is skipped. On that path no zero rows are removed,
            ' no decimals are cut, no selection is marked, and accounts with a null RemSumCredit
            ' are not removed. Only the final sort and the print call are shared.
            If AccToolsSettings.UseCombinedReports Then
                qDepth = LoadBalanceData(qS, qE)
            Else
                ' Both adapters are pointed at the shared main connection before any Fill in this
                ' path.
                daBalanceReport.SelectCommand.Connection = SharedData.MainConnection
                daBalanceReportInitial.SelectCommand.Connection = SharedData.MainConnection
                ' Scratch tables for the hierarchy paths: dtD holds the rows that header rows look
                ' up, dtC holds the children of the most recently handled control account, and dtA
                ' holds the children of the current detail account.
                Dim dtA, dtC, dtD, dtT As dsReports.AccBalanceReportDataTable
                dtA = New dsReports.AccBalanceReportDataTable
                dtC = New dsReports.AccBalanceReportDataTable
                dtD = New dsReports.AccBalanceReportDataTable
                dtT = New dsReports.AccBalanceReportDataTable

                ' The adapters are form members, so IDs and ParentCode from a previous print would
                ' otherwise carry over. Resetting them to 0 and empty makes every branch start
                ' from the top level and bind only what it needs.
                daBalanceReport.SelectCommand.Parameters("@TotalID").Value = 0
                daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty

                ' For the top level, or whenever an account is chosen, one fill produces the whole
                ' report, with the chosen account as the parent whose children are listed. Without
                ' a chosen account, the lower levels are built further down by walking the shared
                ' account list.
                If _Type = AccTypes.BookType.BkTarazKol OrElse acAccount.SelectedRow IsNot Nothing Then
                    Select Case _Type
                        Case AccTypes.BookType.BkTarazKol
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                        ' Each deeper level binds one more ID. The second level needs TotalID; the
                        ' third also needs ControlID; the detail-in-detail level also binds
                        ' DetailID1 to @DetailID. The same values go to both adapters so opening
                        ' figures cover the same parent.
                        Case AccTypes.BookType.BkTarazMo
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            ' Two invisible formatting characters are removed from the chosen code
                            ' before it is bound as ParentCode. Unlike the loops further down,
                            ' this code is not trimmed.
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                        Case AccTypes.BookType.BkTarazTa
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = acAccount.SelectedRow("ControlID")
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = acAccount.SelectedRow("ControlID")
                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                        Case AccTypes.BookType.BkTarazTaInTa
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = acAccount.SelectedRow("ControlID")
                            daBalanceReport.SelectCommand.Parameters("@DetailID").Value = acAccount.SelectedRow("DetailID1")
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                            daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = acAccount.SelectedRow("TotalID")
                            daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = acAccount.SelectedRow("ControlID")
                            daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = acAccount.SelectedRow("DetailID1")
                            daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = acAccount.SelectedRow("Code").Replace("‪", "").Replace("‫", "")
                    End Select

                    ' Filters and the sell-type value are bound right before Fill.
                    ' SellFactorSellBuyType() is sent only when the cbLengerShowSellFactor user
                    ' setting is Checked; otherwise an empty string is sent. The same pattern
                    ' repeats before every Fill of daBalanceReport below.
                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                    Else
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                    End If
                    daBalanceReport.Fill(qS)

                    ' In six-column mode the opening figures for the same parent go into a freshly
                    ' cleared qE. qE is then handed with qS to BalanceShow.CombineTables before
                    ' any later step reads qS.
                    If cb6Col.IsChecked Then
                        qE.Clear()
                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                        ' Only the filters are rebound here; the IDs and ParentCode of the
                        ' opening-figures adapter were set in the Select above.
                        daBalanceReportInitial.Fill(qE)
                        BalanceShow.CombineTables(qS, qE)
                    End If
                ElseIf _Type = AccTypes.BookType.BkTarazMo Then
                    ' Second-level report for all accounts. qCount numbers the groups, one per
                    ' total account; as an Int16 it holds at most 32767 groups.
                    Dim qCount As Int16 = 0
                    dtD.Clear()
                    ' First pass: with an empty ParentCode and all IDs at 0, the query returns the
                    ' top-level rows. These go into dtD only to serve as a lookup for the group
                    ' headers built below, and they are not printed directly.
                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                    Else
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                    End If
                    daBalanceReport.Fill(dtD)
                    If cb6Col.IsChecked Then
                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                        daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                        qE.Clear()
                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                        daBalanceReportInitial.Fill(qE)
                        ' dtD, not qS, is passed with the opening rows here, so the header lookups
                        ' below see the combined top-level rows.
                        BalanceShow.CombineTables(dtD, qE)
                    End If

                    ' Depth 2: headers are written at level 1 (qDepth - 1), and each group's
                    ' fetched child rows are stamped with level 2.
                    qDepth = 2
                    ' Every row with ControlID 0 in the shared account list starts a group. Its
                    ' TotalID and its cleaned, trimmed code become the parent for the fill into
                    ' qS.
                    For Each qAcc As AccWinData.dsAccounts.AccListRow In SharedData.dsoAccounts.AccList
                        If qAcc.ControlID = 0 Then
                            qCount += 1
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            ' Unless the standard balance layout is configured, a header row for
                            ' the group is added to qS before its children. Its figures are copied
                            ' from the dtD row matched by ID and code; for example, TotalID 7 and
                            ' code "11" give "AccID=7 AND AccCode='11'". If there are several
                            ' matches only the first is used; if there is none, the header gets
                            ' zero figures and the account's own title and code.
                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                Dim qRows As dsReports.AccBalanceReportRow() = dtD.Select("AccID=" & qAcc.TotalID & " AND AccCode='" & qAcc.Code.Trim & "'")
                                If qRows.Length > 0 Then
                                    With qRows(0)
                                        ' The ninth and tenth arguments carry the group number and
                                        ' the level; the header's level is one above the group's
                                        ' rows.
                                        Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(.Debit,
                                                                                                           .Credit,
                                                                                                           .RemDebit,
                                                                                                           .RemCredit,
                                                                                                           .AccID,
                                                                                                           .Title,
                                                                                                           .Selected,
                                                                                                           .AccCode,
                                                                                                           qCount,
                                                                                                           qDepth - 1,
                                                                                                           .FirstDebit,
                                                                                                           .FirstCredit,
                                                                                                           0,
                                                                                                           0)
                                        R.SetForeColorNull()
                                        R.SetBackColorNull()
                                    End With
                                Else
                                    Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       qAcc.TotalID,
                                                                                                       qAcc.Title,
                                                                                                       False,
                                                                                                       qAcc.Code,
                                                                                                       qCount,
                                                                                                       qDepth - 1,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0)
                                    R.SetForeColorNull()
                                    R.SetBackColorNull()
                                End If
                            End If
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            ' The group's children are appended to qS after its header. qS is
                            ' never cleared on this path, so it grows group by group in
                            ' account-list order.
                            daBalanceReport.Fill(qS)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(qS, qE)
                            End If
                            ' Stamping pass: any row whose ReportCount is still zero or less is
                            ' treated as new to this group and gets the current group number and
                            ' the deepest level. A row stamped earlier keeps its group, but if its
                            ' level is below the depth and Common.IsAccountLeaf accepts its code,
                            ' it is lowered to the deepest level. This also moves a level-1 header
                            ' whose account is a leaf. The whole table is walked for every group.
                            For Each qRow As dsReports.AccBalanceReportRow In qS
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                            ' The same stamping runs on qE, which at this point holds only the
                            ' current group's opening rows, or nothing outside six-column mode.
                            For Each qRow As dsReports.AccBalanceReportRow In qE
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                        End If
                    Next
                ElseIf _Type = AccTypes.BookType.BkTarazTa Then
                    ' Third-level report for all accounts. qS and the scratch tables are emptied
                    ' first. dtD then collects the top level and, in the loop below, every total
                    ' account's second-level children, so headers of both upper levels can be
                    ' looked up later.
                    qS.Clear() : dtD.Clear() : dtD.Clear() : dtA.Clear() : dtC.Clear()
                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                    Else
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                    End If
                    daBalanceReport.Fill(dtD)
                    If cb6Col.IsChecked Then
                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                        daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                        qE.Clear()
                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                        daBalanceReportInitial.Fill(qE)
                        BalanceShow.CombineTables(dtD, qE)
                    End If

                    ' Lookup pass only: each total account's children are appended to dtD, and
                    ' nothing goes into qS yet. In six-column mode each batch of opening figures
                    ' is combined into dtD as well.
                    For Each qAcc As AccWinData.dsAccounts.AccListRow In SharedData.dsoAccounts.AccList
                        If qAcc.ControlID = 0 Then
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            daBalanceReport.Fill(dtD)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(dtD, qE)
                            End If
                        End If
                    Next

                    ' Depth 3: total-account headers go at level 1, control-account headers at
                    ' level 2, and the fetched detail rows are stamped with level 3.
                    qDepth = 3
                    ' The shared account list's default view is sorted by Code and its row filter
                    ' cleared, so every account is visited in code order and each header lands in
                    ' qS in that order. These view settings remain on the shared table after this
                    ' handler returns.
                    SharedData.dsoAccounts.AccList.DefaultView.Sort = "Code"
                    SharedData.dsoAccounts.AccList.DefaultView.RowFilter = String.Empty
                    Dim qCount As Integer = 0
                    For Each qView As DataRowView In SharedData.dsoAccounts.AccList.DefaultView
                        Dim qAcc As AccWinData.dsAccounts.AccListRow = qView.Row
                        If qAcc.ControlID = 0 Then
                            qCount += 1
                            ' A total account only gets a header here. None of its rows are
                            ' fetched into qS on this pass, yet the stamping loops below still
                            ' run, so a total header whose code is a leaf is moved from level 1 to
                            ' level 3.
                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                Dim qRows As dsReports.AccBalanceReportRow() = dtD.Select("AccID=" & qAcc.TotalID & " AND AccCode='" & qAcc.Code.Trim & "'")
                                If qRows.Length > 0 Then
                                    With qRows(0)
                                        Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(.Debit,
                                                                                                           .Credit,
                                                                                                           .RemDebit,
                                                                                                           .RemCredit,
                                                                                                           .AccID,
                                                                                                           .Title,
                                                                                                           .Selected,
                                                                                                           .AccCode,
                                                                                                           qCount,
                                                                                                           qDepth - 2,
                                                                                                           .FirstDebit,
                                                                                                           .FirstCredit,
                                                                                                           0,
                                                                                                           0)
                                        R.SetForeColorNull()
                                        R.SetBackColorNull()
                                    End With
                                Else
                                    Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       qAcc.TotalID,
                                                                                                       qAcc.Title,
                                                                                                       False,
                                                                                                       qAcc.Code,
                                                                                                       qCount,
                                                                                                       qDepth - 2,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0)
                                    R.SetForeColorNull()
                                    R.SetBackColorNull()
                                End If
                            End If
                            For Each qRow As dsReports.AccBalanceReportRow In qS
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                            For Each qRow As dsReports.AccBalanceReportRow In qE
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                        ElseIf qAcc.ControlID > 0 AndAlso qAcc.DetailID1 = 0 Then
                            ' A control account (ControlID set, DetailID1 zero) starts its own
                            ' group. Its TotalID and ControlID select its detail children, and
                            ' @DetailID is bound as 0.
                            qCount += 1
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                            daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                ' The control header is looked up in dtD by code alone, with no
                                ' AccID condition, and is placed at level 2 (qDepth - 1). With no
                                ' match it gets zero figures.
                                Dim qRows As dsReports.AccBalanceReportRow() = dtD.Select("AccCode='" & qAcc.Code.Trim & "'")
                                If qRows.Length > 0 Then
                                    With qRows(0)
                                        Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(.Debit,
                                                                                                           .Credit,
                                                                                                           .RemDebit,
                                                                                                           .RemCredit,
                                                                                                           .AccID,
                                                                                                           .Title,
                                                                                                           .Selected,
                                                                                                           .AccCode,
                                                                                                           qCount,
                                                                                                           qDepth - 1,
                                                                                                           .FirstDebit,
                                                                                                           .FirstCredit,
                                                                                                           0,
                                                                                                           0)
                                        R.SetForeColorNull()
                                        R.SetBackColorNull()
                                    End With
                                Else
                                    Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       qAcc.TotalID,
                                                                                                       qAcc.Title,
                                                                                                       False,
                                                                                                       qAcc.Code,
                                                                                                       qCount,
                                                                                                       qDepth - 1,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0)
                                    R.SetForeColorNull()
                                    R.SetBackColorNull()
                                End If
                            End If
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            ' The control account's details are appended to qS after its header.
                            ' In six-column mode their opening figures are fetched into qE with
                            ' the same three IDs and code.
                            daBalanceReport.Fill(qS)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(qS, qE)
                            End If
                            ' Rows just fetched are stamped with this group's number and level 3.
                            ' Earlier headers are moved to level 3 only if their codes are leaves.
                            For Each qRow As dsReports.AccBalanceReportRow In qS
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                            For Each qRow As dsReports.AccBalanceReportRow In qE
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                        End If
                    Next
                ElseIf _Type = AccTypes.BookType.BkTarazTaInTa Then
                    ' Fourth-level report for all accounts: depth 4, with total headers at level
                    ' 1, control headers at 2, detail headers at 3 and detail-in-detail rows at 4.
                    ' dtD is first filled with the top level, then with every total account's
                    ' children, to serve as the header lookup.
                    qDepth = 4
                    dtD.Clear()
                    daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                    daBalanceReport.SelectCommand.Parameters("@ControlID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                    daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                    daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                    If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                    Else
                        daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                    End If
                    daBalanceReport.Fill(dtD)
                    If cb6Col.IsChecked Then
                        daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = String.Empty
                        daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = 0
                        daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                        qE.Clear()
                        daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                        daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                        daBalanceReportInitial.Fill(qE)
                        BalanceShow.CombineTables(dtD, qE)
                    End If

                    For Each qAcc As AccWinData.dsAccounts.AccListRow In SharedData.dsoAccounts.AccList
                        If qAcc.ControlID = 0 Then
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            daBalanceReport.Fill(dtD)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(dtD, qE)
                            End If
                        End If
                    Next

                    Dim qCount As Integer = 0
                    ' This pass walks AccList in the table's own row order, not through a sorted
                    ' view as the third-level branch does, so headers are added in that order.
                    For Each qAcc As AccWinData.dsAccounts.AccListRow In SharedData.dsoAccounts.AccList
                        If qAcc.ControlID = 0 Then
                            qCount += 1
                            ' Total headers sit at level 1 (qDepth - 3). The total account's own
                            ' rows are not fetched here.
                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                Dim qRows As dsReports.AccBalanceReportRow() = dtD.Select("AccID=" & qAcc.TotalID & " AND AccCode='" & qAcc.Code.Trim & "'")
                                If qRows.Length > 0 Then
                                    With qRows(0)
                                        Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(.Debit,
                                                                                                           .Credit,
                                                                                                           .RemDebit,
                                                                                                           .RemCredit,
                                                                                                           .AccID,
                                                                                                           .Title,
                                                                                                           .Selected,
                                                                                                           .AccCode,
                                                                                                           qCount,
                                                                                                           qDepth - 3,
                                                                                                           .FirstDebit,
                                                                                                           .FirstCredit,
                                                                                                           0,
                                                                                                           0)
                                        R.SetForeColorNull()
                                        R.SetBackColorNull()
                                    End With
                                Else
                                    Dim R As dsReports.AccBalanceReportRow = qS.AddAccBalanceReportRow(0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       qAcc.TotalID,
                                                                                                       qAcc.Title,
                                                                                                       False,
                                                                                                       qAcc.Code.Trim,
                                                                                                       qCount,
                                                                                                       qDepth - 3,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0,
                                                                                                       0)
                                    R.SetForeColorNull()
                                    R.SetBackColorNull()
                                End If
                            End If
                            For Each qRow As dsReports.AccBalanceReportRow In qS
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                            For Each qRow As dsReports.AccBalanceReportRow In qE
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                        ElseIf qAcc.ControlID > 0 AndAlso qAcc.DetailID1 = 0 Then
                            ' A control account starts a new group with a level-2 header, looked
                            ' up in dtD by AccID equal to its ControlID together with its code.
                            ' Its detail children are fetched into dtC rather than qS, so a detail
                            ' account handled later can take its own figures from dtC when it has
                            ' no children.
                            qCount += 1
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                            daBalanceReport.SelectCommand.Parameters("@DetailID").Value = 0
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            ' qParentRow stays Nothing when the standard layout is configured,
                            ' because no header is added then.
                            Dim qParentRow As dsReports.AccBalanceReportRow = Nothing

                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                Dim qRows As dsReports.AccBalanceReportRow() = dtD.Select("AccID=" & qAcc.ControlID & " AND AccCode='" & qAcc.Code.Trim & "'")
                                If qRows.Length > 0 Then
                                    With qRows(0)
                                        qParentRow = qS.AddAccBalanceReportRow(.Debit,
                                                                               .Credit,
                                                                               .RemDebit,
                                                                               .RemCredit,
                                                                               .AccID,
                                                                               .Title,
                                                                               .Selected,
                                                                               .AccCode,
                                                                               qCount,
                                                                               qDepth - 2,
                                                                               .FirstDebit,
                                                                               .FirstCredit,
                                                                               0,
                                                                               0)
                                        qParentRow.SetForeColorNull()
                                        qParentRow.SetBackColorNull()
                                    End With
                                Else
                                    qParentRow = qS.AddAccBalanceReportRow(0,
                                                                           0,
                                                                           0,
                                                                           0,
                                                                           qAcc.TotalID,
                                                                           qAcc.Title,
                                                                           False,
                                                                           qAcc.Code.Trim,
                                                                           qCount,
                                                                           qDepth - 2,
                                                                           0,
                                                                           0,
                                                                           0,
                                                                           0)
                                    qParentRow.SetForeColorNull()
                                    qParentRow.SetBackColorNull()
                                End If
                            End If
                            ' dtC is cleared first, so it only holds the children of the control
                            ' account handled most recently.
                            dtC.Clear()
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            daBalanceReport.Fill(dtC)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = 0
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(dtC, qE)
                            End If
                            ' No rows enter qS in this step, so this pass only stamps the new
                            ' header's group and moves leaf-coded rows to level 4.
                            For Each qRow As dsReports.AccBalanceReportRow In qS
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                            For Each qRow As dsReports.AccBalanceReportRow In qE
                                If qRow.ReportCount <= 0 Then
                                    qRow.ReportCount = qCount
                                    qRow.Level = qDepth
                                ElseIf qRow.Level < qDepth AndAlso Common.IsAccountLeaf(qRow.AccCode) Then
                                    qRow.Level = qDepth
                                End If
                            Next
                        ElseIf qAcc.DetailID1 > 0 AndAlso qAcc.DetailID2 = 0 Then
                            ' A detail account (DetailID1 set, DetailID2 zero) does not start a
                            ' group: qCount is not increased, so its rows carry the number of the
                            ' control account handled before it. All three IDs are bound so the
                            ' query returns its detail-in-detail children.
                            daBalanceReport.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                            daBalanceReport.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                            daBalanceReport.SelectCommand.Parameters("@DetailID").Value = qAcc.DetailID1
                            daBalanceReport.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                            dtA.Clear()

                            Dim qParentRow As dsReports.AccBalanceReportRow = Nothing
                            If Not SharedData.AppConfig.Global.StandardBalancReport Then
                                ' Placeholder header at level 3 with AccID 0 and zero figures. Its
                                ' figures are filled in below, either from its children in dtA or
                                ' from its own row in dtC.
                                qParentRow = qS.AddAccBalanceReportRow(0,
                                                                       0,
                                                                       0,
                                                                       0,
                                                                       0,
                                                                       qAcc.Title,
                                                                       False,
                                                                       qAcc.Code,
                                                                       qCount,
                                                                       qDepth - 1,
                                                                       0,
                                                                       0,
                                                                       0,
                                                                       0)
                                qParentRow.SetForeColorNull()
                                qParentRow.SetBackColorNull()
                            End If

                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            ' The children go into dtA first only to decide how the header is
                            ' filled. The same query runs again into qS further down, so the
                            ' children are fetched twice.
                            daBalanceReport.Fill(dtA)
                            If cb6Col.IsChecked Then
                                daBalanceReportInitial.SelectCommand.Parameters("@TotalID").Value = qAcc.TotalID
                                daBalanceReportInitial.SelectCommand.Parameters("@ControlID").Value = qAcc.ControlID
                                daBalanceReportInitial.SelectCommand.Parameters("@DetailID").Value = qAcc.DetailID1
                                daBalanceReportInitial.SelectCommand.Parameters("@ParentCode").Value = qAcc.Code.Replace("‪", "").Replace("‫", "").Trim
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(dtA, qE)
                            End If
                            ' When the header exists and the detail account has no children, its
                            ' own figures are copied from the dtC row with the same code and its
                            ' level is set to 4 so it prints at the deepest level. Continue For
                            ' then skips the second fill and the stamping for this account. If dtC
                            ' has no such row, the header keeps zero figures and level 3.
                            If qParentRow IsNot Nothing Then
                                If dtA.Count <= 0 Then
                                    For Each qRow As dsReports.AccBalanceReportRow In dtC.Select("AccCode='" & qAcc.Code.Trim & "'")
                                        qParentRow.Debit = qRow.Debit
                                        qParentRow.Credit = qRow.Credit
                                        qParentRow.RemDebit = qRow.RemDebit
                                        qParentRow.RemCredit = qRow.RemCredit
                                        qParentRow.AccID = qRow.AccID
                                        qParentRow.Title = qRow.Title
                                        qParentRow.AccCode = qRow.AccCode
                                        qParentRow.ReportCount = qCount
                                        qParentRow.Level = 4
                                        qParentRow.FirstDebit = qRow.FirstDebit
                                        qParentRow.FirstCredit = qRow.FirstCredit
                                    Next
                                    Continue For
                                Else
                                    ' Otherwise the header's debit and credit become the sums over
                                    ' its children, starting from 0, and the remainder goes to one
                                    ' side. For example, debit 500 and credit 800 give RemCredit
                                    ' 300 and RemDebit 0, while equal sums of 400 and 400 give 0
                                    ' on both sides. The header's opening figures stay 0 in this
                                    ' case.
                                    For Each qRow As dsReports.AccBalanceReportRow In dtA
                                        qParentRow.Credit += qRow.Credit
                                        qParentRow.Debit += qRow.Debit
                                    Next
                                    If qParentRow.Credit > qParentRow.Debit Then
                                        qParentRow.RemDebit = 0
                                        qParentRow.RemCredit = qParentRow.Credit - qParentRow.Debit
                                    Else
                                        qParentRow.RemDebit = qParentRow.Debit - qParentRow.Credit
                                        qParentRow.RemCredit = 0
                                    End If
                                End If
                            End If
                            daBalanceReport.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                            daBalanceReport.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                            If My.MySettings.Default.cbLengerShowSellFactor = CheckState.Checked Then
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = SellFactorSellBuyType()
                            Else
                                daBalanceReport.SelectCommand.Parameters("@SellFactorSellBuyType").Value = String.Empty
                            End If
                            ' Second run of the same query, now into qS, so the children print
                            ' after their header. In six-column mode qE is refilled using the IDs
                            ' bound a few lines above, and only the filters are rebound.
                            daBalanceReport.Fill(qS)
                            If cb6Col.IsChecked Then
                                qE.Clear()
                                daBalanceReportInitial.SelectCommand.Parameters("@CostCenterFilter").Value = qCostFilter
                                daBalanceReportInitial.SelectCommand.Parameters("@ProjectFilter").Value = qProjectFilter
                                daBalanceReportInitial.Fill(qE)
                                BalanceShow.CombineTables(qS, qE)
                            End If
                            ' Only rows not yet stamped are touched here. Unlike the other levels,
                            ' leaf rows are not moved, and the new rows get level 4 directly.
                            For Each qRow As dsReports.AccBalanceReportRow In qS.Select("ReportCount<=0")
                                qRow.ReportCount = qCount
                                qRow.Level = qDepth
                            Next
                            For Each qRow As dsReports.AccBalanceReportRow In qE.Select("ReportCount<=0")
                                qRow.ReportCount = qCount
                                qRow.Level = qDepth
                            Next
                        End If
                    Next
                End If

                ' Default sort by AccCode, which is replaced at the end when SortOrder is set.
                ' Sorting the view does not change which rows Select returns for the removals
                ' below.
                qS.DefaultView.Sort = "AccCode"
                ' Unless cbShowAll is checked, rows with zero period and opening figures on both
                ' sides are removed; the remainder columns are not checked. Select returns an
                ' array, so removing rows while looping over it does not disturb the loop.
                If Not cbShowAll.IsChecked Then
                    For Each R As dsReports.AccBalanceReportRow In qS.Select("Credit=0 AND Debit=0 AND FirstCredit=0 AND FirstDebit=0")
                        qS.Rows.Remove(R)
                    Next
                End If
                ' Money columns are cut to whole units when the company setting asks for it.
                ' Truncate drops the fraction toward zero, so 1234.9 becomes 1234 and -3.7 becomes
                ' -3. Any other non-None value rounds with Math.Round's default to-even rule, so
                ' 1234.5 becomes 1234 and 1235.5 becomes 1236. Each column is cut on its own:
                ' debit 10.6, credit 0.4 and RemDebit 10.2 round to 11, 0 and 10.
                If SharedData.AppConfig.Company.RialDecimalBalance <> AccConfigurationValues.CompanyInfo.DecimalCutType.None Then
                    For Each R As dsReports.AccBalanceReportRow In qS
                        If SharedData.AppConfig.Company.RialDecimalBalance = AccConfigurationValues.CompanyInfo.DecimalCutType.Truncate Then
                            R.Debit = Math.Truncate(R.Debit)
                            R.Credit = Math.Truncate(R.Credit)
                            R.FirstCredit = Math.Truncate(R.FirstCredit)
                            R.FirstDebit = Math.Truncate(R.FirstDebit)
                            R.RemCredit = Math.Truncate(R.RemCredit)
                            R.RemDebit = Math.Truncate(R.RemDebit)
                        Else
                            R.Debit = Math.Round(R.Debit)
                            R.Credit = Math.Round(R.Credit)
                            R.FirstCredit = Math.Round(R.FirstCredit)
                            R.FirstDebit = Math.Round(R.FirstDebit)
                            R.RemCredit = Math.Round(R.RemCredit)
                            R.RemDebit = Math.Round(R.RemDebit)
                        End If
                    Next
                End If

                ' When the source form is a BalanceShow with selected grid rows, each selected
                ' AccCode is matched in qS. Exactly one match is marked Selected. No match shows a
                ' general error message, and several matches show a message naming the repeated
                ' code, whose rows are then left unmarked.
                If CType(sender, RadButton).FindForm.GetType Is GetType(BalanceShow) Then
                    If CType(CType(sender, RadButton).FindForm, BalanceShow).grdMainNoAutoSize.IsAnySelected Then
                        For Each qRow As dsReports.AccBalanceReportRow In CType(CType(sender, RadButton).FindForm, BalanceShow).dsMain.AccBalanceReport.Select("Selected")
                            Dim qRows As AccWinData.dsReports.AccBalanceReportRow() = qS.Select("AccCode='" & qRow.AccCode & "'")
                            If qRows.Length = 1 Then
                                qRows(0).Selected = True
                            ElseIf qRows.Length < 1 Then
                                DalsaTor.Show("اطلاعات، آنگونه كه پیش بینی شده است، نیستند." & vbCrLf & vbCrLf & "لطفاً این اشكال را گزارش نمایید.", "خطا در گزارش")
                            Else
                                DalsaTor.Show("<B><RED>کد «" & qRow.AccCode & "» تکراری است.</RED></B>" & vbCrLf & "این کد چاپ نخواهد شد.", "خطا در گزارش")
                            End If
                        Next
                    End If
                End If

                ' For every account in the shared list whose RemSumCredit is null, qS loses every
                ' row whose AccCode begins with that account's code. For code "11", for example,
                ' both "11" and "11-01" are removed.
                Dim qAccs As AccWinData.dsAccounts.AccListRow() = SharedData.dsoAccounts.AccList.Select("RemSumCredit is Null")
                If qAccs.Length > 0 Then
                    For Each qAcc As AccWinData.dsAccounts.AccListRow In qAccs
                        For Each R As dsReports.AccBalanceReportRow In qS.Select("AccCode Like '" & qAcc.Code & "%'")
                            qS.Rows.Remove(R)
                        Next
                    Next
                End If
            End If

            ' A non-blank SortOrder overrides the AccCode sort on both the combined and the
            ' assembled path.
            If SortOrder.Trim.Length > 0 Then
                qS.DefaultView.Sort = SortOrder
            Else
                qS.DefaultView.Sort = "AccCode"
            End If
            ' Same ShowReport call as on the BalanceShow path, now with the freshly built qS and
            ' the depth this path settled on.
            FRep.ShowReport(Title, qS, DateFrom, DateTo, CustomTitle1, AccCode, qDlg, qDepth, CType(sender, Control).Name = "btnPrintContinues", Me.MdiParent, cb6Col.Checked, Description)
        End If

    End Sub

End Class
