' Loads the rows, totals and header labels of a document-item report into dsMain.AccDocumentGoods
' and binds the grid to its DefaultView. It picks one of three sources in order: the ledger form,
' the document search form, or a table name with a filter. In ledger mode the filters come from
' the ledger form, and rows are fetched in detailed, brief or brief-by-date shape. Totals come
' from a tagged UNION query into a scratch table, and optional passes then merge cheque or factor
' lines, compute due dates, drop or mark rows, colour them and sort the view. The adapter
' daDocumentGoods serves every query, so its base CommandText is saved before each branch and
' restored in a Finally block. After the branch, pre-selected items, the due-date range, a final
' AcceptChanges and CreateSellfactorItems all work on the same table, so rows deleted by earlier
' passes are committed only then.
Imports AccWin.AccTools
Partial Public Class LedgerShow
    Inherits AccTools.BaseFormRad

    Private Sub LoadReport()
        ' LastNumber is set back to zero at the start of every load, before any branch runs.
        LastNumber = 0
        ' The three filters start empty and are passed to ComputeLedgerFilter or
        ' ComputeDocSearchFilter, whose results are spliced after WHERE in the SQL below.
        ' strFilter drives the main rows and the tag 1 and 2 totals. strFilter1 drives the tag 3
        ' and 4 totals, and only when it is non-empty. strFilter2 drives the earlier-number totals
        ' of the brief-by-date pass.
        Dim strFilter As String = ""
        Dim strFilter1 As String = ""
        Dim strFilter2 As String = ""
        ' The wait cursor stays until the last statement of the method, where it is set back to
        ' Default.
        Cursor = Cursors.WaitCursor
        ' Only one source branch runs: a ledger form wins over a search form, and a non-empty
        ' _TableName is used only when neither form is set. With none of them the grid keeps its
        ' old binding and only the shared steps after the branches run.
        If _LedgerForm IsNot Nothing Then
            ' With combined reports enabled, the whole ledger pass is handed to LoadLedgerData and
            ' the person-info checkbox is hidden. The rest of this branch is skipped, but the
            ' pre-selection, due-date and sell-factor steps after the branches still run on
            ' whatever that call leaves in the table.
            If AccToolsSettings.UseCombinedReports Then
                LoadLedgerData()
                Me.cbDescriptionFromPersonInfo.Visible = False
            Else
                Me.cbDescriptionFromPersonInfo.Visible = True
                With _LedgerForm
                    ' The description box is refilled only when the checkbox is on and the
                    ' selected account row has Type 2 or 3. A missing person-info row or a null
                    ' Description clears the box, and any other account type leaves its text as it
                    ' was. In this file, 'Is Nothing = False' reads as IsNot Nothing.
                    If Me.cbDescriptionFromPersonInfo.IsChecked Then
                        If .acAccount.SelectedRow Is Nothing = False Then
                            If CType(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow).Type = 2 OrElse CType(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow).Type = 3 Then
                                Dim drPin As AccWinData.dsAccounts.AccPersonInfoRow = AccTools.Common.FindPersonInfo(CType(.acAccount.SelectedRow, AccWinData.dsAccounts.AccListRow))
                                If drPin IsNot Nothing Then
                                    If drPin.IsDescriptionNull Then
                                        Me.txtDescription.Text = String.Empty
                                    Else
                                        Me.txtDescription.Text = drPin.Description
                                    End If
                                Else
                                    Me.txtDescription.Text = String.Empty
                                End If
                            End If
                        End If
                    End If

                    ' The grid is unbound while rows are fetched, split, merged, deleted and
                    ' re-sorted, so it does not follow each change. It is bound again to the
                    ' finished DefaultView near the end of this branch.
                    Me.grdMainNoAutoSize.DataSource = Nothing
                    ' The goods button works for every book type except the journal.
                    Me.btnGoods.Enabled = (.Type <> AccTools.AccTypes.BookType.Jrn)

                    ' ComputeLedgerFilter has to run before any query text is built, because every
                    ' SELECT below splices its filters in as raw SQL text.
                    .ComputeLedgerFilter(strFilter, strFilter1, strFilter2)
                    ' Every query in this branch runs through this one adapter on
                    ' SharedData.MainConnection, so the command's text, type and parameters are
                    ' changed and reset several times below.
                    Me.daDocumentGoods.SelectCommand.Connection = SharedData.MainConnection
                    ' The adapter's own query text is saved here and restored in the Finally
                    ' block. Detailed mode appends ' Where ' and the filter to it, and the other
                    ' modes replace it outright. Without the restore, the next load would start
                    ' from a changed query, for example one that ends in two WHERE clauses.
                    Dim strQuery As String = daDocumentGoods.SelectCommand.CommandText
                    daDocumentGoods.SelectCommand.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
                    ' dtValue gathers the total rows, each with a sum, a count and a tag in column
                    ' 2. Tags 1 and 2 are credit and debit under strFilter; tags 3 and 4 are
                    ' credit and debit under strFilter1.
                    Dim dtValue As New DataTable

                    Try

                        ' The table is emptied first because Fill adds to whatever rows are
                        ' already present.
                        dsMain.AccDocumentGoods.Clear()
                        ' The show-document button is re-enabled in every mode and turned off
                        ' again only in brief-by-date mode. Rows in that mode all carry ID 0, so
                        ' they point at no single document.
                        btnShowDoc.Enabled = True

                        ' Detailed mode keeps one row per document item from the adapter's base
                        ' query. The brief modes sum Credit and Debit per document and account,
                        ' with a fixed Persian description and 0 as ItemID. Grouping also on
                        ' dbo.IsZero(Credit) splits each group further by that expression's value.
                        If .rbDetailed.IsChecked Then
                            Me.daDocumentGoods.SelectCommand.CommandText &= " Where " & strFilter
                        ElseIf .rbBrief.IsChecked Then
                            ' With the full-account option the grouping keeps ControlID, DetailID1
                            ' and DetailID2. Without it those columns come back as 0, so items of
                            ' one document are summed at TotalID level only; two items under one
                            ' TotalID with different DetailID1 become one row.
                            If .cbFullAccount.IsChecked Then
                                Me.daDocumentGoods.SelectCommand.CommandText = "SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, ControlID, DetailID1, DetailID2,IsPermanent, " &
                                    "Sum(Credit) as Credit, Sum(Debit) as Debit, 'به شــرح سنـد' as Description, dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected " &
                                    "FROM AccDocumentGoods WITH(NOLOCK) Where " & strFilter & " GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, ControlID, DetailID1, DetailID2, Flags, IsPermanent order by number, Debit desc"
                            Else
                                Me.daDocumentGoods.SelectCommand.CommandText = "SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, " &
                                    "Sum(Credit) as Credit, Sum(Debit) as Debit, 'به شــرح سنـد' as Description, dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected " &
                                    "FROM AccDocumentGoods WITH(NOLOCK) Where " & strFilter & " GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, Flags, IsPermanent order by number, Debit desc"
                            End If

                        ' Brief-by-date mode first runs the stored procedure
                        ' CreateBreifByDateNumbers with the day count and the start date. The
                        ' following SELECT groups by TempNumber and TempDate, so its rows depend
                        ' on what the procedure leaves in those columns.
                        ElseIf .rbBriefByDate.IsChecked Then
                            Me.daDocumentGoods.SelectCommand.CommandText = "CreateBreifByDateNumbers"
                            Me.daDocumentGoods.SelectCommand.CommandType = CommandType.StoredProcedure
                            ' Parameters are cleared before and after the procedure call, so
                            ' neither the procedure nor the later text queries carry parameters
                            ' meant for another command.
                            Me.daDocumentGoods.SelectCommand.Parameters.Clear()
                            Me.daDocumentGoods.SelectCommand.Parameters.Add("@DAYS", SqlDbType.Int)
                            ' The day count is converted to Integer with CType, and the start date
                            ' is passed as its Gregorian value.
                            Me.daDocumentGoods.SelectCommand.Parameters("@DAYS").Value = CType(.txtBriefByDateDays.Value, Integer)
                            Me.daDocumentGoods.SelectCommand.Parameters.Add("@StartDate", SqlDbType.DateTime)
                            Me.daDocumentGoods.SelectCommand.Parameters("@StartDate").Value = .txtDateFrom.DateValue.GeorgianValue
                            ' The connection is opened only if it is closed, and it is closed
                            ' again in Finally. CommandType goes back to Text there even if
                            ' ExecuteNonQuery throws, so later queries on this adapter still run
                            ' as text.
                            If Me.daDocumentGoods.SelectCommand.Connection.State = ConnectionState.Closed Then
                                Me.daDocumentGoods.SelectCommand.Connection.Open()
                            End If
                            Try
                                Me.daDocumentGoods.SelectCommand.ExecuteNonQuery()
                            Finally
                                Me.daDocumentGoods.SelectCommand.Connection.Close()
                                Me.daDocumentGoods.SelectCommand.CommandType = CommandType.Text
                            End Try
                            Me.daDocumentGoods.SelectCommand.Parameters.Clear()
                            Me.daDocumentGoods.SelectCommand.CommandType = CommandType.Text

                            ' Rows are keyed by TempNumber and TempDate instead of by document. ID
                            ' is 0, UserNumber is the smallest user number in each group, and
                            ' Confirmed is returned. The ORDER BY number lets the pass after Fill
                            ' spot a new number by comparing each row with the one before it.
                            Me.daDocumentGoods.SelectCommand.CommandText = "SELECT 0 as ID, TempNumber as Number, min(UserNumber) as UserNumber, TempDate as DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, " &
