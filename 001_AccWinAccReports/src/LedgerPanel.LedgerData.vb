' Builds ledger and journal rows for every company database whose checkbox is checked in pnlList,
' working through one account filter at a time. For each database it loads the account list. It
' then repeatedly takes the WHERE clauses from ComputeLedgerFilter and asks DoNext whether another
' account follows. Each pass rewrites the shared daDocumentGoods select command for the detailed,
' brief or brief-by-date layout, fills a goods table, gathers credit and debit totals, and
' restores the command text. Descriptions are then rebuilt from account codes, and previous-page
' totals accumulate across all passes.
Imports System.Data.SqlClient
Imports AccData.DataUtils
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsAccounts
Imports AccWinData.dsReports
Imports DorraTia
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Partial Public Class LedgerPanel
  Inherits AccTools.BaseFormRad

  Private Sub LoadLedgerData()
    Dim Filter = ""
    Dim BreifDateFilter = ""
    Dim dsReport As New dsAccounts
    ' Both previous-page totals are declared outside both loops, so they add up over every checked
    ' database and every account pass rather than resetting per account.
    Dim PreviusePageDebit As Decimal = 0
    Dim PreviusePageDebtor As Decimal = 0
    ' Each checkbox's Tag selects the connection, and its Text names the database in messages and
    ' in rows split in the brief layout.
    For Each cb As RadCheckBox In pnlList.Controls
      If cb.IsChecked Then
        Try
          Dim Conn As SqlConnection = PublicValues.GetConnection(cb.Tag)
          Accounts.LoadAccList(dsReport, Conn, False, False)
          Dim MoreAccounts As Boolean = False

          Do
            ' A False result shows an account-not-found notice, and Continue For leaves the Do
            ' loop, so the rest of this database is skipped and the next checkbox is processed.
            If Not ComputeLedgerFilter(dsReport, Filter, BreifDateFilter) Then
              DalsaTor.Show("اطلاعات " & cb.Text & vbCrLf & vbCrLf &
           "حساب با كد داده شده یافت نشد. چشم پوشی گردید.", "خطا در تولید گزارش")
              Continue For
            End If

            ' DoNext is read before querying, so the loop condition at the bottom reflects whether
            ' another account follows this one.
            MoreAccounts = DoNext
            With daDocumentGoods.SelectCommand
              .Connection = Conn
              ' The command timeout reuses the connection's timeout value in seconds.
              .CommandTimeout = Conn.ConnectionTimeout
            End With
            ' The base text is saved because every layout overwrites CommandText or appends to it.
            ' The Finally block puts it back, so a later pass, which in detailed mode appends its
            ' own Where, starts from the original text.
            Dim SelectCommand = daDocumentGoods.SelectCommand.CommandText
            Dim dtAccDocumentGoods = New AccDocumentGoodsDataTable
            Dim SumTable = New DataTable

            Try
              If rbDetailed.IsChecked Then
                ' Detailed mode keeps the command's existing column list and only appends the
                ' account filter.
                daDocumentGoods.SelectCommand.CommandText &= " Where " & Filter

              ElseIf rbBrief.IsChecked Then

                ' Both brief queries collapse a document's items into per-document sums. Grouping
                ' on dbo.IsZero(Credit) keeps a document's credit lines and non-credit lines in
                ' separate rows. The full-account variant keeps the control and detail IDs, while
                ' the other zeroes them so rows merge at total-account level.
                If cbFullAccount.IsChecked Then
                  daDocumentGoods.SelectCommand.CommandText =
                      "SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, ControlID, DetailID1, DetailID2,IsPermanent, Sum(Credit) as Credit, Sum(Debit) as Debit, " &
                      "'به شــرح سنـد' as Description, dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected" &
                      " FROM AccDocumentGoodsPhase2 WITH(NOLOCK)" &
                      " Where " & Filter & " GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, ControlID, DetailID1, DetailID2, Flags, IsPermanent order by number"
                Else
                  daDocumentGoods.SelectCommand.CommandText =
                     "SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, Sum(Credit) as Credit, Sum(Debit) as Debit, " &
                     "'به شــرح سنـد' as Description, dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected" &
                     " FROM AccDocumentGoodsPhase2 WITH(NOLOCK)" &
                     " Where " & Filter & " GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, Flags, IsPermanent order by number"
                End If

              ElseIf rbBriefByDate.IsChecked Then

                ' Brief-by-date first runs CreateBreifByDateNumbers with the day span and the
                ' Gregorian start date. The grouping query below then sums on TempNumber and
                ' TempDate, so the procedure must run first on the same connection's database.
                daDocumentGoods.SelectCommand.Parameters.Clear()
                daDocumentGoods.SelectCommand.CommandText = "CreateBreifByDateNumbers"
                daDocumentGoods.SelectCommand.CommandType = CommandType.StoredProcedure
                daDocumentGoods.SelectCommand.Parameters.Add("@DAYS", SqlDbType.Int)
                daDocumentGoods.SelectCommand.Parameters("@DAYS").Value = txtBriefByDateDays.Value
                daDocumentGoods.SelectCommand.Parameters.Add("@StartDate", SqlDbType.DateTime)
                daDocumentGoods.SelectCommand.Parameters("@StartDate").Value = txtDateFrom.DateValue.GeorgianValue
                ' The connection is opened only for the procedure and closed in Finally, because
                ' the later Fill calls open and close it themselves.
                If daDocumentGoods.SelectCommand.Connection.State = ConnectionState.Closed Then daDocumentGoods.SelectCommand.Connection.Open()
                Try
                  daDocumentGoods.SelectCommand.ExecuteNonQuery()
                Finally
                  daDocumentGoods.SelectCommand.Connection.Close()
                  ' CommandType is reset here so that a failing procedure does not leave the
                  ' shared command in stored-procedure mode.
                  daDocumentGoods.SelectCommand.CommandType = CommandType.Text
                End Try
                daDocumentGoods.SelectCommand.CommandType = CommandType.Text
                daDocumentGoods.SelectCommand.CommandText = "SELECT 0 as ID, TempNumber as Number, Min(UserNumber) as UserNumber, TempDate as DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, Sum(Credit) as Credit, Sum(Debit) as Debit, " &
                                                            "'به شــرح سنـد' as Description, dbo.FARSI_DATE2(TempDate) as DocDatePer, " &
                                                            "0 as Selected" &
                                                            " FROM AccDocumentGoodsPhase2 WITH(NOLOCK)" &
                                                            " Where " & Filter & " GROUP BY dbo.IsZero(Credit), TempNumber, TempDate, TotalID, Flags, IsPermanent " &
                                                            " order by number"
              End If

              ' BeginLoadData suspends notifications, index maintenance and constraints while Fill
              ' adds rows.
              dtAccDocumentGoods.BeginLoadData()
              daDocumentGoods.Fill(dtAccDocumentGoods)
              dtAccDocumentGoods.EndLoadData()
              ' SumTable receives four single-row aggregates tagged 1 to 4 in the third column.
              ' Tags 1 and 2 hold the credit and debit totals and counts under Filter, and tags 3
              ' and 4 hold them under BreifDateFilter. SUM over no matching rows returns NULL,
              ' which the DBNull checks below handle.
              daDocumentGoods.SelectCommand.CommandText = "SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 1 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Credit > 0) AND " & Filter &
                                                          " UNION SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 2 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & Filter
              daDocumentGoods.Fill(SumTable)
              daDocumentGoods.SelectCommand.CommandText = "SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 3 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Credit > 0) AND " & BreifDateFilter &
                                                          " UNION SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 4 FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & BreifDateFilter
              daDocumentGoods.Fill(SumTable)

              If rbBrief.IsChecked Then

                Dim ConstDesc As String
                ' ConstDesc is the fixed phrase appended to brief descriptions: non-journal books
                ' refer the reader to the journal, and the journal refers to the document itself.
                If Type <> AccTypes.BookType.Journal Then
                  ConstDesc = "به شرح مندرج در دفتر روزنامه"
                Else
                  ConstDesc = "به شــرح سنـد"
                End If
                ' Rows are walked from the end backwards, so rows appended by the split below land
                ' past the starting index and are never visited again.
                Dim Index = dtAccDocumentGoods.Count
                While Index > 0
                  Index -= 1
                  Dim RowLoop As AccDocumentGoodsRow = dtAccDocumentGoods(Index)

                  Dim ExtraDesc = ""
                  ' When the total account is not found, the description starts empty and
                  ' TotalCode is left unset.
                  Dim RowTotal As dsAccounts.AccTotalRow = dsReport.AccTotal.FindByID(RowLoop.TotalID)
                  If RowTotal IsNot Nothing Then
                    ExtraDesc = Language.StandardText("(" & RowTotal.Code & ") ", False, SharedData.AppConfig.Global.ChangeDigitShapes) & RowTotal.Title
                    RowLoop.TotalCode = RowTotal.Code
                  End If

                  If Type = AccTypes.BookType.Journal Then
                    If SharedData.AppConfig.Global.ShowConstDescInJournal Then
                      ExtraDesc &= " - " & ConstDesc
                    End If
                  Else
                    If SharedData.AppConfig.Global.ShowConstDescInLedgers Then
                      ExtraDesc &= " - " & ConstDesc
                    End If
                  End If
                  ' A grouped row with both sides nonzero is split. A copy carrying the credit
                  ' sum, zero debit and the same description is appended, and the original keeps
                  ' only its debit. For example, Credit 500 and Debit 200 become one row of 500
                  ' credit and one row of 200 debit.
                  If RowLoop.Credit <> 0 AndAlso RowLoop.Debit <> 0 Then
                    Dim newRow = dtAccDocumentGoods.AddAccDocumentGoodsRow(
                                     RowLoop.ID, RowLoop.Number, RowLoop.UserNumber, RowLoop.DocDate, RowLoop.Flags, RowLoop.IsPermanent, RowLoop.ItemID, RowLoop.TotalID,
                                     0, 0, 0, RowLoop.Credit, 0, ExtraDesc,
                                     RowLoop.DocDate, RowLoop.DocDatePer, RowLoop.DocDatePer, If(RowTotal IsNot Nothing, RowTotal.Code, ""), "", "", "", "", 0, 0, False, 0, 0, 0, 0,
                                     cb.Text, 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
                    newRow.SetForeColorNull()
                    newRow.SetBackColorNull()
                    RowLoop.Credit = 0
                  End If
                  RowLoop.Description = ExtraDesc
                End While

              Else
                ' In detailed and brief-by-date journals, each description is prefixed with the
                ' account's code and title, looked up from the row's four account IDs.
                ' ShowDocDescInJournal decides whether the document's own text is kept after a
                ' dash.
                If Type = AccTypes.BookType.Journal Then
                  For Each Row As AccDocumentGoodsRow In dtAccDocumentGoods
                    Dim TotalRow = SharedData.FindAccListRow(Row.TotalID, Row.ControlID, Row.DetailID1, Row.DetailID2, True, False)

                    If SharedData.AppConfig.Global.ShowDocDescInJournal Then
                      Row.Description = "(" & Common.MakeCodeJoinable(TotalRow.Code) & ") " & TotalRow.Title & " - " & Row.Description
                    Else
                      Row.Description = "(" & Common.MakeCodeJoinable(TotalRow.Code) & ") " & TotalRow.Title
                    End If
                  Next
                End If
              End If

            Finally
              daDocumentGoods.SelectCommand.CommandText = SelectCommand
            End Try

            '-----  SUM OF PRECIOUS PAGE START------
            If cbSumOfPreviusePage.IsChecked Then
              ' UNION guarantees no row order, so each of the four rows is matched by its tag in
              ' column 2 rather than by position. Only tags 3 and 4, the BreifDateFilter totals,
              ' feed the previous-page sums.
              For i As Integer = 0 To 3
                Select Case SumTable.Rows(i).Item(2)
                  Case 3  'Credit
                    If SumTable.Rows(i).Item(0) IsNot DBNull.Value Then
                      PreviusePageDebit += SumTable.Rows(i).Item(0)
                    End If
                  Case 4  'Debit
                    If SumTable.Rows(i).Item(0) IsNot DBNull.Value Then
                      PreviusePageDebtor += SumTable.Rows(i).Item(0)
                    End If
                End Select
              Next
            End If
            '-----  SUM OF PRECIOUS PAGE END------
          Loop While MoreAccounts
        Catch ex As Exception
          ' An exception ends only the current database's account loop. It is shown, and the outer
          ' loop continues with the next checked checkbox.
          AzExceptionShow.Show(ex, "", "")
        End Try
      End If
    Next
    acAccount.SelectAll()
  End Sub

#Region " DESIGNER "

#End Region

End Class
