' LoadLedgerData rebuilds the ledger or journal grid from every source database whose checkbox is
' ticked on the ledger panel, appending all of their rows into the one dsMain.AccDocumentGoods
' table. For each source it loads the account list, gets two WHERE clauses from
' ComputeLedgerFilter, and swaps the designer query of daDocumentGoods for a detailed, brief or
' daily shape before filling. It then fills current and earlier-period totals into a small table,
' and may fold cheque and invoice rows together. After that it sets the header labels, print
' permission, sort order and sell or buy colours. The running sums, item counts and previous-page
' sums build up across sources, and once all sources are done it converts digits and binds the
' grid.
Imports System.Data.SqlClient
Imports AccTools
Imports AccWin.AccTools
Imports AccWinData.dsReports
Imports AccWinData.dsReports2
Imports AccWinData.dsAccounts
Imports DorraTia.DataBase
Imports DorraTia
Imports Telerik.WinControls.UI

Partial Public Class LedgerShow
	Inherits BaseFormRad

	''' <summary>
	''' A failure inside one source is caught at the bottom of the loop, so the other ticked sources
	''' still load and the grid is still bound at the end.
	''' </summary>
	Private Sub LoadLedgerData()
		Dim SqlText As String = ""
		Dim SqlText2 As String = ""
		Dim ConnLed As SqlConnection
		Dim ds As New AccWinData.dsAccounts
		' Local alias for _LedgerForm. The rest of the method reads the panel's options through
		' either name.
		Dim frm As LedgerPanel = _LedgerForm

		' The grid is unbound before the table is cleared and refilled, and bound again to the
		' table's DefaultView only at the very end.
		grdMainNoAutoSize.DataSource = Nothing
		' All document and goods actions start disabled and hidden. Only btnShowDoc is enabled
		' again per source (and disabled again in daily mode).
		btnGoods.Enabled = False
		btnShowDoc.Enabled = False
		btnSaveConfirmed.Enabled = False
		miGoods.Enabled = False
		miShowDoc.Enabled = False
		btnGoods.Visible = False
		btnSaveConfirmed.Visible = False
		btnShowDoc.Visible = False
		miGoods.Visible = False
		miShowDoc.Visible = False

		' Clear AccDocumentGoods table 
		dsMain.AccDocumentGoods.Clear()
		' Totals and counters are reset once here, not per source. Each ticked database then adds
		' its own figures to them, so the labels end up holding the combined values.
		lblCreditSum.Value = 0
		lblCreditItem.Value = 0
		lblDebitSum.Value = 0
		lblDebitItem.Value = 0
		SumCreditPrev = 0
		SumDebitPrev = 0

		' Each checkbox stands for one database. Its Tag is the key for GetConnection and the
		' Document constructor, and its Text is the source name written into SysName and the split
		' rows.
		For Each rd As RadCheckBox In frm.pnlList.Controls
			If Not rd.IsChecked Then Continue For

			Try
				' A fresh connection for this source. The adapter's Fill opens and closes it as
				' needed, and only the stored-procedure call below opens it explicitly.
				ConnLed = PublicValues.GetConnection(rd.Tag)

				' Fills ds with this source's account tables. In brief mode, ds.AccTotal is later
				' looked up by TotalID to build the row descriptions.
				Accounts.LoadAccList(ds, ConnLed, False, False)

				' SqlText limits the rows of the report itself, and SqlText2 is used only for the
				' earlier-period totals. A False result reports that the account code was not
				' found and skips this source entirely.
				If Not ComputeLedgerFilter(ds, SqlText, SqlText2) Then
					DalsaTor.Show("اطلاعات " & rd.Text & vbNewLine & vbNewLine &
								  "حساب با كد داده شده یافت نشد. چشم پوشی گردید.", "خطا در تولید گزارش")
					Continue For
				End If

				'======================================================================================================
				daDocumentGoods.SelectCommand.Connection = ConnLed
				' The designer query is saved here and restored in the Finally at the end of the
				' inner Try. Without that, the detailed mode's " Where " append would pile up on
				' each later source and each later call.
				Dim QText As String = daDocumentGoods.SelectCommand.CommandText
				' Receives four one-row results: tags 1 and 2 from the current filter and tags 3
				' and 4 from the earlier filter.
				Dim sumTbl As New DataTable

				Try
					btnShowDoc.Enabled = True
					' Detailed mode keeps every item line and only appends the filter to the
					' designer query, so that query must not already contain a WHERE.
					If frm.rbDetailed.IsChecked Then
						daDocumentGoods.SelectCommand.CommandText &= " Where " & SqlText
					ElseIf frm.rbBrief.IsChecked Then
						' Brief mode makes one row per document and account, with Credit and Debit
						' summed and a fixed description. dbo.IsZero(Credit) is a grouping key, so
						' lines that differ on it land in separate rows.
						If frm.cbFullAccount.IsChecked Then
							daDocumentGoods.SelectCommand.CommandText =
								"SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, ControlID, DetailID1, " &
								"DetailID2,IsPermanent, Sum(Credit) as Credit, Sum(Debit) as Debit, " &
								"'به شــرح سنـد' as Description, " &
								"dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected " &
								"FROM AccDocumentGoods WITH(NOLOCK) Where " & SqlText & " " &
								"GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, ControlID, " &
								"DetailID1, DetailID2, Flags, IsPermanent " &
								"order by number, Debit desc"
						Else
							' Without the full-account option, Control and Detail IDs are zeroed
							' and left out of the GROUP BY, so all lines under one total account
							' in a document merge into one row.
							daDocumentGoods.SelectCommand.CommandText =
								"SELECT ID, Number, UserNumber, DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, " &
								"0 as DetailID1, 0 as DetailID2,IsPermanent, Sum(Credit) as Credit, " &
								"Sum(Debit) as Debit, 'به شــرح سنـد' as Description, " &
								"dbo.FARSI_DATE2(DocDate) as DocDatePer, 0 as Selected " &
								"FROM AccDocumentGoods WITH(NOLOCK) Where " & SqlText & " " &
								"GROUP BY dbo.IsZero(Credit), ID, Number, UserNumber, DocDate, TotalID, Flags, IsPermanent " &
								"order by number, Debit desc"
						End If
					Else
						' Daily mode first runs a stored procedure with the day count and the
						' start date. The follow-up SELECT groups on TempNumber and TempDate and
						' reads them through the same connection.
						daDocumentGoods.SelectCommand.CommandText = "CreateBreifByDateNumbers"
						daDocumentGoods.SelectCommand.CommandType = CommandType.StoredProcedure
						daDocumentGoods.SelectCommand.Parameters.Clear()
						daDocumentGoods.SelectCommand.Parameters.Add("@DAYS", SqlDbType.Int)
						daDocumentGoods.SelectCommand.Parameters("@DAYS").Value = frm.txtBriefByDateDays.Value
						daDocumentGoods.SelectCommand.Parameters.Add("@StartDate", SqlDbType.DateTime)
						daDocumentGoods.SelectCommand.Parameters("@StartDate").Value = frm.txtDateFrom.DateValue.GeorgianValue
						' Unlike Fill, ExecuteNonQuery needs an open connection. The Finally
						' closes it again and puts CommandType back to Text, so the later Fill
						' calls run plain SQL.
						If daDocumentGoods.SelectCommand.Connection.State = ConnectionState.Closed Then daDocumentGoods.SelectCommand.Connection.Open()
						Try
							daDocumentGoods.SelectCommand.ExecuteNonQuery()
						Finally
							daDocumentGoods.SelectCommand.Connection.Close()
							daDocumentGoods.SelectCommand.CommandType = CommandType.Text
						End Try

						' The parameters are cleared so that the text queries that follow on this
						' command do not carry @DAYS and @StartDate.
						daDocumentGoods.SelectCommand.Parameters.Clear()
						daDocumentGoods.SelectCommand.CommandType = CommandType.Text
						daDocumentGoods.SelectCommand.CommandText =
							"SELECT 0 as ID, TempNumber as Number, min(UserNumber) as UserNumber, TempDate as DocDate, " &
							"Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, Sum(Credit) as Credit, " &
							"Sum(Debit) as Debit, 'به شــرح سنـد' as Description, " &
							"dbo.FARSI_DATE2(TempDate) as DocDatePer, 0 as Selected " &
							"FROM AccDocumentGoods WITH(NOLOCK) Where " & SqlText & " " &
							"GROUP BY dbo.IsZero(Credit), TempNumber, TempDate, TotalID, Flags, IsPermanent " &
							"order by number"

						' Daily rows have ID 0 and stand for several documents at once, so there
						' is no single document for the show-document button to open.
						btnShowDoc.Enabled = False
					End If
					' Fill AccDocumentGoods table 
					dsMain.AccDocumentGoods.BeginLoadData()
					' BeginLoadData suspends notifications and constraint checks while the rows
					' load, and EndLoadData turns them back on after the SysName stamping.
					daDocumentGoods.Fill(dsMain.AccDocumentGoods)
					'------- Set Accounting book source in Journal book
					For Each row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
						If row.IsSysNameNull Then
							row.SysName = rd.Text
						End If
					Next
					dsMain.AccDocumentGoods.EndLoadData()
					'================================================================================================
					'------------- Finding SUM & Count 
					daDocumentGoods.SelectCommand.CommandText =
						"SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 1 " &
						"FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Credit > 0) AND " & SqlText & " " &
						"UNION SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 2 " &
						"FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & SqlText
					' The adapter still holds a Text command in every mode here, so the two fills
					' append two rows each to sumTbl, which the loop further down indexes 0 to 3.
					daDocumentGoods.Fill(sumTbl)
					'------------- Finding Total Previus Sum 
					daDocumentGoods.SelectCommand.CommandText =
						"SELECT SUM(Credit) AS ValueSum, COUNT(*) AS ValueCount, 3 " &
						"FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Credit > 0) AND " & SqlText2 & " " &
						"UNION SELECT SUM(Debit) AS ValueSum, COUNT(*) AS ValueCount, 4 " &
						"FROM dbo.AccDocumentGoods WITH(NOLOCK) WHERE (Debit > 0) AND " & SqlText2
					' The same totals taken over SqlText2. They are only kept when the
					' previous-page option is on.
					daDocumentGoods.Fill(sumTbl)
					'-------------------------------------------------------

					If frm.rbBrief.IsChecked Then ' Brief Type
						' The fixed text appended to each brief description. The journal uses the
						' same text as the query's literal, while the ledgers point back to the
						' journal.
						Dim QuoteText As String

						If _LedgerForm.Type <> AccTypes.BookType.Journal Then
							QuoteText = "به شرح مندرج در دفتر روزنامه"
						Else
							QuoteText = "به شــرح سنـد"
						End If

						' The walk goes backwards from the count taken here. Split rows are added
						' at the end of the table, above ReCount, so the loop never visits them.
						Dim ReCount As Integer = dsMain.AccDocumentGoods.Count
						Dim fRow As AccDocumentGoodsRow

						' Brief mode counts items row by row below. The count columns of the
						' totals table are added only in detailed mode, so the two counts never
						' mix.
						lblCreditItem.Value = 0
						lblDebitItem.Value = 0
						lblTotalItem.Text = "«خالی»"

						Do While ReCount > 0
							ReCount -= 1
							fRow = dsMain.AccDocumentGoods(ReCount)
							Dim QuoteTextForRow As String = ""
							Dim FindTotalRow As AccTotalRow
							' A TotalID that is missing from this source's AccTotal leaves the
							' code and title unset, and the description then starts straight with
							' " - " or stays empty.
							FindTotalRow = ds.AccTotal.FindByID(fRow.TotalID)
							If Not FindTotalRow Is Nothing Then
								' Builds "(code) title". Only the code part goes through
								' Language.StandardText.
								QuoteTextForRow = Language.StandardText("(" & FindTotalRow.Code & ") ", False) _
												  & FindTotalRow.Title
								fRow.TotalCode = FindTotalRow.Code
								fRow.AccTitle = FindTotalRow.Title.Trim
							End If
							' The fixed suffix is controlled by two separate config flags, one for
							' the journal and one for the ledgers.
							If frm.Type = AccTypes.BookType.Journal Then
								If AccWin.AccTools.SharedData.AppConfig.Global.ShowConstDescInJournal Then
									QuoteTextForRow &= " - " & QuoteText
								End If
							Else
								If AccWin.AccTools.SharedData.AppConfig.Global.ShowConstDescInLedgers Then
									QuoteTextForRow &= " - " & QuoteText
								End If
							End If

							' A grouped row that holds both sides is split. Example: Credit 300
							' and Debit 500 give a new row with Credit 300 and Debit 0, and the
							' original keeps only Debit 500, so each side is counted once.
							If fRow.Credit <> 0 AndAlso fRow.Debit <> 0 Then
								' if have both value in one row
								Dim RowNew As AccDocumentGoodsRow
								RowNew =
									dsMain.AccDocumentGoods.AddAccDocumentGoodsRow _
										   (fRow.ID, fRow.Number, fRow.UserNumber, fRow.DocDate, fRow.Flags,
										   fRow.IsPermanent,
									fRow.ItemID, fRow.TotalID, 0, 0, 0, fRow.Credit, 0, QuoteTextForRow,
										   fRow.DocDate, fRow.DocDatePer, fRow.DocDatePer,
									If(FindTotalRow IsNot Nothing, FindTotalRow.Code, ""), "", "", "", "", 0,
									0, False, 0, 0, 0, 0, rd.Text, 0, 0, 0, 0, "", 0, Now.Date, "", "", "", 0, "-1")
								' Colour columns start out null on the split row, so they are only
								' set by the colouring steps further down.
								RowNew.SetForeColorNull()
								RowNew.SetBackColorNull()
								lblCreditItem.Value += 1
								fRow.Credit = 0
							End If

							' Finding item count
							If fRow.Credit > 0 Then
								' After a split the original row's Credit is 0, so the credit side
								' was counted only once, at the split.
								lblCreditItem.Value += 1
							End If

							If fRow.Debit > 0 Then
								lblDebitItem.Value += 1
							End If

							' Set Description column text
							fRow.Description = QuoteTextForRow


						Loop

					Else  ' Detailed or Daily Type
						If _LedgerForm.Type = AccTypes.BookType.Journal Then
							' Rows from earlier sources are skipped. Their descriptions were
							' already prefixed when those sources were loaded.
							For Each Row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
								If Row.SysName <> rd.Text Then Continue For
								Dim aRow As AccListRow
								aRow = SharedData.
									FindAccListRow(Row.TotalID, Row.ControlID, Row.DetailID1, Row.DetailID2, True, False)
								If SharedData.AppConfig.Global.ShowDocDescInJournal Then
									Row.Description = "(" & Common.MakeCodeJoinable(aRow.Code) & ") " & aRow.Title & " - " & Row.Description
								Else
									Row.Description = "(" & Common.MakeCodeJoinable(aRow.Code) & ") " & aRow.Title
								End If
							Next
						End If
					End If

				Finally
					' Restores only the command text. CommandType and Parameters were already put
					' back to a plain text query inside the daily branch.
					daDocumentGoods.SelectCommand.CommandText = QText
				End Try
				'======================================================================================================
				' Collaps With RelationID -------------------------------------------------------------------
				If frm.cbColapseCheques.IsChecked Then
					' Sorting by ID makes the view list the rows document by document. Rows
					' removed during the loop become Detached and are skipped when the view
					' reaches them.
					dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
					For Each drv As DataRowView In dsMain.AccDocumentGoods.DefaultView
						Dim row = DirectCast(drv.Row, AccDocumentGoodsRow)
						If row.RowState = DataRowState.Detached Then Continue For
						' Only rows whose description starts with the cheque-issue text take part,
						' and only other lines of the same document (same ID, different ItemID)
						' are merged into them.
						If row.RelationID > 0 AndAlso row.Description.StartsWith("صدور چك") Then
							Dim rows = CType(dsMain.AccDocumentGoods.Select("RelationID > 0 AND Description like 'صدور چك%' AND ID=" & row.ID & " AND ItemID <> " & row.ItemID), AccDocumentGoodsRow())
							If rows.Length > 0 Then
								' The number written is the count of other rows, not counting the
								' kept row. Example: three cheque lines in one document leave one
								' row whose text says 2. Credit and Debit are not added up here.
								row.Description = "وصول " & rows.Length & " فقره چك"
								For Each r In rows
									dsMain.AccDocumentGoods.Rows.Remove(r)
								Next
							End If
						End If
					Next
				End If
				' End Of Collaps With RelationID ------------------------------------------------------------

				'======================================================================================================
				' Collaps Factors With RelationID -------------------------------------------------------------------
				If frm.cbColapseFactors.IsChecked Then
					' Sorting by RelationID and ID puts linked invoice rows next to each other.
					' DoEvents keeps the window responsive while the loop runs.
					dsMain.AccDocumentGoods.DefaultView.Sort = "RelationID, ID"
					For Each drv As DataRowView In dsMain.AccDocumentGoods.DefaultView
						System.Windows.Forms.Application.DoEvents()
						Dim row = DirectCast(drv.Row, AccDocumentGoodsRow)
						If row.RowState = DataRowState.Detached Then Continue For
						If row.RelationID > 0 Then
							Dim FactorName = ""
							' The invoice kind is found by searching the description for the buy,
							' sell or return-buy form name, and the first name found wins.
							If row.Description.Contains(Common.FactorFormName(AccTypes.FactorType.BuyFactor, 1)) Then
								FactorName = Common.FactorFormName(AccTypes.FactorType.BuyFactor, 1)
							ElseIf row.Description.Contains(Common.FactorFormName(AccTypes.FactorType.SellFactor, 1)) Then
								FactorName = Common.FactorFormName(AccTypes.FactorType.SellFactor, 1)
							ElseIf row.Description.Contains(Common.FactorFormName(AccTypes.FactorType.BackwardBuy, 1)) Then
								FactorName = Common.FactorFormName(AccTypes.FactorType.BackwardBuy, 1)
							End If
							If FactorName.Length > 0 Then
								' The matching rows are chosen by RelationID within the row's own
								' document (same ID), whatever their description says, since
								' RelationID is numbered per document. Example: three rows with RelationID 7 and
								' credits 100, 200 and 300 become one row with credit 600, and the
								' count in the description is 3, including the kept row.
								Dim rows = CType(dsMain.AccDocumentGoods.Select("RelationID = " & row.RelationID & " AND ID=" & row.ID & " AND ItemID <> " & row.ItemID), AccDocumentGoodsRow())
								If rows.Length > 0 Then
									' The kept row's description becomes the item count followed
									' by the part of its old text from the invoice name onwards.
									row.Description = "بابت " & (rows.Length + 1).ToString & " قلم طی " & row.Description.Substring(row.Description.IndexOf(FactorName))
									For Each r In rows
										row.Credit += r.Credit
										row.Debit += r.Debit
										dsMain.AccDocumentGoods.Rows.Remove(r)
										' AcceptChanges runs after each removal and commits the
										' state of every row in the table, including rows changed
										' earlier in this method.
										dsMain.AccDocumentGoods.AcceptChanges()
									Next
								End If
							End If
						End If
					Next
				End If
				' End Of Collaps Factors With RelationID ------------------------------------------------------------

				If frm.Type <> AccTypes.BookType.Journal Then
					' With more than one account chosen, the titles and codes of picker slots 1 to
					' 14 are joined. Each part starts with a three-character " و " separator, and
					' Substring(2) cuts the first two characters off the front.
					If frm.AccForm.Count > 1 Then
						lblAccount.Text = String.Empty
						lblCode.Text = String.Empty
						For n As Integer = 1 To 14
							If frm.AccForm.acControls(n).SelectedRow IsNot Nothing Then
								With frm.AccForm.acControls(n)
									lblAccount.Text &= " و " & .SelectedRow("Title")
									lblCode.Text &= " و " & .SelectedRow("Code")
								End With
							End If
						Next
						lblAccount.Text = lblAccount.Text.Substring(2)
						lblCode.Text = lblCode.Text.Substring(2)
					Else
						lblAccount.Text = String.Empty
						lblCode.Text = String.Empty
						If frm.acAccount.SelectedRow IsNot Nothing Then
							lblAccount.Text = frm.acAccount.SelectedRow("Title")
							lblCode.Text = frm.acAccount.SelectedRow("Code")
						End If
					End If
					lblAccount.Visible = True
					lblCode.Visible = True
					Label3.Visible = True
					Label7.Visible = True
					'=========================== Set Permition
					Select Case frm.Type
						Case AccTypes.BookType.Total
							btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 2L) > 0
							lblTitle.Text = "دفتــــــــر كـــــــــل"
						Case AccTypes.BookType.Control
							btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 8L) > 0
							lblTitle.Text = "دفتــــــــر مـعـیـــــن"
						Case AccTypes.BookType.Detail
							btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 32L) > 0
							lblTitle.Text = "دفتــــــــر تفصیــــلی"
						Case AccTypes.BookType.Detaile
							btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 128L) > 0
							lblTitle.Text = "دفتــر تفصیلی در تفصیلی"
					End Select
				Else
					'=========================== Set Permition
					btnPrint.Enabled = (PublicValues.CurUser.Access.Reports And 512L) > 0
					' The journal spans many accounts, so the account and code labels and their
					' captions are hidden.
					lblAccount.Visible = False
					lblCode.Visible = False
					Label3.Visible = False
					Label7.Visible = False
					lblTitle.Text = "دفتــــــــر روزنــامه"
				End If

				' The header range follows the panel's selection: document dates for "by date" and
				' "all", due dates for "by end date", and document numbers otherwise. Dates are
				' formatted according to the company's calendar and century settings.
				If frm.rbByDate.IsChecked OrElse frm.rbByAll.IsChecked Then
					lblFrom.Text = "از تاریخ: "
					lblTo.Text = "تا تاریخ: "
					lblFromValue.Text = frm.txtDateFrom.DateValue.Value(
						 SharedData.AppConfig.Company.TarikhShamsi,
						 False,
						 Not SharedData.AppConfig.Company.TarikhBaGharn,
						 "/")
					lblToValue.Text = frm.txtDateTo.DateValue.Value(
						 SharedData.AppConfig.Company.TarikhShamsi,
						 False,
						 Not SharedData.AppConfig.Company.TarikhBaGharn,
						 "/")
				ElseIf frm.rbByEndDate.IsChecked Then
					lblFrom.Text = "از سررسید:"
					lblTo.Text = "تا سررسید:"
					lblFromValue.Text = frm.txtEndDateFrom.DateValue.Value(
						 SharedData.AppConfig.Company.TarikhShamsi,
						 False,
						 Not SharedData.AppConfig.Company.TarikhBaGharn,
						 "/")
					lblToValue.Text = frm.txtEndDateTo.DateValue.Value(
						 SharedData.AppConfig.Company.TarikhShamsi,
						 False,
						 Not SharedData.AppConfig.Company.TarikhBaGharn,
						 "/")
				Else
					lblFrom.Text = "از سند:"
					lblTo.Text = "تا سند:"
					lblFromValue.Text = frm.txtDocFrom.Value
					lblToValue.Text = frm.txtDocTo.Value
				End If

				If _LedgerForm IsNot Nothing Then
					' Shows a from–to range only when both ends are chosen and their texts differ.
					' Otherwise it shows the start alone when it is chosen, and nothing is shown
					' when only the end is chosen.
					If _LedgerForm.acCostCenterFrom.SelectedRow IsNot Nothing AndAlso _LedgerForm.acCostCenterTo.SelectedRow IsNot Nothing AndAlso _LedgerForm.acCostCenterFrom.Text <> _LedgerForm.acCostCenterTo.Text Then
						lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.CostCenter & " از «" & _LedgerForm.acCostCenterFrom.Text & "» تا «" & _LedgerForm.acCostCenterTo.Text & "»"

					ElseIf _LedgerForm.acCostCenterFrom.SelectedRow IsNot Nothing Then
						lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.CostCenter & " " & _LedgerForm.acCostCenterFrom.Text
					End If
				End If
				If _LedgerForm IsNot Nothing Then
					If _LedgerForm.acProjectFrom.SelectedRow IsNot Nothing AndAlso _LedgerForm.acProjectTo.SelectedRow IsNot Nothing AndAlso _LedgerForm.acProjectFrom.Text <> _LedgerForm.acProjectTo.Text Then
						lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.Project & " از «" & _LedgerForm.acProjectFrom.Text & "» تا «" & _LedgerForm.acProjectTo.Text & "»"

					ElseIf _LedgerForm.acProjectFrom.SelectedRow IsNot Nothing Then
						lblAccount.Text &= " " & SharedData.AppConfig.DefDocument.Project & " " & _LedgerForm.acProjectFrom.Text
					End If
				End If

				' The previous sums build up across sources, so their values before this source
				' are kept and only this source's increase is added to the totals. Example: 1000
				' before and 1400 after adds 400.
				Dim CreditPrevBefore = SumCreditPrev
				Dim DebitPrevBefore = SumDebitPrev
				' Rows are matched by their tag column rather than by position, because UNION does
				' not promise any order.
				For n As Integer = 0 To 3
					Select Case sumTbl.Rows(n).Item(2)
						Case 1 'SumCredit
							If sumTbl.Rows(n).Item(0) IsNot DBNull.Value Then
								lblCreditSum.Value += sumTbl.Rows(n).Item(0)
							End If

							' Item counts come from the totals table only in detailed mode. Brief
							' mode counted its rows itself, and daily mode leaves the counts at 0.
							If frm.rbDetailed.IsChecked AndAlso sumTbl.Rows(n).Item(1) IsNot DBNull.Value Then
								'---------- Credit Item Count
								lblCreditItem.Value += sumTbl.Rows(n).Item(1)
							End If

						Case 2 'SumDebit
							If sumTbl.Rows(n).Item(0) IsNot DBNull.Value Then
								lblDebitSum.Value += sumTbl.Rows(n).Item(0)
							End If

							If frm.rbDetailed.IsChecked AndAlso sumTbl.Rows(n).Item(1) IsNot DBNull.Value Then
								'---------- Debit Item Count
								lblDebitItem.Value += sumTbl.Rows(n).Item(1)
							End If

						Case 3 'SumCreditPrev
							If sumTbl.Rows(n).Item(0) IsNot DBNull.Value Then
								SumCreditPrev += sumTbl.Rows(n).Item(0)
							End If

						Case 4 'SumDebitPrev
							If sumTbl.Rows(n).Item(0) IsNot DBNull.Value Then
								SumDebitPrev += sumTbl.Rows(n).Item(0)
							End If
					End Select
				Next

				' With the option off, the previous sums are zeroed. The next source then starts
				' from 0 as well, and the previous-sum labels show 0.
				If frm.cbSumOfPreviusePage.IsChecked Then
					lblCreditSum.Value += SumCreditPrev - CreditPrevBefore
					lblDebitSum.Value += SumDebitPrev - DebitPrevBefore

				Else
					SumCreditPrev = 0
					SumDebitPrev = 0
				End If

				' Written after every source, so the labels end up showing the total of all
				' sources.
				lblSumCreditPrev.Value = SumCreditPrev
				lblSumDebitPrev.Value = SumDebitPrev

				dsMain.AccDocumentGoods.DefaultView.Sort = "ID"
				' Every ID is wrapped in # on both sides. Example: IDs 5 and 9 give "##5#9#", so a
				' search for "#5#" cannot match 15.
				DocIDs = "#"
				For Each Row As AccDocumentGoodsRow In dsMain.AccDocumentGoods
					DocIDs &= "#" & Row.ID
				Next
				DocIDs &= "#"


				' The base sort is by date, number and the row's show order. The standard-books
				' setting puts debit lines first and orders them by total code, and the end-date
				' filter sorts by due date first.
				If AccToolsSettings.StandardBooks Then
					dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
				Else
					If _LedgerForm IsNot Nothing AndAlso _LedgerForm.rbByEndDate.IsChecked Then
						dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [ShowOrder], [ItemID]"
					Else
						dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [ShowOrder], [ItemID]"
					End If
				End If

				' The uncombined option puts the four account codes in front of whatever sort was
				' chosen, so each account's rows stay together.
				If frm.rbTypeUnCombined.IsChecked Then
					dsMain.AccDocumentGoods.DefaultView.Sort =
						 "[TotalCode], [ControlCode], [DetailCode1], [DetailCode2], " &
						 dsMain.AccDocumentGoods.DefaultView.Sort
				Else
					' The journal overrides the base sort and always lists debit lines first
					' within a document. It can also put the invoice number ahead of everything
					' else.
					If _LedgerForm.Type = AccTypes.BookType.Journal Then
						If _ShowFactorNum Then
							dsMain.AccDocumentGoods.DefaultView.Sort = "[FactorNum], [DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
						Else
							If _LedgerForm IsNot Nothing AndAlso _LedgerForm.rbByEndDate.IsChecked Then
								dsMain.AccDocumentGoods.DefaultView.Sort = "[EndDate], [DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
							Else
								dsMain.AccDocumentGoods.DefaultView.Sort = "[DocDate], [Number], [IsDebit] DESC, [TotalCode], [ShowOrder], [ItemID]"
							End If
						End If
					End If
				End If

				' Opens this source's database through its key for the sell and buy detail lookup
				' below.
				Dim Fact As New Document(CType(rd.Tag, String))
				' Colouring runs only when it is enabled and the first colour slot has a time
				' above 0. It is skipped above 1000 rows, since each row runs its own Select over
				' the invoice details.
				If SharedData.AppConfig.SellAndBuy.ColorizeFactor AndAlso
				   SharedData.AppConfig.SellAndBuy.DisplayColors01.Time > 0 AndAlso
				   dsMain.AccDocumentGoods.Count <= 1000 Then
					'' Load Sell & Buy Information
					Dim F2 = New AccWinData.dsReports2()
					F2.ViwSellFactorDetail.Clear()
					' Sell types 4, 6 and 7 are loaded too, but only types 1, 10, 2 and 11 change
					' a colour below.
					Fact.FillTableByFilter(F2, "ViwSellFactorDetail", "SellType in (1,2,4,6,7,10,11)")
					If F2.ViwSellFactorDetail.Count > 0 Then
						For Each r In dsMain.AccDocumentGoods
							If r.RowState <> DataRowState.Deleted Then
								'Select commodity rows
								'Get corresponding sell and buy info
								'Assign the color according to sell and buy time
								Dim rows = CType(F2.ViwSellFactorDetail.Select("DocItemID=" & r.ItemID & " OR TrucksDocItemID=" & r.ItemID), ViwSellFactorDetailRow())
								If rows.Length > 0 Then
									Dim sf = rows(0)
									' Sell rows use only slots whose Type is 1, and buy rows only
									' slots whose Type is 0. The first slot from 01 to 09 whose
									' Time equals SellTime wins. Example: SellTime 3 with slot 02
									' of type 1 and time 3 gives a sell row slot 02's colour.
									If sf.SellType = 1 OrElse sf.SellType = 10 Then 'فروش 
										r.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
										If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 1 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
										End If

									ElseIf sf.SellType = 2 OrElse sf.SellType = 11 Then 'خرید
										' When no buy slot matches, the row keeps the default
										' colour set here.
										r.ForeColor = SharedData.AppConfig.SellAndBuy.DefaultDisplayColor
										If SharedData.AppConfig.SellAndBuy.DisplayColors01.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors01.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors01.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors02.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors02.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors02.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors03.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors03.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors03.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors04.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors04.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors04.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors05.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors05.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors05.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors06.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors06.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors06.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors07.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors07.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors07.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors08.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors08.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors08.Color
										ElseIf SharedData.AppConfig.SellAndBuy.DisplayColors09.Type = 0 AndAlso sf.SellTime = SharedData.AppConfig.SellAndBuy.DisplayColors09.Time Then
											r.ForeColor = SharedData.AppConfig.SellAndBuy.DisplayColors09.Color
										End If
									End If
								End If
							End If
						Next
					End If
				End If

				' Only the larger side shows a balance. Example: debit 900 and credit 600 give a
				' debit balance of 300 and a credit balance of 0. Equal sums fall to the Else
				' branch and give 0 on both sides.
				If lblDebitSum.Value > lblCreditSum.Value Then
					lblDebitRem.Value = lblDebitSum.Value - lblCreditSum.Value
					lblCreditRem.Value = 0
				Else
					lblDebitRem.Value = 0
					lblCreditRem.Value = lblCreditSum.Value - lblDebitSum.Value
				End If

				' Overwritten for each source, so the final text reflects the row count of the
				' combined view.
				lblTotalItem.Text = "1 از " & dsMain.AccDocumentGoods.DefaultView.Count

			Catch ex As Exception
				' Shows the error and moves on to the next ticked source. Whatever rows this
				' source already added stay in the table.
				azExceptionShow.Show(ex, "", "")
			End Try
		Next

		'*********************** Colorize Row By ConfirmState Color
		Dim FindConfirmedNotMe = dsMain.AccDocumentGoods.Select("Selected AND Confirmed <> 1")
		' Runs once after all sources. Matching rows get their Confirmed value written into
		' BackColor.
		For cnt As Integer = 0 To FindConfirmedNotMe.Length - 1
			Dim r = CType(FindConfirmedNotMe(cnt), AccDocumentGoodsRow)
			r.BackColor = r.Confirmed
		Next

		'*********************** Create farsi number
		For Each r In dsMain.AccDocumentGoods
			' Converts the digits in every text column of every row, once, after all sources are
			' merged, so no row is converted twice.
			r.Description = Language.StandardTextPer(r.Description, False)
			r.TotalTitle = Language.StandardTextPer(r.TotalTitle, False)
			r.ControlTitle = Language.StandardTextPer(r.ControlTitle, False)
			r.Detail1Title = Language.StandardTextPer(r.Detail1Title, False)
			r.Detail2Title = Language.StandardTextPer(r.Detail2Title, False)
			r.AccTitle = Language.StandardTextPer(r.AccTitle, False)
		Next

		' The balance labels are updated through ShowRem before the grid is bound again to the
		' sorted view.
		ShowRem()
		grdMainNoAutoSize.DataSource = dsMain.AccDocumentGoods.DefaultView

		' Only clears the local alias. _LedgerForm itself is left untouched.
		frm = Nothing
	End Sub

End Class