"Sum(Credit) as Credit, Sum(Debit) as Debit, 'به شــرح سنـد' as Description, dbo.FARSI_DATE2(tempDate) as DocDatePer, 0 as Selected, Confirmed " &
"FROM AccDocumentGoods WITH(NOLOCK) Where " & strFilter & " GROUP BY dbo.IsZero(Credit), TempNumber, TempDate, TotalID, Flags, IsPermanent, Confirmed order by number"
                            btnShowDoc.Enabled = False
                        End If

                        ' Fill runs whichever query text the chosen mode left on the command.
                        Me.daDocumentGoods.Fill(Me.dsMain.AccDocumentGoods)

                        ' For brief-by-date rows the earlier totals are loaded once per distinct
                        ' Number. Because rows arrive sorted by number, a change from the last
                        ' seen value triggers a new query over rows with a smaller TempNumber
                        ' under strFilter2. With numbers 1, 1, 2 the query runs twice, for 1 and
                        ' for 2. lngOldNumber starts at 0, so a leading row with Number 0 runs no
                        ' query and gets no earlier values.
                        If .rbBriefByDate.IsChecked AndAlso dsMain.AccDocumentGoods.Count > 0 Then
                            Dim lngOldNumber As Long = 0
                            Dim objPrevData As New AccWinData.dsReports.AccDocumentGoodsDataTable
                            For Each objReportRow As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                                If objReportRow.Number <> lngOldNumber Then
                                    lngOldNumber = objReportRow.Number
                                    ' The earlier-totals query returns 0 for ControlID, DetailID1
                                    ' and DetailID2, matching the zeros the brief-by-date rows
                                    ' carry. The Select below therefore matches on TotalID and on
                                    ' the credit or debit side.
                                    Me.daDocumentGoods.SelectCommand.CommandText = "SELECT 0 as ID, 0 as Number, 0 as UserNumber, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,0 as IsPermanent, " &
    "Sum(Credit) as Credit, Sum(Debit) as Debit, '' as Description, 0 as Selected " &
    "FROM AccDocumentGoods WITH(NOLOCK) Where " & strFilter2 & " AND TempNumber < " & lngOldNumber & " GROUP BY dbo.IsZero(Credit), TotalID"
                                    objPrevData.Clear()
                                    Me.daDocumentGoods.Fill(objPrevData)
                                End If

                                ' CreditPrev and DebitPrev are set only when exactly one earlier
                                ' row matches; no match or several matches leave the column as
                                ' Fill left it. A row with both Credit and Debit above zero can
                                ' receive both values.
                                If objPrevData.Count > 0 Then
                                    Dim row As AccWinData.dsReports.AccDocumentGoodsRow()
                                    If objReportRow.Credit > 0 Then
                                        row = objPrevData.Select("Credit>0 AND TotalID=" & objReportRow.TotalID & " AND ControlID=" & objReportRow.ControlID & " AND DetailID1=" & objReportRow.DetailID1 & " AND DetailID2=" & objReportRow.DetailID2)
                                        If row.Length = 1 Then
                                            objReportRow.CreditPrev = row(0).Credit
                                        End If
                                    End If

                                    If objReportRow.Debit > 0 Then
                                        row = objPrevData.Select("Debit>0 AND TotalID=" & objReportRow.TotalID & " AND ControlID=" & objReportRow.ControlID & " AND DetailID1=" & objReportRow.DetailID1 & " AND DetailID2=" & objReportRow.DetailID2)
                                        If row.Length = 1 Then
                                            objReportRow.DebitPrev = row(0).Debit
                                        End If
                                    End If
                                End If
                            Next
                        End If

                        ' Totals come from two SELECTs joined by UNION, each tagged in its third
                        ' column. The tags keep the two rows distinct. UNION does not fix their
                        ' order, so the reading loop further down goes by tag rather than by row
                        ' position.
                        Me.daDocumentGoods.SelectCommand.CommandText = "SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 1 FROM dbo.AccDocumentGoods WITH(NOLOCK)" & _
                            " WHERE (Credit > 0) AND " & strFilter & " UNION " & _
                            "SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 2 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & strFilter
                        Me.daDocumentGoods.Fill(dtValue)

                        ' The second pair, tagged 3 and 4, runs only when ComputeLedgerFilter gave
                        ' a non-empty strFilter1. Fill appends it to the same dtValue table.
                        If strFilter1 <> "" Then
                            Me.daDocumentGoods.SelectCommand.CommandText = "SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 3 FROM dbo.AccDocumentGoods WITH(NOLOCK)" & _
                                " WHERE (Credit > 0) AND " & strFilter1 & " UNION " & _
                                "SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 4 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & strFilter1
                            Me.daDocumentGoods.Fill(dtValue)
                        End If

                        ' In the brief modes each row's description is rebuilt from its account,
                        ' and the item counts are made row by row. The loop walks backwards from
                        ' the original row count because it can append rows, and rows added at the
                        ' end are never revisited.
                        If .rbDetailed.IsChecked = False Then
                            Dim strDocDesc As String
                            ' Non-journal books use one fixed Persian suffix and the journal uses
                            ' another; the journal's is the same text the brief queries put in
                            ' Description.
                            If _LedgerForm.Type <> AccTools.AccTypes.BookType.Jrn Then
                                strDocDesc = "به شرح مندرج در دفتر روزنامه"
                            Else
                                strDocDesc = "به شــرح سنـد"
                            End If
                            Dim iIndex As Integer = dsMain.AccDocumentGoods.Count
                            ' The counters start at zero and are counted row by row here; in
                            ' detailed mode they come from the SQL counts instead. The total-item
                            ' label gets a placeholder that is overwritten once the view is final.
                            lblCreditItem.Value = 0
                            lblDebitItem.Value = 0
                            Me.lblTotalItem.Text = "«خالی»"
                            Dim row As AccWinData.dsReports.AccDocumentGoodsRow
                            Dim strAccDesc As String
                            While iIndex > 0
                                iIndex -= 1
                                row = dsMain.AccDocumentGoods(iIndex)

                                strAccDesc = ""
                                ' When FindAccListRow finds the account from the four IDs, the
                                ' description becomes the joinable code in parentheses followed by
                                ' the title. CodeSplit parts 0 to 3 then fill the four code
                                ' columns used by the sorts below. When no account is found, the
                                ' description starts empty and the code columns keep their fetched
                                ' values.
                                Dim objAcc As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(row.TotalID, row.ControlID, row.DetailID1, row.DetailID2, False, True)
                                If objAcc IsNot Nothing Then
                                    strAccDesc = DorraTia.Language.StandardText("(" & Common.MakeCodeJoinable(objAcc.Code) & ") ", False) & objAcc.Title
                                    row.TotalCode = AccTools.Common.CodeSplit(objAcc.Code, 0)
                                    row.ControlCode = AccTools.Common.CodeSplit(objAcc.Code, 1)
                                    row.DetailCode1 = AccTools.Common.CodeSplit(objAcc.Code, 2)
                                    row.DetailCode2 = AccTools.Common.CodeSplit(objAcc.Code, 3)
                                    row.AccTitle = objAcc.Title.Trim
                                End If
                                ' A journal or ledger setting decides whether the fixed suffix is
                                ' added. It is appended even when no account was found, which
                                ' gives a description starting with ' - '.
                                If _LedgerForm.Type = AccTools.AccTypes.BookType.Jrn Then
                                    If SharedData.AppConfig.Global.ShowConstDescInJournal Then
                                        strAccDesc &= " - " & strDocDesc
                                    End If
                                Else
                                    If SharedData.AppConfig.Global.ShowConstDescInLedgers Then
                                        strAccDesc &= " - " & strDocDesc
                                    End If
                                End If

                                ' A grouped row holding both sides is split in two. The new row
                                ' takes the credit with a zero debit, the account description and
                                ' code, and zero ControlID, DetailID1 and DetailID2; the original
                                ' keeps only its debit. Credit 500 and Debit 300 give a 500/0 row
                                ' and a 0/300 row, counted once as credit here and once as debit
                                ' just below.
                                If (row.Credit <> 0) AndAlso (row.Debit <> 0) Then
                                    Dim newRow As AccWinData.dsReports.AccDocumentGoodsRow = dsMain.AccDocumentGoods.AddAccDocumentGoodsRow(row.ID, row.Number, row.UserNumber, row.DocDate, row.Flags, row.IsPermanent, row.ItemID, row.TotalID, 0, 0, 0, _
                                            row.Credit, 0, strAccDesc, row.DocDate, row.DocDatePer, row.DocDatePer, If(objAcc IsNot Nothing, objAcc.Code, ""), _
                                            "", "", "", "", 0, 0, False, 0, 0, 0, 0, "", row.CreditPrev, row.DebitPrev, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
                                    ' The added row's colour columns are set to null, so it starts
                                    ' uncoloured.
                                    newRow.SetForeColorNull()
                                    newRow.SetBackColorNull()
                                    lblCreditItem.Value += 1

                                    ' Zeroing the original row's credit keeps the 500 from showing
                                    ' twice and stops the credit count below from counting it
                                    ' again.
                                    row.Credit = 0

                                End If

                                If row.Credit > 0 Then lblCreditItem.Value += 1
                                If row.Debit > 0 Then lblDebitItem.Value += 1

                                ' Every row this loop visits gets the rebuilt description,
                                ' overwriting the fixed text from the query.
                                row.Description = strAccDesc

                            End While

                        Else
                            ' Detailed journal rows get '(code) title' as their description, or a
                            ' fixed Persian placeholder when AccTitle or Code is null. The
                            ' original item description is appended after ' - ' only when
                            ' ShowDocDescInJournal is set. Other detailed books keep the item
                            ' description as fetched.
                            If _LedgerForm.Type = AccTools.AccTypes.BookType.Jrn Then
                                For Each rowDoc As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                                    Dim strDesc As String
                                    strDesc = rowDoc.Description
                                    If rowDoc.IsAccTitleNull OrElse rowDoc.IsCodeNull Then
                                        rowDoc.Description = "(حساب یافت نشد)"
                                    Else
                                        rowDoc.Description = "(" & Common.MakeCodeJoinable(rowDoc.Code) & ")" & " " & rowDoc.AccTitle
                                    End If
                                    If SharedData.AppConfig.Global.ShowDocDescInJournal Then
                                        rowDoc.Description &= " - " & strDesc
                                    End If
                                Next
                            End If

                        End If
                    Finally
                        ' The saved text is restored whether the fills above succeed or throw.
                        Me.daDocumentGoods.SelectCommand.CommandText = strQuery
                    End Try

                    If _LedgerForm.Type <> AccTools.AccTypes.BookType.Jrn Then
                        ' With more than one account form, the title and code of each selected
                        ' control among indexes 1 to 14 are appended with a ' و ' separator.
                        ' Substring(3) then drops the three characters of the leading separator.
                        ' Two selections A and B give ' و A و B', shown as 'A و B'.
                        If .AccForm.Count > 1 Then
                            Me.lblAccount.Text = String.Empty
                            Me.lblCode.Text = String.Empty

                            For i As Integer = 1 To 14
                                If .AccForm.acControls(i).SelectedRow Is Nothing = False Then
                                    With .AccForm.acControls(i)
                                        lblAccount.Text &= " و " & .SelectedRow("Title")
                                        lblCode.Text &= " و " & .SelectedRow("Code")
                                    End With

                                End If
                            Next
                            Me.lblAccount.Text = Me.lblAccount.Text.Substring(3)
                            Me.lblCode.Text = Me.lblCode.Text.Substring(3)
                        Else
                            ' With a single account form the labels are cleared, then filled from
                            ' the selected row's Title and Code, or left blank when nothing is
                            ' selected.
                            If .acAccount.SelectedRow Is Nothing Then
                                Me.lblAccount.Text = String.Empty
                                Me.lblCode.Text = String.Empty
                            Else
                                Me.lblAccount.Text = String.Empty
                                Me.lblCode.Text = String.Empty
                                If .acAccount.SelectedRow Is Nothing = False Then
                                    Me.lblAccount.Text = _LedgerForm.acAccount.SelectedRow("Title")
                                    Me.lblCode.Text = _LedgerForm.acAccount.SelectedRow("Code")
                                End If
                            End If
                        End If

                        Me.lblAccount.Visible = True
                        Me.lblCode.Visible = True
                        Me.Label3.Visible = True
                        Me.Label7.Visible = True

                        ' Printing is enabled when the user's report access bits include the flag
                        ' for this book type; a non-zero And result becomes True. Each case also
                        ' sets the report title. A type not listed leaves both the button and the
                        ' title as they were.
                        Select Case .Type
                            Case AccTools.AccTypes.BookType.Gen
                                btnPrint.Enabled = CBool(CType(CurUser.Access.Reports And AccTools.AccBasicAccess.PrintGenBook, Long)) : Me.lblTitle.Text = "دفتــــــــر كـــــــــل"
                            Case AccTools.AccTypes.BookType.Acc
                                btnPrint.Enabled = CBool(CType(CurUser.Access.Reports And AccTools.AccBasicAccess.PrintAccBook, Long)) : Me.lblTitle.Text = "دفتــــــــر مـعـیـــــن"
                            Case AccTools.AccTypes.BookType.Ana
                                btnPrint.Enabled = CBool(CType(CurUser.Access.Reports And AccTools.AccBasicAccess.PrintAnaBook, Long)) : Me.lblTitle.Text = "دفتــــــــر تفصیــــلی"
                            Case AccTools.AccTypes.BookType.BookTemp
                                btnPrint.Enabled = CBool(CType(CurUser.Access.Reports And AccTools.AccBasicAccess.PrintTemp, Long)) : Me.lblTitle.Text = "دفتــر تفصیلی در تفصیلی"
                        End Select
                    Else
                        ' The journal uses its own print flag and hides the four account labels.
                        btnPrint.Enabled = CBool(CType(CurUser.Access.Reports And AccTools.AccBasicAccess.PrintJournal, Long))
                        Me.lblAccount.Visible = False
                        Me.lblCode.Visible = False
                        Me.Label3.Visible = False
                        Me.Label7.Visible = False
                        Me.lblTitle.Text = "دفتــــــــر روزنــامه"
                    End If

                    ' The range labels follow the ledger form's choice: document dates for by-date
                    ' and by-all, due dates for by-end-date, and otherwise the from and to
                    ' document numbers. Dates are formatted with the company's calendar and
                    ' century settings and '/' as separator, the same call that formats the due
                    ' dates below.
                    If .rbByDate.IsChecked OrElse .rbByAll.IsChecked Then
                        Me.lblFrom.Text = "از تاریخ: "
                        Me.lblTo.Text = "تا تاریخ: "
                        Me.lblFromValue.Text = .txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                        Me.lblToValue.Text = .txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                    ElseIf .rbByEndDate.IsChecked Then
                        Me.lblFrom.Text = "از سررسید:"
                        Me.lblTo.Text = "تا سررسید:"
                        Me.lblFromValue.Text = .txtEndDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                        Me.lblToValue.Text = .txtEndDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                    Else
                        Me.lblFrom.Text = "از سند:"
                        Me.lblTo.Text = "تا سند:"
                        Me.lblFromValue.Text = .txtDocFrom.Value
                        Me.lblToValue.Text = .txtDocTo.Value
                    End If

                    ' A cost-center range is appended to the account label only when both ends are
                    ' selected and their texts differ. Otherwise a selected From is appended on
                    ' its own, and a selected To with no From adds nothing.
                    If _LedgerForm Is Nothing = False Then
                        If _LedgerForm.acCostCenterFrom.SelectedRow Is Nothing = False AndAlso _LedgerForm.acCostCenterTo.SelectedRow Is Nothing = False _
                            AndAlso _LedgerForm.acCostCenterFrom.Text <> _LedgerForm.acCostCenterTo.Text Then
                            Me.lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.CostCenter & " از «" & _LedgerForm.acCostCenterFrom.Text & "»" & " تا «" & _LedgerForm.acCostCenterTo.Text & "»"
                        ElseIf _LedgerForm.acCostCenterFrom.SelectedRow Is Nothing = False Then
                            Me.lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.CostCenter & " " & _LedgerForm.acCostCenterFrom.Text
                        End If
                    End If

                    ' Projects follow the same range rule as cost centers.
                    If _LedgerForm Is Nothing = False Then
                        If _LedgerForm.acProjectFrom.SelectedRow Is Nothing = False AndAlso _LedgerForm.acProjectTo.SelectedRow Is Nothing = False _
                            AndAlso _LedgerForm.acProjectFrom.Text <> _LedgerForm.acProjectTo.Text Then
                            Me.lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.Project & " از «" & _LedgerForm.acProjectFrom.Text & "»" & " تا «" & _LedgerForm.acProjectTo.Text & "»"
                        ElseIf _LedgerForm.acProjectFrom.SelectedRow Is Nothing = False Then
                            Me.lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.Project & " " & _LedgerForm.acProjectFrom.Text
                        End If
                    End If

                    ' One Document object serves all the lookups below: factor tables, related
                    ' objects, doc items and item IDs.
                    Dim objDoc As New Document

                    ' Due dates start from each row's DocDate and are moved forward by the terms
                    ' found for it. Factor details with any of the listed sell or buy types, and
                    ' all AccSelAndBuyForm1 rows with TimeType 0 or above, are loaded once up
                    ' front. EnforceConstraints is turned off so these partial tables load without
                    ' constraint checks against parent rows that are not present.
                    If .cbShowEndDate.IsChecked Then
                        Dim dsSell As New AccWinData.dsReports2
                        dsSell.ViwSellFactorDetail.Clear()
                        objDoc.FillTableByFilter(dsSell, "ViwSellFactorDetail", "SellType in (1,2,4,6,7,10,11) OR BuyType in (1,2,4,6,7,10,11)")
                        Me.dsoDoc.EnforceConstraints = False
                        Me.dsoDoc.AccSelAndBuyForm1.Clear()
                        objDoc.FillTableByFilter(Me.dsoDoc, "AccSelAndBuyForm1", "TimeType>=0")

                        Dim lngRelatedObjectID As Long
                        Dim objPdStart As New DorraTia.PersianDate

                        Using objSellFactor As New SellFactor
                            For Each documentGoodsRow As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                                ' DoEvents lets the window handle messages during this per-row
                                ' pass, as it does in the other long loops.
                                Application.DoEvents()

                                Dim objEndDate As Date = documentGoodsRow.DocDate

                                If (documentGoodsRow.RowState = DataRowState.Deleted) = False Then
                                    ' Only rows tied to a related object (RelationID above zero)
                                    ' look at cheques or factors. Every row that is not deleted
                                    ' still goes through the AccSelAndBuyForm1 step below.
                                    If documentGoodsRow.RelationID > 0 Then

                                        ' For incoming and outgoing cheques, the due date is the
                                        ' date FindChequeInfoFromItemDescription reads from the
                                        ' item description. If that call returns False the date
                                        ' stays DocDate. Warehouse and other types leave it
                                        ' unchanged.
                                        Select Case objDoc.FindRelatedObject(documentGoodsRow.ItemID, lngRelatedObjectID)
                                            Case Document.RelatedObjectType.ChequeIn, Document.RelatedObjectType.ChequeInCash, Document.RelatedObjectType.ChequeInReturn
                                                Dim ChequeNo As Long
                                                If AccTools.Common.FindChequeInfoFromItemDescription(documentGoodsRow.Description, ChequeNo, objPdStart) = True Then
                                                    objEndDate = objPdStart.GeorgianValue
                                                End If

                                            Case Document.RelatedObjectType.ChequeOut, Document.RelatedObjectType.ChequeOutCash, Document.RelatedObjectType.ChequeOutReturn
                                                Dim ChequeNo As Long
                                                If AccTools.Common.FindChequeInfoFromItemDescription(documentGoodsRow.Description, ChequeNo, objPdStart) = True Then
                                                    objEndDate = objPdStart.GeorgianValue
                                                End If

                                            Case Document.RelatedObjectType.SellFactor, Document.RelatedObjectType.SellFactorTrucks
                                                ' For sell factors, the matching detail rows are
                                                ' those with the row's document ID and relation ID.
                                                ' If the row's account is the factor's seller the
                                                ' buy terms apply, and if it is the buyer the sell
                                                ' terms apply.
                                                Dim drs() As AccWinData.dsReports2.ViwSellFactorDetailRow = dsSell.ViwSellFactorDetail.Select("TrucksDocHeaderID=" & documentGoodsRow.ID & " AND TrucksDocItemRelationID=" & documentGoodsRow.RelationID)

                                                For Each drFactor As AccWinData.dsReports2.ViwSellFactorDetailRow In drs
                                                    If documentGoodsRow.TotalID = drFactor.SellerTotalID AndAlso
                                                        documentGoodsRow.ControlID = drFactor.SellerControlID AndAlso
                                                        documentGoodsRow.DetailID1 = drFactor.SellerDetailID1 AndAlso
                                                        documentGoodsRow.DetailID2 = drFactor.SellerDetailID2 Then

                                                        ' Types 2, 4, 6, 7 and 11 add the time as days,
                                                        ' types 1 and 10 add it as months, and other types
                                                        ' add nothing. With BuyType 2 and BuyTime 30 the
                                                        ' date moves 30 days on; with BuyType 1 and BuyTime
                                                        ' 2 it moves two months on.
                                                        If (drFactor.BuyType = 2 OrElse drFactor.BuyType = 6 OrElse drFactor.BuyType = 7 OrElse drFactor.BuyType = 4) OrElse drFactor.BuyType = 11 Then
                                                            objEndDate = objEndDate.AddDays(drFactor.BuyTime)
                                                        Else
                                                            If drFactor.BuyType = 1 OrElse drFactor.BuyType = 10 Then objEndDate = objEndDate.AddMonths(drFactor.BuyTime)
                                                        End If

                                                    End If

                                                    If documentGoodsRow.TotalID = drFactor.BuyerTotalID AndAlso
                                                        documentGoodsRow.ControlID = drFactor.BuyerControlID AndAlso
                                                        documentGoodsRow.DetailID1 = drFactor.BuyerDetailID1 AndAlso
                                                        documentGoodsRow.DetailID2 = drFactor.BuyerDetailID2 Then

                                                        If (drFactor.SellType = 2 OrElse drFactor.SellType = 6 OrElse drFactor.SellType = 7 OrElse drFactor.SellType = 4) OrElse drFactor.SellType = 11 Then
                                                            objEndDate = objEndDate.AddDays(drFactor.SellTime)
                                                        Else
                                                            If drFactor.SellType = 1 OrElse drFactor.SellType = 10 Then objEndDate = objEndDate.AddMonths(drFactor.SellTime)
                                                        End If

                                                    End If
                                                Next
                                            Case Document.RelatedObjectType.Warehouse

                                        End Select

                                    End If

                                    ' Terms stored on the item itself are added on top of any
                                    ' factor or cheque adjustment. TimeType 1 adds months, 0 adds
                                    ' days, and only the first matching row counts.
                                    Dim drAccSelAndBuyForm1() As AccWinData.dsDoc.AccSelAndBuyForm1Row = dsoDoc.AccSelAndBuyForm1.Select("DocItemID=" & documentGoodsRow.ItemID)
                                    If drAccSelAndBuyForm1.Length > 0 Then
                                        With drAccSelAndBuyForm1(0)
                                            If .TimeType = 1 Then
                                                objEndDate = objEndDate.AddMonths(.Time)
                                            ElseIf .TimeType = 0 Then
                                                objEndDate = objEndDate.AddDays(.Time)
                                            End If
                                        End With
                                    End If

                                End If
                                ' EndDate keeps the computed date for sorting and filtering by due
                                ' date, and EndDatePer holds the same date as formatted text.
                                documentGoodsRow.EndDate = objEndDate
                                documentGoodsRow.EndDatePer = New DorraTia.PersianDate(objEndDate).Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                            Next
                        End Using
                    End If

                    ' Cheque lines of one document are folded together. A row qualifies when
                    ' RelationID is above zero and its description begins with one of the six
                    ' prefixes. The first prefix that matches wins, and i ends at st.Length when
                    ' none matches.
                    If .cbColapseCheques.IsChecked Then
                        Me.dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
                        Dim st() As String = {"صدور چك ", "وصول چك پرداختي ", "دريافت چك ", "واگذاري چك ", "در جريان وصول چك ", "وصول چك دريافتي "}
                        Dim st2() As String = {"صدور n فقره چك", "وصول n فقره چك پرداختي", "دريافت n فقره چك", "واگذاري n فقره چك", "در جريان وصول n فقره چك", "وصول n فقره چك دريافتي"}
                        For Each drv As DataRowView In Me.dsMain.AccDocumentGoods.DefaultView
                            Application.DoEvents()
                            Dim dRow As AccWinData.dsReports.AccDocumentGoodsRow = drv.Row
                            If (dRow.RowState = DataRowState.Detached) = False Then
                                If dRow.RelationID > 0 Then
                                    Dim i As Integer
                                    For i = 0 To st.Length - 1
                                        If dRow.Description.StartsWith(st(i)) Then Exit For
                                    Next
                                    If i < st.Length Then
                                        ' Other rows of the same document whose description starts
                                        ' with the same prefix and whose ItemID differs are added
                                        ' into this row and removed. The description becomes the
                                        ' matching template in st2 with the Latin letter n
                                        ' replaced by the row count, so three cheque rows give the
                                        ' count 3.
                                        Dim drRows() As AccWinData.dsReports.AccDocumentGoodsRow = Me.dsMain.AccDocumentGoods.Select("RelationID > 0 AND Description like '" & st(i) & "%' AND ID=" & dRow.ID & " AND ItemID <> " & dRow.ItemID)
                                        If drRows.Length > 0 Then
                                            dRow.Description = st2(i).Replace("n", CStr(drRows.Length + 1))

                                            For Each drRow As AccWinData.dsReports.AccDocumentGoodsRow In drRows
                                                dRow.Credit += drRow.Credit
                                                dRow.Debit += drRow.Debit
                                                ' A removed row becomes Detached, which is why the
                                                ' loop skips Detached rows when the view reaches
                                                ' them. AcceptChanges after each removal also marks
                                                ' every added or changed row as Unchanged.
                                                Me.dsMain.AccDocumentGoods.Rows.Remove(drRow)
                                                dsMain.AccDocumentGoods.AcceptChanges()
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    End If

                    ' Factor lines are merged per RelationID. The Select below is limited to the
                    ' row's document ID, so only rows of that document with the same RelationID
                    ' are folded into the first one visited.
                    If .cbColapseFactors.IsChecked Then
                        ' Sorting by RelationID and then ID places the lines of one factor next to
                        ' each other in the view, so the first one reached collects the rest.
                        Me.dsMain.AccDocumentGoods.DefaultView.Sort = "RelationID, ID"
                        For Each drv As DataRowView In Me.dsMain.AccDocumentGoods.DefaultView
                            Application.DoEvents()
                            Dim dRow As AccWinData.dsReports.AccDocumentGoodsRow = drv.Row
                            If (dRow.RowState = DataRowState.Detached) = False Then
                                If dRow.RelationID > 0 Then
                                    Dim strFactorName As String = ""

                                    ' The factor kind is the first configured name found in the
                                    ' description, checked in the order factor, return, informal.
                                    ' A description containing none of them is not merged.
                                    If dRow.Description.Contains(SharedData.AppConfig.Factor.FactorName) Then strFactorName = SharedData.AppConfig.Factor.FactorName Else If dRow.Description.Contains(SharedData.AppConfig.Factor.FactorReturnName) Then strFactorName = SharedData.AppConfig.Factor.FactorReturnName Else If dRow.Description.Contains(SharedData.AppConfig.Factor.FactorGheiRasmiName) Then strFactorName = SharedData.AppConfig.Factor.FactorGheiRasmiName

                                    If strFactorName.Length > 0 Then
                                        Dim drRows() As AccWinData.dsReports.AccDocumentGoodsRow = Me.dsMain.AccDocumentGoods.Select("RelationID = " & dRow.RelationID & " AND ID=" & dRow.ID & " AND ItemID <> " & dRow.ItemID)
                                        If drRows.Length > 0 Then
                                            ' The new description is a fixed Persian prefix, the
                                            ' row count, a fixed word, and the tail of the old
                                            ' description from the factor name onwards. Four rows
                                            ' of one factor give the count 4.
                                            dRow.Description = "بابت " & (drRows.Length + 1).ToString & " قلم طی " & dRow.Description.Substring(dRow.Description.IndexOf(strFactorName))

                                            For Each drRow As AccWinData.dsReports.AccDocumentGoodsRow In drRows
                                                dRow.Credit += drRow.Credit
                                                dRow.Debit += drRow.Debit
                                                Me.dsMain.AccDocumentGoods.Rows.Remove(drRow)
                                                dsMain.AccDocumentGoods.AcceptChanges()
                                            Next
                                        End If
                                    End If
                                End If
                            End If
                        Next


                    End If

                    ' Each total row is placed by its tag. A SUM over no rows returns NULL, which
                    ' becomes 0. Counts are taken from SQL only in detailed mode; the brief modes
                    ' keep the counts made while rebuilding descriptions.
                    For iIndex As Integer = 0 To dtValue.Rows.Count - 1
                        Select Case dtValue.Rows(iIndex).Item(2)
                            Case 1
                                If dtValue.Rows(iIndex).Item(0) Is DBNull.Value Then
                                    Me.lblCreditSum.Value = 0
                                Else
                                    Me.lblCreditSum.Value = dtValue.Rows(iIndex).Item(0)
                                End If
                                If .rbDetailed.IsChecked Then
                                    If dtValue.Rows(iIndex).Item(1) Is DBNull.Value Then
                                        Me.lblCreditItem.Value = 0
                                    Else
                                        Me.lblCreditItem.Value = dtValue.Rows(iIndex).Item(1)
                                    End If
                                End If

                            Case 2
                                If dtValue.Rows(iIndex).Item(0) Is DBNull.Value Then
                                    Me.lblDebitSum.Value = 0
                                Else
                                    Me.lblDebitSum.Value = dtValue.Rows(iIndex).Item(0)
                                End If
                                If .rbDetailed.IsChecked Then
                                    If dtValue.Rows(iIndex).Item(1) Is DBNull.Value Then
                                        Me.lblDebitItem.Value = 0
                                    Else
                                        Me.lblDebitItem.Value = dtValue.Rows(iIndex).Item(1)
                                    End If
                                End If

                            ' Tags 3 and 4 exist only when strFilter1 was non-empty; otherwise
                            ' SumCreditPrev and SumDebitPrev keep the value they already had.
                            Case 3
                                If dtValue.Rows(iIndex).Item(0) Is DBNull.Value Then
                                    Me.SumCreditPrev = 0
                                Else
                                    Me.SumCreditPrev = dtValue.Rows(iIndex).Item(0)
                                End If

                            Case 4
                                If dtValue.Rows(iIndex).Item(0) Is DBNull.Value Then
                                    Me.SumDebitPrev = 0
                                Else
                                    Me.SumDebitPrev = dtValue.Rows(iIndex).Item(0)
                                End If
                        End Select
                    Next

                    ' With the previous-page option the earlier sums are added to the displayed
                    ' totals. Without it they are zeroed, so the previous-sum labels show 0.
                    If .cbSumOfPreviusePage.IsChecked Then
                        Me.lblCreditSum.Value += Me.SumCreditPrev
                        Me.lblDebitSum.Value += Me.SumDebitPrev
                    Else
                        Me.SumCreditPrev = 0
                        Me.SumDebitPrev = 0
                    End If

                    Me.lblSumCreditPrev.Value = Me.SumCreditPrev
                    Me.lblSumDebitPrev.Value = Me.SumDebitPrev

                    ' DocIDs lists the ID of every row, each between '#' characters: IDs 5 and 7
                    ' give '##5#7#'. The loop walks the table, not the view, so the ID sort set
                    ' just before does not order it. An ID appears once for each row that has it.
                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
                    Me.DocIDs = "#"
                    For Each drr As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                        Me.DocIDs &= "#" & drr.ID
                    Next
                    Me.DocIDs &= "#"

                    ' The view's sort is chosen in layers. Standard books sort by date, number,
                    ' debit side first, total code, ShowOrder and item. Otherwise rows sort by
                    ' date, or by EndDate first for due-date ranges.
                    If AccToolsSettings.StandardBooks Then
                        Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
                    Else
                        If .rbByEndDate.IsChecked = True Then
                            Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [ShowOrder], [ItemID]"
                        Else
                            Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
                        End If
                    End If

                    ' The uncombined option puts the four account codes in front of whatever sort
                    ' was chosen, so rows group per account. Otherwise a journal replaces the sort
                    ' outright, putting FactorNum first when factor numbers are shown.
                    If .rbTypeUnCombined.IsChecked Then
                        Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[TotalCode], [ControlCode], [DetailCode1], [DetailCode2], " & Me.dsMain.AccDocumentGoods.DefaultView.Sort
                    Else
                        If _LedgerForm.Type = AccTools.AccTypes.BookType.Jrn Then
                            If _ShowFactorNum Then
                                Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[FactorNum], [DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
                            Else
                                If .rbByEndDate.IsChecked = True Then
                                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
                                Else
                                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
                                End If
                            End If
                        End If
                    End If

                    ' Credit rows backed by incoming cheques are tinted. The view is sorted by
                    ' account so rows of one account come together, and cheques are fetched again
                    ' only when the account changes.
                    If _LedgerForm.cbSumNonCashed.IsChecked Or _LedgerForm.cbNotSumUnreciveableCheque.IsChecked Then
                        Dim lngNow As Long = Now.Ticks

                        Using objChques As New ChequeIn
                            Dim lngTotalID As Long = 0
                            Dim lngControlID As Long = 0
                            Dim lngDt1ID As Long = 0
                            Dim lngDt2ID As Long = 0
                            Dim strChequeFilter As String
                            ' This changes the view's order for the cheque pass. The order the
                            ' grid shows is saved here and set again after it.
                            Dim strViewSort As String = Me.dsMain.AccDocumentGoods.DefaultView.Sort
                            Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[TotalID],[ControlID],[DetailCode1],[DetailCode2]"

                            For Each drv As DataRowView In Me.dsMain.AccDocumentGoods.DefaultView
                                Application.DoEvents()
                                Dim rowAccDocumentGoods As AccWinData.dsReports.AccDocumentGoodsRow = drv.Row
                                If rowAccDocumentGoods.RowState = DataRowState.Deleted OrElse rowAccDocumentGoods.RowState = DataRowState.Detached Then Continue For
                                ' Only credit rows with a TotalID are checked. The cheque query is
                                ' rebuilt when the row's four IDs differ from the last account
                                ' whose query found cheques. Those keys change only when cheques
                                ' come back, so an account without cheques repeats the query for
                                ' each of its rows.
                                If rowAccDocumentGoods.TotalID > 0 AndAlso rowAccDocumentGoods.Credit > 0 Then
                                    If lngTotalID <> rowAccDocumentGoods.TotalID OrElse lngControlID <> rowAccDocumentGoods.ControlID OrElse lngDt1ID <> rowAccDocumentGoods.DetailID1 OrElse lngDt2ID <> rowAccDocumentGoods.DetailID2 Then
                                        ' The status filter depends on the two options. With
                                        ' summing non-cashed alone it is not-received only; in the
                                        ' other cases it is not-received or cashed, with a cheque
                                        ' date after the form's 'now' date. The date is written as
                                        ' yyyy/MM/dd in the invariant culture to match SQL Server
                                        ' style 111. The account is matched at TotalID and at each
                                        ' lower level whose ID is above zero.
                                        If _LedgerForm.cbSumNonCashed.IsChecked Then
                                            If _LedgerForm.cbNotSumUnreciveableCheque.IsChecked Then
                                                strChequeFilter = "Status in (" & CInt(ChequeStatus.NotRecive) & "," & CInt(ChequeStatus.Cashed) & ") AND ChequeDate > Convert(datetime,'" & _LedgerForm.txtDateNow.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
                                            Else
                                                strChequeFilter = "Status=" & CInt(ChequeStatus.NotRecive)
                                            End If
                                            strChequeFilter &= " AND ID in (Select ChequeInID from AccChequeInCredit where TotalID=" & rowAccDocumentGoods.TotalID
                                            If rowAccDocumentGoods.ControlID > 0 Then strChequeFilter &= " AND ControlID=" & rowAccDocumentGoods.ControlID
                                            If rowAccDocumentGoods.DetailID1 > 0 Then strChequeFilter &= " AND DetailID1=" & rowAccDocumentGoods.DetailID1
                                            If rowAccDocumentGoods.DetailID2 > 0 Then strChequeFilter &= " AND DetailID2=" & rowAccDocumentGoods.DetailID2
                                            strChequeFilter &= ")"
                                        Else
                                            strChequeFilter = "Status in (" & CInt(ChequeStatus.NotRecive) & "," & CInt(ChequeStatus.Cashed) & ") AND ID in (Select ChequeInID from AccChequeInCredit where " &
                                            " TotalID=" & rowAccDocumentGoods.TotalID
                                            If rowAccDocumentGoods.ControlID > 0 Then strChequeFilter &= " AND ControlID=" & rowAccDocumentGoods.ControlID
                                            If rowAccDocumentGoods.DetailID1 > 0 Then strChequeFilter &= " AND DetailID1=" & rowAccDocumentGoods.DetailID1
                                            If rowAccDocumentGoods.DetailID2 > 0 Then strChequeFilter &= " AND DetailID2=" & rowAccDocumentGoods.DetailID2
                                            strChequeFilter &= ")"
                                            strChequeFilter &= " AND ChequeDate > Convert(datetime,'" & _LedgerForm.txtDateNow.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
                                        End If

                                        Me.dsoDoc.EnforceConstraints = False
                                        objChques.FillByFilter(Me.dsoDoc, strChequeFilter)

                                        If Me.dsoDoc.AccChequeIn.Count > 0 Then
                                            lngTotalID = rowAccDocumentGoods.TotalID
                                            lngControlID = rowAccDocumentGoods.ControlID
                                            lngDt1ID = rowAccDocumentGoods.DetailID1
                                            lngDt2ID = rowAccDocumentGoods.DetailID2
                                        End If
                                    End If
                                    ' Each cheque's doc item is taken from dsoDoc, or loaded into
                                    ' it on demand. A ledger row is tinted MistyRose when the
                                    ' item's description, header ID and relation ID match the row,
                                    ' and the search stops at the first match.
                                    Dim objChequeRows As AccWinData.dsDoc.AccChequeInRow() = Me.dsoDoc.AccChequeIn.Select

                                    For Each objChequeRow As AccWinData.dsDoc.AccChequeInRow In objChequeRows
                                        Application.DoEvents()
                                        Dim objDocItemRow As AccWinData.dsDoc.AccDocItemRow = Me.dsoDoc.AccDocItem.FindByID(objChequeRow.DocItemID)

                                        If objDocItemRow Is Nothing Then
                                            objDoc.LoadItemByID(objChequeRow.DocItemID, dsoDoc)
                                            objDocItemRow = Me.dsoDoc.AccDocItem.FindByID(objChequeRow.DocItemID)
                                        End If

                                        If objDocItemRow Is Nothing = False Then
                                            If rowAccDocumentGoods.Description = objDocItemRow.Description AndAlso objDocItemRow.HeaderID = rowAccDocumentGoods.ID AndAlso
                                            objDocItemRow.RelationID = objChequeRow.DocItemRelationID Then
                                                rowAccDocumentGoods.BackColor = Color.MistyRose.ToArgb
                                                Exit For
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                            Me.dsMain.AccDocumentGoods.DefaultView.Sort = strViewSort
                        End Using
                    End If

                    ' With factor numbers shown, each row takes FactorNo from its item's
                    ' AccSelAndBuyForm1 row. Rows without one are subtracted from the credit or
                    ' debit sum and count, then deleted. Deleted rows drop out of the DefaultView
                    ' but stay in the table until AcceptChanges.
                    If _ShowFactorNum Then
                        Me.dsoDoc.EnforceConstraints = False
                        objDoc.FillTableByFilter(dsoDoc, "AccSelAndBuyForm1", "FactorNo>0")

                        If dsMain.AccDocumentGoods.Count > 0 Then
                            For Each rowDoc As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                                If rowDoc.RowState = DataRowState.Deleted OrElse rowDoc.RowState = DataRowState.Detached Then Continue For
                                Application.DoEvents()
                                Dim drAccSelAndBuyForm1() As AccWinData.dsDoc.AccSelAndBuyForm1Row = Me.dsoDoc.AccSelAndBuyForm1.Select("DocItemID=" & rowDoc.ItemID)
                                If drAccSelAndBuyForm1.Length > 0 Then
                                    rowDoc.FactorNum = drAccSelAndBuyForm1(0).FactorNo
                                Else
                                    Me.lblCreditSum.Value -= rowDoc.Credit
                                    Me.lblDebitSum.Value -= rowDoc.Debit
                                    ' A row comes off the credit count when Credit is above zero,
                                    ' and otherwise off the debit count when Debit is, matching
                                    ' the way rows were counted.
                                    If rowDoc.Credit > 0 Then
                                        Me.lblCreditItem.Value -= 1
                                    ElseIf rowDoc.Debit > 0 Then
                                        Me.lblDebitItem.Value -= 1
                                    End If
                                    rowDoc.Delete()
                                End If
                            Next

                            ' When no visible rows remain, a notice is shown; the factor column is
                            ' still set to width 60 and made visible.
                            If Me.dsMain.AccDocumentGoods.DefaultView.Count <= 0 Then DorraTia.DalsaTor.Show("با توجه به انتخاب نمایش شماره فاکتور و عدم وجود شماره فاکتور، هیچ اطلاعاتی نمایش  داده نمی‌شود.", "توجه")

                            Me.dgcFactor.Width = 60
                            Me.dgcFactor.Visible = True
                        Else
                            Me.dgcFactor.Width = dgcFactor.MinimumWidth
                            Me.dgcFactor.Visible = False
                        End If

                    Else
                        Me.dgcFactor.Width = dgcFactor.MinimumWidth
                        Me.dgcFactor.Visible = False
                    End If
                    ' Rows whose item has sale or purchase terms get a fore colour. It starts as
                    ' the default colour and is replaced by the colour of the first of the nine
                    ' configured slots whose Type equals the item's TimeType and whose Time equals
                    ' its Time.
                    If SharedData.AppConfig.SellAndBuy.ColorizeF9 Then
                        Me.dsoDoc.EnforceConstraints = False
                        Me.dsoDoc.AccSelAndBuyForm1.Clear()
                        objDoc.FillTableByFilter(Me.dsoDoc, "AccSelAndBuyForm1", "TimeType>=0")
                        If Me.dsoDoc.AccSelAndBuyForm1.Count > 0 Then
                            For Each documentGoodsRow As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                                Application.DoEvents()
                                If documentGoodsRow.RowState <> DataRowState.Deleted AndAlso (documentGoodsRow.RowState = DataRowState.Detached) = False Then
                                    Dim drAccSelAndBuyForm1() As AccWinData.dsDoc.AccSelAndBuyForm1Row = dsoDoc.AccSelAndBuyForm1.Select("DocItemID=" & documentGoodsRow.ItemID)
                                    If drAccSelAndBuyForm1.Length > 0 Then
                                        With drAccSelAndBuyForm1(0)
                                            If .TimeType >= 0 Then

                                                documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
                                                If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = .TimeType AndAlso .Time = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
                                                    documentGoodsRow.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
                                                End If
                                            End If
                                        End With
                                    End If
                                End If

                            Next
                        End If
                    End If

                    ' Factor colouring runs only when it is enabled, the first colour slot has a
                    ' Time above zero, and the table has at most 1000 rows. The limit bounds the
                    ' per-row GetItemIDs calls and the IN list built from them.
                    If SharedData.AppConfig.SellAndBuy.ColorizeFactor _
                        AndAlso SharedData.AppConfig.SellAndBuy.DisplayColors01.Time > 0 AndAlso dsMain.AccDocumentGoods.Count <= 1000 Then
                        ' strItemIDs starts with -1, so the IN list is never empty. Rows with a
                        ' RelationID add the item IDs GetItemIDs returns and keep them in ItemIDs;
                        ' other rows add their document ID.
                        Dim strItemIDs As String = "-1", lngTotalID As Long = 0, lngControlID As Long = 0
                        For Each drg As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                            If drg.RowState = DataRowState.Deleted OrElse drg.RowState = DataRowState.Detached Then
                            Else
                                If drg.RelationID > 0 Then
                                    drg.ItemIDs = objDoc.GetItemIDs(drg.ID, CInt(drg.RelationID))
                                    strItemIDs &= "," & drg.ItemIDs
                                Else
                                    strItemIDs &= "," & drg.ID
                                End If
                            End If
                        Next

                        Dim dsSell As New AccWinData.dsReports2
                        dsSell.ViwSellFactorDetail.Clear()
                        ' Factor details are loaded once for the whole list, matching either the
                        ' item or the trucks item. Each row then uses the first detail that
                        ' matches its own ItemIDs.
                        objDoc.FillTableByFilter(dsSell, "ViwSellFactorDetail", "SellType in (1,2,4,6,7,10,11) and (DocItemID in (" & strItemIDs & ") OR TrucksDocItemID in (" & strItemIDs & "))")
                        If dsSell.ViwSellFactorDetail.Count > 0 Then
                            For Each drg As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                                Application.DoEvents()
                                If drg.RowState <> DataRowState.Deleted Then
                                    Dim drs() As AccWinData.dsReports2.ViwSellFactorDetailRow = dsSell.ViwSellFactorDetail.Select("DocItemID in (" & drg.ItemIDs & ") OR TrucksDocItemID in (" & drg.ItemIDs & ")")
                                    If drs.Length > 0 Then
                                        Dim drFactor As AccWinData.dsReports2.ViwSellFactorDetailRow = drs(0)
                                        ' A row with more debit than credit is coloured by the
                                        ' sell terms, and any other row by the buy terms. Types 1
                                        ' and 10 are compared with slots of Type 1, and types 2,
                                        ' 4, 6, 7 and 11 with slots of Type 0, the same split as
                                        ' months and days in the due-date step. The first matching
                                        ' slot of nine wins over the default colour.
                                        If drg.Credit < drg.Debit Then
                                            If drFactor.SellType = 1 OrElse drFactor.SellType = 10 Then
                                                drg.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
                                                If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 1 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
                                                End If
                                            ElseIf (drFactor.SellType = 2 OrElse drFactor.SellType = 6 OrElse drFactor.SellType = 7 OrElse drFactor.SellType = 4) OrElse drFactor.SellType = 11 Then
                                                drg.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
                                                If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 0 AndAlso drFactor.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
                                                End If
                                            End If

                                        Else
                                            If drFactor.BuyType = 1 OrElse drFactor.BuyType = 10 Then
                                                drg.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
                                                If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 1 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
                                                End If
                                            ElseIf (drFactor.BuyType = 2 OrElse drFactor.BuyType = 6 OrElse drFactor.BuyType = 7 OrElse drFactor.BuyType = 4) OrElse drFactor.BuyType = 11 Then
                                                drg.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
                                                If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
                                                ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 0 AndAlso drFactor.BuyTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
                                                    drg.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                            Next
                        End If
                    End If

                    ' AcceptChanges removes the rows deleted above from the table for good, so the
                    ' passes after it never read a Deleted row.
                    Me.dsMain.AccDocumentGoods.AcceptChanges()

                    ' Only the larger side shows a remainder. Debit 1000 and credit 400 give a
                    ' debit remainder of 600 and a credit remainder of 0; equal sums give 0 on
                    ' both sides.
                    If Me.lblDebitSum.Value > Me.lblCreditSum.Value Then
                        Me.lblDebitRem.Value = Me.lblDebitSum.Value - Me.lblCreditSum.Value
                        Me.lblCreditRem.Value = 0
                    Else
                        Me.lblDebitRem.Value = 0
                        Me.lblCreditRem.Value = Me.lblCreditSum.Value - Me.lblDebitSum.Value
                    End If

                    ' The item label counts the rows visible in the view after all removals.
                    Me.lblTotalItem.Text = "1 از " & Me.dsMain.AccDocumentGoods.DefaultView.Count

                    ' Unless the setting is Show, each row's debit and credit lose their decimals.
                    ' Cut truncates, and any other value rounds with Math.Round, which sends
                    ' halves to the even neighbour: 2.5 becomes 2 and 3.5 becomes 4. The totals
                    ' above were taken from the SQL sums before this step.
                    If SharedData.AppConfig.Company.RialDecimalLedger <> AccConfigurationValues.CompanyInfo.DecimalCutType.Show Then
                        For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                            If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Cut Then
                                obj.Debit = Math.Truncate(obj.Debit)
                                obj.Credit = Math.Truncate(obj.Credit)
                            Else
                                obj.Debit = Math.Round(obj.Debit, 0)
                                obj.Credit = Math.Round(obj.Credit, 0)
                            End If
                        Next
                    End If

                    ' Without the century setting, a trimmed 10-character date shaped yyyy/mm/dd
                    ' loses its first two characters and becomes yy/mm/dd. Other lengths are left
                    ' alone.
                    If Not SharedData.AppConfig.Company.TarikhBaGharn Then
                        For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                            obj.DocDatePer = obj.DocDatePer.Trim
                            If obj.DocDatePer.Length = 10 Then obj.DocDatePer = obj.DocDatePer.Substring(2)
                        Next
                    End If

                    ' Selected rows whose Confirmed value is not 1 take that value as their
                    ' background colour.
                    For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods.Select("Selected AND Confirmed <> 1")
                        obj.BackColor = obj.Confirmed
                    Next

                    ' Every text column is passed through StandardTextPer as the last change
                    ' before binding.
                    For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                        obj.Description = DorraTia.Language.StandardTextPer(obj.Description, False)
                        obj.TotalTitle = DorraTia.Language.StandardTextPer(obj.TotalTitle, False)
                        obj.ControlTitle = DorraTia.Language.StandardTextPer(obj.ControlTitle, False)
                        obj.Detail1Title = DorraTia.Language.StandardTextPer(obj.Detail1Title, False)
                        obj.Detail2Title = DorraTia.Language.StandardTextPer(obj.Detail2Title, False)
                        obj.AccTitle = DorraTia.Language.StandardTextPer(obj.AccTitle, False)
                    Next

                    ' ShowRem runs before the grid is bound again to the sorted view.
                    ShowRem()
                    Me.grdMainNoAutoSize.DataSource = Me.dsMain.AccDocumentGoods.DefaultView
                End With
            End If
        ElseIf _SearchForm IsNot Nothing Then
            Me.cbDescriptionFromPersonInfo.Visible = False
            ComputeDocSearchFilter(strFilter, strFilter1)
            With _SearchForm
                Me.dgcFactor.Width = dgcFactor.MinimumWidth
                Me.dgcFactor.Visible = False
                Me.grdMainNoAutoSize.DataSource = Nothing

                Me.lblAccount.Visible = False
                Me.lblCode.Visible = False
                Me.Label3.Visible = False
                Me.Label7.Visible = False
                Me.lblTitle.Text = "نتیجه جستجوی سند"
                Me.lblFrom.Visible = False
                Me.lblTo.Visible = False
                Me.lblFromValue.Visible = False
                Me.lblToValue.Visible = False

                dsMain.AccDocumentGoods.Clear()

                Me.daDocumentGoods.SelectCommand.Connection = SharedData.MainConnection
                Dim strQuery As String = daDocumentGoods.SelectCommand.CommandText
                Dim dtValue As New DataTable
                Try
                    ' The saved base text gets the WHERE clause, and the Finally block restores it
                    ' even if a fill throws.
                    Me.daDocumentGoods.SelectCommand.CommandText &= " Where " & strFilter
                    Me.daDocumentGoods.Fill(Me.dsMain.AccDocumentGoods)
                    Me.daDocumentGoods.SelectCommand.CommandText = "SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 1 FROM dbo.AccDocumentGoodsPhase2 WITH(NOLOCK)" & _
    " WHERE (Credit > 0) AND " & strFilter & " UNION " & _
    "SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 2 FROM dbo.AccDocumentGoodsPhase2 WITH(NOLOCK) WHERE (Debit > 0) AND " & strFilter
                    Me.daDocumentGoods.Fill(dtValue)
                Finally
                    Me.daDocumentGoods.SelectCommand.CommandText = strQuery
                End Try
                ' Here the item label counts the table rows, because this mode removes none.
                Me.lblTotalItem.Text = "1 از " & Me.dsMain.AccDocumentGoods.Count
                ' The tag in column 2 tells the credit pair (1) from the debit pair (2).
                Dim iCredit As Integer = If(CInt(dtValue.Rows(0).Item(2)) = 1, 0, 1)
                ' Both positions are read below, which relies on dtValue holding the two tagged
                ' rows; UNION keeps both because their tags differ. With the rows in the order 2,
                ' 1, iCredit is 1 and iDebit is 0.
                Dim iDebit As Integer = 1 - iCredit
                If dtValue.Rows(iCredit).Item(0) Is DBNull.Value Then
                    Me.lblCreditSum.Value = 0
                Else
                    Me.lblCreditSum.Value = dtValue.Rows(iCredit).Item(0)
                End If

                If dtValue.Rows(iDebit).Item(0) Is DBNull.Value Then
                    Me.lblDebitSum.Value = 0
                Else
                    Me.lblDebitSum.Value = dtValue.Rows(iDebit).Item(0)
                End If

                If dtValue.Rows(iCredit).Item(1) Is DBNull.Value Then
                    Me.lblCreditItem.Value = 0
                Else
                    Me.lblCreditItem.Value = dtValue.Rows(iCredit).Item(1)
                End If

                If dtValue.Rows(iDebit).Item(1) Is DBNull.Value Then
                    Me.lblDebitItem.Value = 0
                Else
                    Me.lblDebitItem.Value = dtValue.Rows(iDebit).Item(1)
                End If

                ' The remainder rule is the same as in ledger mode: the larger side shows the
                ' difference and the other shows 0.
                If Me.lblDebitSum.Value > Me.lblCreditSum.Value Then
                    Me.lblDebitRem.Value = Me.lblDebitSum.Value - Me.lblCreditSum.Value
                    Me.lblCreditRem.Value = 0
                Else
                    Me.lblDebitRem.Value = 0
                    Me.lblCreditRem.Value = Me.lblCreditSum.Value - Me.lblDebitSum.Value
                End If

                ' DocIDs, the sort, the decimal cut, the confirmation colour and the text pass
                ' follow the same rules as in ledger mode.
                Me.dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
                Me.DocIDs = "#"
                For Each drr As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                    Me.DocIDs &= "#" & drr.ID
                Next
                Me.DocIDs &= "#"
                If _LedgerForm IsNot Nothing AndAlso _LedgerForm.rbByEndDate.IsChecked = True Then
                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [ShowOrder], [ItemID]"
                Else
                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
                End If

                If SharedData.AppConfig.Company.RialDecimalLedger <> AccConfigurationValues.CompanyInfo.DecimalCutType.Show Then
                    For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                        If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Cut Then
                            obj.Debit = Math.Truncate(obj.Debit)
                            obj.Credit = Math.Truncate(obj.Credit)
                        Else
                            obj.Debit = Math.Round(obj.Debit, 0)
                            obj.Credit = Math.Round(obj.Credit, 0)
                        End If
                    Next
                End If

                For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods.Select("Selected AND Confirmed <> 1")
                    obj.BackColor = obj.Confirmed
                Next

                For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                    obj.Description = DorraTia.Language.StandardTextPer(obj.Description, False)
                    obj.TotalTitle = DorraTia.Language.StandardTextPer(obj.TotalTitle, False)
                    obj.ControlTitle = DorraTia.Language.StandardTextPer(obj.ControlTitle, False)
                    obj.Detail1Title = DorraTia.Language.StandardTextPer(obj.Detail1Title, False)
                    obj.Detail2Title = DorraTia.Language.StandardTextPer(obj.Detail2Title, False)
                    obj.AccTitle = DorraTia.Language.StandardTextPer(obj.AccTitle, False)
                Next

                ShowRem()
                Me.grdMainNoAutoSize.DataSource = Me.dsMain.AccDocumentGoods.DefaultView
            End With

        ElseIf _TableName <> "" Then
            Me.cbDescriptionFromPersonInfo.Visible = False
            With _SearchForm
                Me.grdMainNoAutoSize.DataSource = Nothing

                Me.lblAccount.Visible = False
                Me.lblCode.Visible = False
                Me.Label3.Visible = False
                Me.Label7.Visible = False
                Me.lblTitle.Text = "فروش‌های سررسید شده"
                Me.lblFrom.Visible = False
                Me.lblTo.Visible = False
                Me.lblFromValue.Visible = False
                Me.lblToValue.Visible = False

                ' A _TableName of T with a _Filter of X=1 gives ' ItemID in (Select ItemID From T
                ' WHERE X=1)'.
                strFilter = " ItemID in (Select ItemID From " & Me._TableName & " WHERE " & Me._Filter & ")"
                Me.daDocumentGoods.SelectCommand.Connection = SharedData.MainConnection
                Dim strQuery As String = daDocumentGoods.SelectCommand.CommandText
                Try
                    Me.daDocumentGoods.SelectCommand.CommandText &= " Where " & strFilter
                    Me.daDocumentGoods.Fill(Me.dsMain.AccDocumentGoods)
                Finally
                    Me.daDocumentGoods.SelectCommand.CommandText = strQuery
                End Try

                Me.lblTotalItem.Text = "1 از " & Me.dsMain.AccDocumentGoods.Count
                Me.lblCreditSum.Value = 0
                Me.lblDebitSum.Value = 0
                Me.lblCreditItem.Value = 0
                Me.lblDebitItem.Value = 0
                If Me.lblDebitSum.Value > Me.lblCreditSum.Value Then
                    Me.lblDebitRem.Value = Me.lblDebitSum.Value - Me.lblCreditSum.Value
                    Me.lblCreditRem.Value = 0
                Else
                    Me.lblDebitRem.Value = 0
                    Me.lblCreditRem.Value = Me.lblCreditSum.Value - Me.lblDebitSum.Value
                End If

                Me.dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
                Me.DocIDs = "#"
                For Each drr As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                    Me.DocIDs &= "#" & drr.ID
                Next
                Me.DocIDs &= "#"
                If _LedgerForm IsNot Nothing AndAlso _LedgerForm.rbByEndDate.IsChecked = True Then
                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [ShowOrder], [ItemID]"
                Else
                    Me.dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
                End If

                If SharedData.AppConfig.Company.RialDecimalLedger <> AccConfigurationValues.CompanyInfo.DecimalCutType.Show Then
                    For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                        If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Cut Then
                            obj.Debit = Math.Truncate(obj.Debit)
                            obj.Credit = Math.Truncate(obj.Credit)
                        Else
                            obj.Debit = Math.Round(obj.Debit, 0)
                            obj.Credit = Math.Round(obj.Credit, 0)
                        End If
                    Next
                End If

                For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods.Select("Selected AND Confirmed <> 1")
                    obj.BackColor = obj.Confirmed
                Next

                For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                    obj.Description = DorraTia.Language.StandardTextPer(obj.Description, False)
                    obj.TotalTitle = DorraTia.Language.StandardTextPer(obj.TotalTitle, False)
                    obj.ControlTitle = DorraTia.Language.StandardTextPer(obj.ControlTitle, False)
                    obj.Detail1Title = DorraTia.Language.StandardTextPer(obj.Detail1Title, False)
                    obj.Detail2Title = DorraTia.Language.StandardTextPer(obj.Detail2Title, False)
                    obj.AccTitle = DorraTia.Language.StandardTextPer(obj.AccTitle, False)
                Next

                ShowRem()
                Me.grdMainNoAutoSize.DataSource = Me.dsMain.AccDocumentGoods.DefaultView
            End With
        End If

        ' txtSearch keeps a reference to the grid in its Tag.
        Me.txtSearch.Tag = grdMainNoAutoSize

        ' This block runs only when pre-selected item IDs were given. Each ID marks every view row
        ' with that ItemID as Selected, scanning the whole view once per ID, and iIndex records
        ' the view position of the first match. The RowFilter then limits the view to selected
        ' rows.
        If _PreSelectItems Is Nothing Then
        Else
            Dim iIndex As Integer = -1
            Me.grdMainNoAutoSize.DataSource = Nothing
            For Each id As Long In _PreSelectItems
                Application.DoEvents()
                Dim iSpot As Integer
                For iSpot = 0 To dsMain.AccDocumentGoods.DefaultView.Count - 1
                    Dim row As AccWinData.dsReports.AccDocumentGoodsRow = dsMain.AccDocumentGoods.DefaultView(iSpot).Row
                    If id = row.ItemID Then
                        row.Selected = True
                        If iIndex = -1 Then iIndex = iSpot
                    End If
                Next
            Next
            dsMain.AccDocumentGoods.DefaultView.RowFilter = "Selected"

            ' The decimal cut, confirmation colour and text pass run again over the whole table,
            ' including rows hidden by the filter. Truncating or rounding a whole number again
            ' leaves it unchanged.
            If SharedData.AppConfig.Company.RialDecimalLedger <> AccConfigurationValues.CompanyInfo.DecimalCutType.Show Then
                For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods
                    If SharedData.AppConfig.Company.RialDecimalLedger = AccConfigurationValues.CompanyInfo.DecimalCutType.Cut Then
                        obj.Debit = Math.Truncate(obj.Debit)
                        obj.Credit = Math.Truncate(obj.Credit)
                    Else
                        obj.Debit = Math.Round(obj.Debit, 0)
                        obj.Credit = Math.Round(obj.Credit, 0)
                    End If
                Next
            End If

            For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods.Select("Selected AND Confirmed <> 1")
                obj.BackColor = obj.Confirmed
            Next

            For Each obj As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                obj.Description = DorraTia.Language.StandardTextPer(obj.Description, False)
                obj.TotalTitle = DorraTia.Language.StandardTextPer(obj.TotalTitle, False)
                obj.ControlTitle = DorraTia.Language.StandardTextPer(obj.ControlTitle, False)
                obj.Detail1Title = DorraTia.Language.StandardTextPer(obj.Detail1Title, False)
                obj.Detail2Title = DorraTia.Language.StandardTextPer(obj.Detail2Title, False)
                obj.AccTitle = DorraTia.Language.StandardTextPer(obj.AccTitle, False)
            Next

            ShowRem()
            Me.grdMainNoAutoSize.DataSource = Me.dsMain.AccDocumentGoods.DefaultView
        End If

        ' For due-date ranges, rows are trimmed to the range by EndDate. When the previous-page
        ' option is on, rows due before the From date are first added to the previous sums and
        ' deleted; then every row due after To or before From is deleted. Select returns only
        ' current rows, so rows deleted in the first pass are not met again. With a range of day
        ' 10 to day 20, a row due on day 5 is summed and dropped, one due on day 25 is dropped,
        ' and one due on day 15 stays.
        If _LedgerForm IsNot Nothing AndAlso _LedgerForm.rbByEndDate.IsChecked Then
            Me._EndDateFilter = " EndDate < '" & _LedgerForm.txtEndDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            If _LedgerForm.cbSumOfPreviusePage.IsChecked Then
                For Each drgr As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods.Select(_EndDateFilter)
                    Me.SumDebitPrev += drgr.Debit
                    Me.SumCreditPrev += drgr.Credit
                    drgr.Delete()
                Next
            End If
            Me._EndDateFilter = " EndDate >  '" & _LedgerForm.txtEndDateTo.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "' OR EndDate < '" & _LedgerForm.txtEndDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "'"
            For Each drgr As AccWinData.dsReports.AccDocumentGoodsRow In dsMain.AccDocumentGoods.Select(_EndDateFilter)
                drgr.Delete()
            Next

            ' The item counts are redone over the rows not deleted. A row counts as credit when
            ' Credit is above zero, and otherwise as debit when Debit is.
            Me.lblCreditItem.Value = 0
            Me.lblDebitItem.Value = 0
            For Each rowDoc As AccWinData.dsReports.AccDocumentGoodsRow In Me.dsMain.AccDocumentGoods
                If rowDoc.RowState = DataRowState.Deleted Then Continue For
                If rowDoc.Credit > 0 Then
                    Me.lblCreditItem.Value += 1
                ElseIf rowDoc.Debit > 0 Then
                    Me.lblDebitItem.Value += 1
                End If
            Next

            ' _EndDateFilter is left empty after the load on both paths.
            Me._EndDateFilter = String.Empty
        Else
            Me._EndDateFilter = String.Empty
        End If

        ' This final AcceptChanges removes the rows deleted by the due-date pass before
        ' CreateSellfactorItems runs on the table.
        Me.dsMain.AccDocumentGoods.AcceptChanges()

        CreateSellfactorItems()

        ' The grid moves to its last row, and the cursor goes back to Default.
        grdMainNoAutoSize.MoveLast()
        Cursor = Cursors.Default
    End Sub


End Class
