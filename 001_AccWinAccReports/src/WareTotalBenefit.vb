' Builds a profit report per warehouse account, comparing what was paid for stock against what it
' sold for over a date range. RefreshList loads grouped incoming and outgoing quantities and
' prices into dsoTemp.WareInValues and WareOutValues. It then walks the shared account list and
' turns each warehouse account into one WareTotalBenefit row, charging only as much purchase cost
' as the quantity sold. SumUpTo totals the grid into the summary labels, and btnRefresh.Enabled
' doubles as a flag that mutes those totals while the table or filter is being rebuilt. Drill-down
' buttons, Enter and double-click open the ledger, warehouse book or invoice list for the selected
' row.
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Public Class WareTotalBenefit
	Inherits AccTools.BaseForm

	''' <summary>
	''' Chooses where sale figures come from: warehouse movements, invoices, or orders (the orders
	''' mode stops with an under-construction message).
	''' </summary>
	Public Enum SellPriceType
		WareOut
		Factor
		Order
	End Enum

	Public Sub New()
		InitializeComponent()
		' Sorted by code once dsoTemp has finished initializing: set inside InitializeComponent the
		' sort threw under Mono, whose BindingSource has no list yet while the data set initializes.
		WareTotalBenefitBindingSource.Sort = "Code"
		' The company's date mask and calendar are copied to both date boxes only when they differ
		' from what the designer set.
		If txtDateTo.Mask <> SharedData.AppConfig.Company.TarikhMask Then
			txtDateTo.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
			txtDateTo.Mask = SharedData.AppConfig.Company.TarikhMask
			txtDateFrom.IsShamsi = SharedData.AppConfig.Company.TarikhShamsi
			txtDateFrom.Mask = SharedData.AppConfig.Company.TarikhMask
		End If
	End Sub

	''' <summary>
	''' Records the pricing mode and checks the matching radio button before showing the form, so
	''' the first RefreshList, run from Load, already queries the chosen mode.
	''' </summary>
	Public Sub Show(ByVal SellPrice As SellPriceType)
		Me._SellPrice = SellPrice
		Select Case _SellPrice
			Case SellPriceType.WareOut
				Me.rbRialByWareInOut.Checked = True

			Case SellPriceType.Order
				Me.rbRialByOrders.Checked = True

			Case SellPriceType.Factor
				Me.rbRialByWareInFactor.Checked = True
				' Printing is allowed only when the user's Factor access includes the Print bit.
				Me.btnPrint.Enabled = (PublicValues.CurUser.Access.Factor And Common.AccessLevels.Print) > 0
		End Select
		MyBase.Show()
	End Sub

	''' <summary>
	''' Panel forms are created with this form, and the report forms only on first use; every
	''' drill-down recreates either kind if it has been disposed.
	''' </summary>
	Private WithEvents frmLedgerShow As LedgerShow
	Private WithEvents frmLedgerPanel As New LedgerPanel
	Private WithEvents frmWareBookShow As WarehouseShow
	Private WithEvents frmWareBookPanel As New WarehousePanel
	Private WithEvents frmFactorShow As FactorReport
	Private WithEvents frmFactorPanel As New FactorPanel
	Private _SellPrice As SellPriceType

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Me.grdMain.SelectRow()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        DalsaTor.ShowUnderConstruction()
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        RefreshList()
    End Sub

	Private Sub WareTotalBenefit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		' Here We Adjust Numbers Format
		Dim NumFrm As String = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
		Me.dgcAccRem.DefaultCellStyle.Format = NumFrm
		Me.dgcNetPrice.DefaultCellStyle.Format = NumFrm
		Me.dgcSellNetPrice.DefaultCellStyle.Format = NumFrm
		Me.dgcSellTotalPrice.DefaultCellStyle.Format = NumFrm
		Me.dgcTotalBenefit.DefaultCellStyle.Format = NumFrm
		Me.dgcTotalPrice.DefaultCellStyle.Format = NumFrm
		Me.dgcUnitBenefit.DefaultCellStyle.Format = NumFrm

		' The default range spans the first to last invoice date; a Year of 0 means no date came
		' back, so a default PersianDate is used instead.
		Using Wf As New Factor
			Me.txtDateFrom.DateValue = New PersianDate(Wf.GetFirstDate(""))
			Me.txtDateTo.DateValue = New PersianDate(Wf.GetLastDate())
			If txtDateFrom.DateValue.Year = 0 Then txtDateFrom.DateValue = New PersianDate
			If txtDateTo.DateValue.Year = 0 Then txtDateTo.DateValue = New PersianDate
		End Using

		' The ledger button caption is built from the company's price unit.
		Me.btnShowLedger.Text = String.Format("Enter: دفتر {0}ی", SharedData.AppConfig.Company.PriceUnit)
		Me.RefreshList()
	End Sub

	''' <summary>
	''' Refills the three temp tables and recomputes every report row; the grid and the totals
	''' follow the new data through the binding source.
	''' </summary>
	Private Sub RefreshList()
		' Disabling refresh also makes grdMain_CurrentCellChanged return early, so totals are not
		' summed row by row while the table is being rebuilt.
		Me.btnRefresh.Enabled = False
		Dim msg As New DorraTia.ProgressWaitMessage("در حال محاسبات...")

		Try
			' Here We Set maximum and minimum Bar
			msg.Minimum = 1
			msg.Maximum = 100
			msg.Value = 1
			msg.Refresh()

			' First Clear All Values
			Me.dsoTemp.Clear()

			' Here We Change Waiting Value
			msg.Value = 1

			Dim OnCmd As New SqlClient.SqlCommand("", SharedData.MainConnection)
			' The query timeout is set to the connection timeout, so a long grouped query is not
			' cut off at the command default.
			OnCmd.CommandTimeout = OnCmd.Connection.ConnectionTimeout
			Dim DAp As New SqlClient.SqlDataAdapter(OnCmd)

			If Me.rbRialByWareInFactor.Checked Then
				' First Fill All WareIn Values
				OnCmd.CommandText = String.Format("select RequestUnit,  UnitName, OrderTotalID as TotalID, OrderControlID as ControlID, OrderDetailID1 as DetailID1, OrderDetailID2 as DetailID2,
				   Sum(Request) as Request, CASE WHEN Sum(Request)<>0 THEN Sum(NetPrice*Request)/Sum(Request) ELSE 0 END NetPrice, Sum(TotalPrice) as TotalPrice, Sum(NetPrice*Request) as ComputedTotalPrice 
				   from dbo.ViwAccWareHouse with(nolock) 
				   where FormType in (0,2) and Date >= Convert(datetime,'{0}', 111) AND Date < Convert(datetime,'{1}', 111)
				   group by RequestUnit, UnitName, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2 ",
				   Me.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), Me.txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
				DAp.Fill(Me.dsoTemp.WareInValues)

				' Here We Fill WareOut Values From Factor
				OnCmd.CommandText = "select RequestUnit,  UnitName, OrderTotalID as TotalID, OrderControlID as ControlID, OrderDetailID1 as DetailID1, OrderDetailID2 as DetailID2, 
				   Sum(Request) as Request, CASE WHEN Sum(Request)<>0 THEN Sum(NetPrice*Request)/Sum(Request) ELSE 0 END as NetPrice, Sum(CASE WHEN Type in (1,4) THEN TotalPrice+Avarez-Discont+Maliat ELSE -(TotalPrice+Avarez-Discont+Maliat) END) as TotalPrice, Sum(CASE WHEN Type in (1,4) THEN (NetPrice*Request+Avarez-Discont+Maliat) ELSE -(NetPrice*Request+Avarez-Discont+Maliat) END) as ComputedTotalPrice 
				   From dbo.ViwAccFactor with(nolock) 
				   Where Type In (" & CInt(AccTypes.FactorType.Factor) & "," & CInt(AccTypes.FactorType.FactorReturn) & $") And Date >= Convert(datetime,'{ txtDateFrom.DateValue.GeorgianValue.ToString(Common.DateFormat, System.Globalization.CultureInfo.InvariantCulture) }', 111) AND Date < Convert(datetime,'{ txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString(Common.DateFormat, System.Globalization.CultureInfo.InvariantCulture) }', 111)"
				' Unless sales without a warehouse issue (فروش بدون حواله) are included, only
				' factors whose WareOutID points at an existing warehouse record are counted.
				If Not Me.cbIncludeNonOutput.Checked Then
					OnCmd.CommandText += " AND FactorID in (select id from AccFactor with(nolock) where WareOutID in (Select ID from AccWarehouse with(nolock)))"
				End If

				' Only rows with a nonzero DocItemID that still exists in AccDocItem count when
				' this box is ticked.
				If Me.cbIncludeDocumented.Checked Then
					OnCmd.CommandText += " AND DocItemID<>0 and DocItemID in (Select Id from AccDocItem)"
				End If
				OnCmd.CommandText += " group by RequestUnit, UnitName, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2 "

				DAp.Fill(Me.dsoTemp.WareOutValues)

			Else
				' Orders mode hides the wait message, re-enables refresh and leaves; the Finally
				' block still disposes the message.
				If Me.rbRialByOrders.Checked Then
					msg.Hide()
					DalsaTor.ShowUnderConstruction()
					Me.btnRefresh.Enabled = True
					Exit Sub

				Else
					If Me.rbRialByWareInOut.Checked Then
						' First Fill All WareIn Values
						OnCmd.CommandText = String.Format("select RequestUnit,  UnitName, OrderTotalID as TotalID, OrderControlID as ControlID, OrderDetailID1 as DetailID1, OrderDetailID2 as DetailID2, 
				   Sum(Request) as Request, CASE WHEN Sum(Request)<>0 THEN Sum(NetPrice*Request)/Sum(Request) ELSE 0 END as NetPrice, Sum(TotalPrice) as TotalPrice, Sum(NetPrice*Request) as ComputedTotalPrice 
				   from dbo.ViwAccWareHouse with(nolock)
				   where FormType in (0,2,13,120,4,6,7,9) and Date >= Convert(datetime,'{0}', 111) AND Date < Convert(datetime,'{1}', 111)
				   group by RequestUnit, UnitName, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2 ", Me.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), Me.txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
						DAp.Fill(Me.dsoTemp.WareInValues)

						' Here We Fill WareOut Values
						OnCmd.CommandText = String.Format("select RequestUnit,  UnitName, OrderTotalID as TotalID, OrderControlID as ControlID, OrderDetailID1 as DetailID1, OrderDetailID2 as DetailID2, 
				    Sum(Request) as Request, CASE WHEN Sum(Request)<>0 THEN Sum(NetPrice*Request)/Sum(Request) ELSE 0 END as NetPrice, Sum(TotalPrice) as TotalPrice, Sum(NetPrice*Request) as ComputedTotalPrice 
						From dbo.ViwAccWareHouse with(nolock) 
				    Where Not FormType In (0,2,13,120,4,6,7,9) And Date >= Convert(datetime,'{0}', 111) AND Date < Convert(datetime,'{1}',111) ", Me.txtDateFrom.DateValue.GeorgianValue.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture), Me.txtDateTo.DateValue.GeorgianValue.AddDays(1).ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
						If Me.cbIncludeDocumented.Checked Then
							OnCmd.CommandText += " AND DocItemID<>0 and DocItemID in (Select Id from AccDocItem)"
						End If
						OnCmd.CommandText += " group by RequestUnit, UnitName, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2 "

						DAp.Fill(Me.dsoTemp.WareOutValues)
					End If
				End If
			End If

			msg.Value = 30

			' Only warehouse accounts are listed, and each level checkbox hides its own level:
			' ControlID 0 is a total, DetailID1 0 a control, DetailID2 0 a first-level detail,
			' otherwise a second-level detail.
			For Each dr As dsAccounts.AccListRow In SharedData.dsoAccounts.AccList
				If dr.Type <> AccTypes.AccType.AccTypeWarehouse Then Continue For
				If Not cbShowTotals.Checked AndAlso dr.ControlID = 0 Then Continue For
				If Not cbShowControls.Checked AndAlso dr.ControlID <> 0 AndAlso dr.DetailID1 = 0 Then Continue For
				If Not cbShowDetails1.Checked AndAlso dr.DetailID1 <> 0 AndAlso dr.DetailID2 = 0 Then Continue For
				If Not cbShowDetails2.Checked AndAlso dr.DetailID2 <> 0 Then Continue For

				Dim BenefitRow As AccWinData.dsTemp.WareTotalBenefitRow = Me.dsoTemp.WareTotalBenefit.NewWareTotalBenefitRow
				BenefitRow.TotalID = dr.TotalID
				BenefitRow.ControlID = dr.ControlID
				BenefitRow.DetailID1 = dr.DetailID1
				BenefitRow.DetailID2 = dr.DetailID2
				BenefitRow.Flags = 0
				BenefitRow.Code = dr.Code
				BenefitRow.Title = dr.Title
				BenefitRow.TitleNoSpace = dr.TitleNoSpace
				BenefitRow.Selected = False

				Try
					' The filter uses only the nonzero IDs, so a higher-level row sums all rows
					' beneath it. For example, TotalID 3, ControlID 5, DetailID1 0 gives
					' "TotalID=3 AND ControlID=5", which matches every detail under that control.
					Dim flt As String = "TotalID=" & BenefitRow.TotalID
					If BenefitRow.ControlID <> 0 Then flt &= " AND ControlID=" & BenefitRow.ControlID
					If BenefitRow.DetailID1 <> 0 Then flt &= " AND DetailID1=" & BenefitRow.DetailID1
					If BenefitRow.DetailID2 <> 0 Then flt &= " AND DetailID2=" & BenefitRow.DetailID2

					Dim ERows() As AccWinData.dsTemp.WareOutValuesRow = Me.dsoTemp.WareOutValues.Select(flt)
					BenefitRow.OutCount = 0D
					BenefitRow.SellNetPrice = 0D
					BenefitRow.SellTotalPrice = 0D

					If ERows.Length > 0 Then
						For Each iRow As AccWinData.dsTemp.WareOutValuesRow In ERows
							BenefitRow.OutCount += iRow.Request
							BenefitRow.SellTotalPrice += iRow.TotalPrice
						Next
					End If

					' The average sale price is taken only when the sold quantity is nonzero.
					If BenefitRow.OutCount <> 0 Then BenefitRow.SellNetPrice = BenefitRow.SellTotalPrice / BenefitRow.OutCount

					Dim ERowsIn() As AccWinData.dsTemp.WareInValuesRow = Me.dsoTemp.WareInValues.Select(flt)
					BenefitRow.InCount = 0D
					BenefitRow.NetPrice = 0D
					BenefitRow.TotalPrice = 0D
					If ERowsIn.Length > 0 Then
						' Incoming rows are used in the order Select returns them, until their
						' quantity reaches the sold quantity. With 10 sold and incoming rows of 6
						' for 600 and 8 for 960, the first adds 600, and the second adds only
						' 960/8*4 = 480, giving 10 units costing 1080 at 108 each.
						For Each iRowIn As AccWinData.dsTemp.WareInValuesRow In ERowsIn
							If BenefitRow.InCount + iRowIn.Request > BenefitRow.OutCount Then
								BenefitRow.TotalPrice += iRowIn.TotalPrice / iRowIn.Request * (BenefitRow.OutCount - BenefitRow.InCount)
								BenefitRow.InCount = BenefitRow.OutCount
								Exit For
							End If
							BenefitRow.InCount += iRowIn.Request
							BenefitRow.TotalPrice += iRowIn.TotalPrice
						Next
					End If
					If BenefitRow.InCount <> 0 Then BenefitRow.NetPrice = BenefitRow.TotalPrice / BenefitRow.InCount
					' If fewer units came in than went out, cost is scaled to the sold quantity at
					' the average in-price: 5 in for 500 against 10 out gives 10*500/5 = 1000.
					If BenefitRow.InCount <> BenefitRow.OutCount AndAlso BenefitRow.InCount > 0 Then BenefitRow.TotalPrice = (BenefitRow.OutCount * BenefitRow.TotalPrice) / BenefitRow.InCount

				Catch ex As Exception
					' A failure while computing one account is shown, and the loop goes on to the
					' next account.
					azExceptionShow.Show(ex, "", "")
				End Try

				' Here We Write Values
				If BenefitRow.IsTotalPriceNull OrElse BenefitRow.TotalPrice = 0 OrElse BenefitRow.IsSellTotalPriceNull OrElse BenefitRow.SellTotalPrice = 0 Then
					BenefitRow.Delete()
					Continue For
				Else
					If cbShowAccRem.Checked Then
						Dim Debit, Cheque As Decimal
						' FindAccValue fills Debit and Cheque by reference, and the remaining
						' balance shown is their difference.
						SharedData.FindAccValue(BenefitRow.TotalID, BenefitRow.ControlID, BenefitRow.DetailID1, BenefitRow.DetailID2, Debit, Cheque)
						BenefitRow.AccRem = Cheque - Debit
						dgcAccRem.Visible = True
					Else
						dgcAccRem.Visible = False
					End If
					Me.dsoTemp.WareTotalBenefit.AddWareTotalBenefitRow(BenefitRow)
				End If
			Next

			msg.Value = 99
			' Nothing as the end row means all rows are totalled, which also stores the overall
			' loss count used later by partial totals.
			SumUpTo(Nothing)

		Finally
			msg.Dispose()
		End Try

		Me.btnRefresh.Enabled = True
	End Sub

	''' <summary>
	''' Number of loss-making rows across the whole grid, saved by SumUpTo(Nothing) and shown as the
	''' denominator when totals stop at the current row.
	''' </summary>
	Private TotalDebitItem As Integer = 0
	Private Sub grdMain_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMain.CurrentCellChanged
		' Skipped while a refresh or a search is running.
		If Not Me.btnRefresh.Enabled Then Exit Sub
		If grdMain.CurrentRow IsNot Nothing Then
			Me.lblTotalItem.Text = grdMain.CurrentRowIndex + 1 & " از " & grdMain.Rows.Count
			SumUpTo(grdMain.CurrentRow)
		Else
			Me.lblTotalItem.Text = grdMain.Rows.Count.ToString
			SumUpTo(Nothing)
		End If
	End Sub

	''' <summary>
	''' Totals quantity, cost, sales and profit over the grid rows in display order, so the
	''' binding-source filter and sort are respected, stopping after EndRow if one is given; rows
	''' with a negative TotalBenefit are counted as losses.
	''' </summary>
	Private Sub SumUpTo(ByVal EndRow As DataGridViewRow)
		Dim DebitIteamCount As Integer = 0
		Dim SumBuy As Decimal = 0
		Dim SumSell As Decimal = 0
		Dim TotalCount As Decimal = 0

		For Each dr As DataGridViewRow In grdMain.Rows
			Dim eRow As AccWinData.dsTemp.WareTotalBenefitRow
			Try
				' Rows not bound to a WareTotalBenefitRow, or with a null TotalBenefit, are
				' skipped and not counted.
				eRow = CType(DirectCast(dr.DataBoundItem, DataRowView).Row, AccWinData.dsTemp.WareTotalBenefitRow)
				If eRow.IsTotalBenefitNull Then Continue For
			Catch ex As Exception
				Continue For
			End Try

			If eRow.TotalBenefit < 0 Then DebitIteamCount += 1
			TotalCount += eRow.OutCount
			SumBuy += eRow.TotalPrice
			SumSell += eRow.SellTotalPrice
			If dr Is EndRow Then Exit For
		Next

		If EndRow Is Nothing Then
			Me.lblDebitItem.Text = DebitIteamCount
			TotalDebitItem = DebitIteamCount
		Else
			Me.lblDebitItem.Text = DebitIteamCount & " از " & TotalDebitItem
		End If

		Me.lblCountSum.Value = TotalCount
		Me.lblTotalBuySum.Value = SumBuy
		Me.lblTotalSellSum.Value = SumSell
		Me.lblBenefitSum.Value = SumSell - SumBuy
	End Sub

	''' <summary>
	''' Refresh is disabled while the filter changes so the resulting cell changes do not re-sum
	''' totals.
	''' </summary>
	Private Sub txtSearch_TextChangesd(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
		btnRefresh.Enabled = False

		Dim Filter As String

		' Title is matched against two normalized forms of the text, made with different
		' StandardText flags, and Code against the raw trimmed text; all three are escaped for
		' LIKE.
		Dim SearchT1 As String = DorraTia.Language.StandardText(Me.txtSearch.Text.Trim(), True, False)
		Dim SearchT2 As String = DorraTia.Language.StandardText(Me.txtSearch.Text.Trim(), True, True)
		Filter = String.Format(" Title like '%{0}%' OR Title like '%{1}%'
			 OR Code like '%{2}%' ", AccSelect.EscapeLikeValue(SearchT1), AccSelect.EscapeLikeValue(SearchT2), AccSelect.EscapeLikeValue(Me.txtSearch.Text.Trim))

		WareTotalBenefitBindingSource.Filter = Filter
		btnRefresh.Enabled = True
	End Sub

	Private Sub WareTotalBenefit_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
		Me.WindowState = FormWindowState.Maximized
	End Sub

	Private Sub btnShowWarebook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowWarebook.Click
		' Drill-downs need a current row that is bound to a report row.
		If Me.dsoTemp.WareTotalBenefit.DefaultView.Count = 0 OrElse grdMain.CurrentRow Is Nothing OrElse grdMain.CurrentRowIndex < 0 Then Return

		Dim curRow As AccWinData.dsTemp.WareTotalBenefitRow = CType(Me.grdMain.CurrentRow.DataBoundItem, DataRowView).Row
		If curRow Is Nothing Then
			Return
		End If
		' Here We Set Last Values Selected

		If Me.frmWareBookPanel Is Nothing OrElse Me.frmWareBookPanel.IsDisposed Then Me.frmWareBookPanel = New WarehousePanel
		With Me.frmWareBookPanel
			.acAccount.SetSelected(curRow.TotalID, curRow.ControlID, curRow.DetailID1, curRow.DetailID2)

			.rbByDate.Checked = True
			Using W As New Warehouse
				' The book starts at the warehouse's first date, or at this form's From date when
				' none is found, and ends at this form's To date.
				Me.frmWareBookPanel.txtDateFrom.DateValue = New PersianDate(W.GetFirstDate(""))
				If Me.frmWareBookPanel.txtDateFrom.DateValue.Year = 0 Then Me.frmWareBookPanel.txtDateFrom.DateValue = Me.txtDateFrom.DateValue
			End Using
			.txtDateTo.DateValue = Me.txtDateTo.DateValue

			' With Shift held, the panel opens so the user can adjust it; otherwise the book opens
			' directly with the prepared panel.
			If My.Computer.Keyboard.ShiftKeyDown Then
				If Me.frmWareBookPanel Is Nothing OrElse Me.frmWareBookPanel.IsDisposed Then Me.frmWareBookPanel = New WarehousePanel
				Me.frmWareBookPanel.MdiParent = Me.MdiParent
				Me.frmWareBookPanel.Show()

			Else
				If Me.frmWareBookShow Is Nothing OrElse Me.frmWareBookShow.IsDisposed Then Me.frmWareBookShow = New WarehouseShow
				Me.frmWareBookShow.MdiParent = Me.MdiParent
				' Add with no action
				Dim PrevFilter As String = SharedData.dsoAccounts.AccList.DefaultView.RowFilter
				Try
					Me.frmWareBookShow.Show(Me.frmWareBookPanel)
				Finally
					SharedData.dsoAccounts.AccList.DefaultView.RowFilter = PrevFilter
				End Try
			End If
		End With
	End Sub

	Private Sub btnShowFactorList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFactorList.Click
		If Me.dsoTemp.WareTotalBenefit.DefaultView.Count = 0 OrElse grdMain.CurrentRow Is Nothing OrElse grdMain.CurrentRowIndex < 0 Then Return

		Dim curRow As AccWinData.dsTemp.WareTotalBenefitRow = CType(Me.grdMain.CurrentRow.DataBoundItem, DataRowView).Row
		If curRow Is Nothing Then Return
		' Here We Set Last Values Selected

		If Me.frmFactorPanel Is Nothing OrElse Me.frmFactorPanel.IsDisposed Then Me.frmFactorPanel = New FactorPanel
		Me.frmFactorPanel.acOrder.SetSelected(curRow.TotalID, curRow.ControlID, curRow.DetailID1, curRow.DetailID2)
		Me.frmFactorPanel.GroupByOrder = True
		Me.frmFactorPanel.UseFactors = True
		Me.frmFactorPanel.txtDateFrom.DateValue = Me.txtDateFrom.DateValue
		Me.frmFactorPanel.txtDateTo.DateValue = Me.txtDateTo.DateValue
		' The number range is widened from the minimum to Decimal.MaxValue, so no invoice is
		' excluded by its number.
		Me.frmFactorPanel.txtNumFrom.Value = Me.frmFactorPanel.txtNumTo.Minimum
		Me.frmFactorPanel.txtNumTo.Maximum = Decimal.MaxValue
		Me.frmFactorPanel.txtNumTo.Value = Me.frmFactorPanel.txtNumTo.Maximum

        If My.Computer.Keyboard.ShiftKeyDown Then
            Me.frmFactorPanel.MdiParent = Me.MdiParent
            Me.frmFactorPanel.Show()

        Else
            If Me.frmFactorShow Is Nothing OrElse Me.frmFactorShow.IsDisposed Then Me.frmFactorShow = New FactorReport
            Me.frmFactorShow.MdiParent = Me.MdiParent
            ' Add with no action
            Dim PrevFilter As String = SharedData.dsoAccounts.AccList.DefaultView.RowFilter
            Try
				' The panel fills a fresh factor-detail table, which is shown as a factor book
				' grouped by order.
				Dim ViwTable As New dsFactor.ViwAccFactorFactorDetailDataTable
				Me.frmFactorPanel.FillDataTable(ViwTable)
				Me.frmFactorShow.Show(ViwTable, AccTypes.FactorReportType.FactorBook, Me.frmFactorPanel, False)
			Finally
				SharedData.dsoAccounts.AccList.DefaultView.RowFilter = PrevFilter
			End Try

		End If
	End Sub

	Private Sub btnShowLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowLedger.Click
		If Me.dsoTemp.WareTotalBenefit.DefaultView.Count = 0 OrElse grdMain.CurrentRow Is Nothing OrElse grdMain.CurrentRowIndex < 0 Then Return

		Dim curRow As AccWinData.dsTemp.WareTotalBenefitRow = CType(Me.grdMain.CurrentRow.DataBoundItem, DataRowView).Row
		If curRow Is Nothing Then Return
		' Here We Set Last Values Selected

		If Me.frmLedgerPanel Is Nothing OrElse Me.frmLedgerPanel.IsDisposed Then Me.frmLedgerPanel = New LedgerPanel
		With Me.frmLedgerPanel
			.acAccount.SetSelected(curRow.TotalID, curRow.ControlID, curRow.DetailID1, curRow.DetailID2)
			With curRow
				' The book level is the deepest nonzero ID: DetailID1 7 with DetailID2 0 gives a
				' Details1 book.
				If .DetailID2 > 0 Then
					Me.frmLedgerPanel.Type = AccTypes.BookType.Details2
				ElseIf .DetailID1 > 0 Then
					Me.frmLedgerPanel.Type = AccTypes.BookType.Details1
				ElseIf .ControlID > 0 Then
					Me.frmLedgerPanel.Type = AccTypes.BookType.Controls
				ElseIf .TotalID > 0 Then
					Me.frmLedgerPanel.Type = AccTypes.BookType.Total
				End If
			End With

			.rbByDate.IsChecked = True
			Using D As New Document
				' Ledger dates span the first to last document dates, falling back to a default
				' PersianDate when Year is 0.
				Me.frmLedgerPanel.txtDateFrom.DateValue = New PersianDate(D.GetFirstDate())
				Me.frmLedgerPanel.txtDateTo.DateValue = New PersianDate(D.GetLastDate())
				If Me.frmLedgerPanel.txtDateFrom.DateValue.Year = 0 Then Me.frmLedgerPanel.txtDateFrom.DateValue = New PersianDate
				If Me.frmLedgerPanel.txtDateTo.DateValue.Year = 0 Then Me.frmLedgerPanel.txtDateTo.DateValue = New PersianDate
			End Using

			If My.Computer.Keyboard.ShiftKeyDown Then
				If Me.frmLedgerPanel Is Nothing OrElse Me.frmLedgerPanel.IsDisposed Then Me.frmLedgerPanel = New LedgerPanel
				Me.frmLedgerPanel.MdiParent = Me.MdiParent
				Me.frmLedgerPanel.Show(Me.frmLedgerPanel.Type, Nothing)

			Else
				If Me.frmLedgerShow Is Nothing OrElse Me.frmLedgerShow.IsDisposed Then Me.frmLedgerShow = New LedgerShow
				Me.frmLedgerShow.MdiParent = Me.MdiParent
				' Add with no action
				Dim PrevFilter As String = SharedData.dsoAccounts.AccList.DefaultView.RowFilter
				Try
					Me.frmLedgerShow.Show(Me.frmLedgerPanel, False, Nothing)
				Finally
					SharedData.dsoAccounts.AccList.DefaultView.RowFilter = PrevFilter
				End Try
			End If
		End With
	End Sub

	Private Sub grdMain_EnterPressed(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMain.EnterPressed
		' Alt+Enter opens the warehouse book, Ctrl+Enter the invoice list, and plain Enter the
		' ledger.
		If My.Computer.Keyboard.AltKeyDown Then
			btnShowWarebook_Click(sender, e)
		ElseIf My.Computer.Keyboard.CtrlKeyDown Then
			btnShowFactorList_Click(sender, e)
		Else
			btnShowLedger_Click(sender, e)
		End If
	End Sub

	Private Sub grdMain_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdMain.CellDoubleClick
		' Passing Nothing for the key arguments works because none of the three handlers reads e.
		grdMain_EnterPressed(sender, Nothing)
	End Sub

	Private Sub rbRialByWareInFactor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRialByWareInFactor.CheckedChanged
		' The include-non-output box only affects the invoice-based query, so it is visible only
		' in that mode.
		Me.cbIncludeNonOutput.Visible = Me.rbRialByWareInFactor.Checked
	End Sub

End Class
