' Computes an account's outstanding balance over a date range by combining posted document items
' with sell-factor amounts that are not yet fully posted. A dash-separated account code is first
' resolved to table IDs. The ID overloads then run four summing queries over AccSellFactor and its
' trucks, putting the buyer side into Value2 and the seller side into Value3. They also call
' ComputeRem, which walks the posted document items, moves each item's date to its due date and
' sums debit minus credit into Value1. The result is Value1 + Value2 - Value3; each method opens
' and closes its own connection, and failures are reported through ByRef ErrCode, which is only
' ever written on failure, so callers must initialise it.
Imports DorraTia

Namespace AccWin.CRMJoin
Public Class Factor
	Enum RelatedObjectType
		None = 0
		SellFactor
		SellFactorTrucks
		ChequeIn
		ChequeInCash
		ChequeInReturn
		ChequeOut
		ChequeOutCash
		ChequeOutReturn
		Warehouse
		WarehouseBreif

		ChequeFree

		Factor
		FactorBreif
		POS
		POSDetail
	End Enum
	''' <summary>
	''' Resolves up to four dash-separated code segments to IDs: the first through AccTotal, the
	''' second through AccControl, the third and fourth through AccDetail. A missing segment becomes
	''' ID 0, which the ID overload treats as no filter, so a two-segment code filters on total and
	''' control accounts only. An unknown segment sets ErrCode 2, 3, 4 or 5 by its position. Return
	''' Nothing in a Decimal function yields 0, which looks like a zero balance, so ErrCode must be
	''' checked.
	''' </summary>
	Public Shared Function Remainder(ByVal ConnStr As String, ByVal AccCode As String, ByVal ToDate As Date, ByRef ErrCode As Integer, ByRef Value1 As Decimal, ByRef Value2 As Decimal, ByRef Value3 As Decimal) As Decimal
		Dim Value As Decimal = 0
		Dim DBCn As New SqlClient.SqlConnection(ConnStr)
		Dim DBCmd As New SqlClient.SqlCommand("", DBCn)
		DBCmd.CommandTimeout = DBCmd.Connection.ConnectionTimeout
		Dim Codes() As String = AccCode.Split("-"c)
		Try
			DBCn.Open()
			If Codes.Length <= 0 Then
				ErrCode = 1
				Return Nothing
			End If
			DBCmd.CommandText = "Select ID from AccTotal Where Code = @Code"
			' The single @Code parameter is added once; later lookups only change its value.
			DBCmd.Parameters.AddWithValue("@Code", Codes(0))
			Dim data As Object = DBCmd.ExecuteScalar
			If data Is Nothing OrElse data Is DBNull.Value Then
				ErrCode = 2
				Return Nothing
			End If
			Dim TotalID = CLng(data)
			Dim ControlID As Long
			If Codes.Length > 1 Then
				DBCmd.CommandText = "Select ID from AccControl Where Code = @Code"
				DBCmd.Parameters("@Code").Value = Codes(1)
				data = DBCmd.ExecuteScalar
				If data Is Nothing OrElse data Is DBNull.Value Then
					ErrCode = 3
					Return Nothing
				End If
				ControlID = CLng(data)
			Else
				ControlID = 0
			End If
			Dim DetailID1 As Long
			If Codes.Length > 2 Then
				DBCmd.CommandText = "Select ID from AccDetail Where Code = @Code"
				DBCmd.Parameters("@Code").Value = Codes(2)
				data = DBCmd.ExecuteScalar
				If data Is Nothing OrElse data Is DBNull.Value Then
					ErrCode = 4
					Return Nothing
				End If
				DetailID1 = CLng(data)
			Else
				DetailID1 = 0
			End If
			Dim DetailID2 As Long
			If Codes.Length > 3 Then
				DBCmd.CommandText = "Select ID from AccDetail Where Code = @Code"
				DBCmd.Parameters("@Code").Value = Codes(3)
				data = DBCmd.ExecuteScalar
				If data Is Nothing OrElse data Is DBNull.Value Then
					ErrCode = 5
					Return Nothing
				End If
				DetailID2 = CLng(data)
			Else
				DetailID2 = 0
			End If
			' The lookup connection is closed here because the ID overload opens its own from the
			' same string.
			DBCn.Close()
			Return Remainder(ConnStr, TotalID, ControlID, DetailID1, DetailID2, ToDate, ErrCode, Value1, Value2, Value3)
		Catch ex As Exception
			' Any exception during lookup or in the ID overload's setup gives ErrCode 1000 and a
			' return of 0.
			ErrCode = 1000
			Return Nothing
		Finally
			If DBCn.State = ConnectionState.Open Then DBCn.Close()
		End Try
	End Function
	Public Shared Function Remainder(ByVal ConnStr As String, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal ToDate As Date, ByRef ErrCode As Integer,
									 ByRef Value1 As Decimal, ByRef Value2 As Decimal, ByRef Value3 As Decimal) As Decimal
		' The balance to date counts from the first day SQL Server's datetime can hold.
		Return Remainder(ConnStr, TotalID, ControlID, DetailID1, DetailID2, New Date(1753, 1, 1), ToDate, ErrCode, Value1, Value2, Value3)
	End Function
	''' <summary>
	''' The factor queries compare whole days, because they use FromDate.Date and ToDate.Date, while
	''' ComputeRem receives the full date values.
	''' </summary>
	Public Shared Function Remainder(ByVal ConnStr As String, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long, ByVal FromDate As Date, ByVal ToDate As Date, ByRef ErrCode As Integer,
									 ByRef Value1 As Decimal, ByRef Value2 As Decimal, ByRef Value3 As Decimal) As Decimal
		Dim Value As Decimal = 0
		Dim DBCn As New SqlClient.SqlConnection(ConnStr)
		Dim DBCmd As New SqlClient.SqlCommand("", DBCn)
		DBCmd.CommandTimeout = DBCmd.Connection.ConnectionTimeout
		Try
			DBCn.Open()
			' A NULL TheValue falls back to a multiplier of 1000; otherwise the stored value is
			' converted through Decimal to Integer.
			DBCmd.CommandText = "select TheValue from AppSetting where Name = 'Company.SellFactor.UnitMultiply'"
			Dim Scalar As Object = DBCmd.ExecuteScalar
			Dim UnitMultiply As Integer
			If Scalar Is DBNull.Value Then
				UnitMultiply = 1000
			Else
				UnitMultiply = CInt(CDec(Scalar))
			End If
			' Value2 collects buyer-side amounts from factors with SellType 3 whose buyer has not
			' marked them paid.
			Value2 = 0
			' The dates go in as parameters, so the current culture's date format cannot change them.
			DBCmd.Parameters.AddWithValue("@FromDate", FromDate.Date)
			DBCmd.Parameters.AddWithValue("@ToDate", ToDate.Date)
			' Priced quantity is UnitMultiply * Request less the weight of trucks with no
			' DocItemID. For example, multiplier 1000, Request 2, an unposted truck of 1500 and
			' SellPrice 3 give 3 * (2000 - 1500) = 1500.
			DBCmd.CommandText = "SELECT SUM(Factor.SellPrice * (" & UnitMultiply & " * Factor.Request - (CASE WHEN COALESCE (Trucks.DocItemID, 0) = 0 THEN COALESCE (Trucks.Weigh, 0) ELSE 0 END))) AS Varizi " &
			"FROM   dbo.AccSellFactor AS Factor WITH (NOLOCK) LEFT OUTER JOIN " &
				   "dbo.AccSellFactorTrucks AS Trucks WITH (NOLOCK) ON Factor.ID = Trucks.SellFactorID " &
			"WHERE(COALESCE(Trucks.Status, 0) = 0 And (Factor.BuyerPaid Is null Or Factor.BuyerPaid = 1)) and Factor.OrderDate >= @FromDate and Factor.OrderDate <= @ToDate and (Factor.ControlA=1 or Factor.ControlB=1) and Factor.SellType=3"
			' Only positive IDs add a filter, so 0 sums over every buyer account; the Long IDs are
			' appended as numeric literals.
			If TotalID > 0 Then DBCmd.CommandText &= " AND Factor.BuyerTotalID=" & TotalID
			If ControlID > 0 Then DBCmd.CommandText &= " AND Factor.BuyerControlID=" & ControlID
			If DetailID1 > 0 Then DBCmd.CommandText &= " AND Factor.BuyerDetailID1=" & DetailID1
			If DetailID2 > 0 Then DBCmd.CommandText &= " AND Factor.BuyerDetailID2=" & DetailID2
			Scalar = DBCmd.ExecuteScalar
			If Scalar Is DBNull.Value Then
				Value2 += 0
			Else
				Value2 += CDec(Scalar)
			End If
			' ControlC factors count only trucks that already have a DocItemID, each priced by its
			' weight; SellPrice 3 with posted trucks of 400 and 600 gives 3000, while an unposted
			' truck adds 0.
			DBCmd.CommandText = "SELECT SUM(Factor.SellPrice * (CASE WHEN COALESCE (Trucks.DocItemID, 0) = 0 THEN 0 ELSE COALESCE (Trucks.Weigh, 0) END)) AS Varizi " &
			"FROM   dbo.AccSellFactor AS Factor WITH (NOLOCK) LEFT OUTER JOIN " &
				   "dbo.AccSellFactorTrucks AS Trucks WITH (NOLOCK) ON Factor.ID = Trucks.SellFactorID " &
			"WHERE(COALESCE(Trucks.Status, 0) = 0 And (Factor.BuyerPaid Is null Or Factor.BuyerPaid = 1)) and Factor.OrderDate >= @FromDate and Factor.OrderDate <= @ToDate and Factor.ControlC=1 and Factor.SellType=3"
			If TotalID > 0 Then DBCmd.CommandText &= " AND Factor.BuyerTotalID=" & TotalID
			If ControlID > 0 Then DBCmd.CommandText &= " AND Factor.BuyerControlID=" & ControlID
			If DetailID1 > 0 Then DBCmd.CommandText &= " AND Factor.BuyerDetailID1=" & DetailID1
			If DetailID2 > 0 Then DBCmd.CommandText &= " AND Factor.BuyerDetailID2=" & DetailID2
			Scalar = DBCmd.ExecuteScalar
			If Scalar Is DBNull.Value Then
				Value2 += 0
			Else
				Value2 += CDec(Scalar)
			End If

			' Value3 mirrors Value2 for the seller side, using BuyPrice, SellerPaid, BuyType 3 and
			' the Seller account columns.
			Value3 = 0

			DBCmd.CommandText = "SELECT SUM(Factor.BuyPrice * (" & UnitMultiply & " * Factor.Request - (CASE WHEN COALESCE (Trucks.DocItemID, 0) = 0 THEN COALESCE (Trucks.Weigh, 0) ELSE 0 END))) AS Varizi " &
			"FROM   dbo.AccSellFactor AS Factor WITH (NOLOCK) LEFT OUTER JOIN " &
				   "dbo.AccSellFactorTrucks AS Trucks WITH (NOLOCK) ON Factor.ID = Trucks.SellFactorID " &
			"WHERE(COALESCE(Trucks.Status, 0) = 0 And (Factor.SellerPaid Is null Or Factor.SellerPaid = 1)) and Factor.OrderDate >= @FromDate and Factor.OrderDate <= @ToDate and (Factor.ControlA=1 or Factor.ControlB=1) and Factor.BuyType=3"
			If TotalID > 0 Then DBCmd.CommandText &= " AND Factor.SellerTotalID=" & TotalID
			If ControlID > 0 Then DBCmd.CommandText &= " AND Factor.SellerControlID=" & ControlID
			If DetailID1 > 0 Then DBCmd.CommandText &= " AND Factor.SellerDetailID1=" & DetailID1
			If DetailID2 > 0 Then DBCmd.CommandText &= " AND Factor.SellerDetailID2=" & DetailID2
			Scalar = DBCmd.ExecuteScalar
			If Scalar Is DBNull.Value Then
				Value3 += 0
			Else
				Value3 += CDec(Scalar)
			End If

			DBCmd.CommandText = "SELECT SUM(Factor.BuyPrice * (CASE WHEN COALESCE (Trucks.DocItemID, 0) = 0 THEN 0 ELSE COALESCE (Trucks.Weigh, 0) END)) AS Varizi " &
			"FROM   dbo.AccSellFactor AS Factor WITH (NOLOCK) LEFT OUTER JOIN " &
				   "dbo.AccSellFactorTrucks AS Trucks WITH (NOLOCK) ON Factor.ID = Trucks.SellFactorID " &
			"WHERE(COALESCE(Trucks.Status, 0) = 0 And (Factor.SellerPaid Is null Or Factor.SellerPaid = 1)) and Factor.OrderDate >= @FromDate and Factor.OrderDate <= @ToDate and Factor.ControlC=1 and Factor.BuyType=3"
			If TotalID > 0 Then DBCmd.CommandText &= " AND Factor.SellerTotalID=" & TotalID
			If ControlID > 0 Then DBCmd.CommandText &= " AND Factor.SellerControlID=" & ControlID
			If DetailID1 > 0 Then DBCmd.CommandText &= " AND Factor.SellerDetailID1=" & DetailID1
			If DetailID2 > 0 Then DBCmd.CommandText &= " AND Factor.SellerDetailID2=" & DetailID2
			Scalar = DBCmd.ExecuteScalar
			If Scalar Is DBNull.Value Then
				Value3 += 0
			Else
				Value3 += CDec(Scalar)
			End If

			DBCn.Close()
			' ComputeRem takes ErrCode as a ByRef String, so a failure there writes 1000 back into
			' the caller's Integer while Value1 becomes 0, and the sum below is still returned.
			Value1 = ComputeRem(ConnStr, FromDate, ToDate, ErrCode, TotalID, ControlID, DetailID1, DetailID2)
			' For example, a posted net of 5000, a buyer side of 1500 and a seller side of 2000
			' give 4500.
			Return Value1 + Value2 - Value3
		Catch ex As Exception
			ErrCode = 1000
			Return Nothing
		Finally
			If DBCn.State = ConnectionState.Open Then DBCn.Close()
		End Try
	End Function

	''' <summary>
	''' Sums Debit minus Credit of AccDocumentGoodsPhase2 items whose due date, not document date,
	''' lies inside FromDate to ToDate. The due date starts as DocDate and may be replaced by a
	''' related cheque's date or shifted by a sell factor's time. It may then be shifted again by
	''' the item's row in AccSelAndBuyForm1.
	''' </summary>
	Private Shared Function ComputeRem(ByVal ConnStr As String, ByVal FromDate As Date, ByVal ToDate As Date, ByRef ErrCode As String, ByVal TotalID As Long, ByVal ControlID As Long, ByVal DetailID1 As Long, ByVal DetailID2 As Long) As Decimal
		Dim DBCn As New SqlClient.SqlConnection(ConnStr)
		Dim DBCmd As New SqlClient.SqlCommand("", DBCn)
		DBCmd.CommandTimeout = DBCmd.Connection.ConnectionTimeout
		' Rows always need a TotalID; any nonzero ID, including a negative one, narrows the
		' filter, unlike the greater-than-zero tests in Remainder.
		Dim WhereClauseStr As String = " not TotalID is null "
		If TotalID <> 0 Then WhereClauseStr &= " AND TotalID=" & TotalID
		If ControlID <> 0 Then WhereClauseStr &= " AND ControlID=" & ControlID
		If DetailID1 <> 0 Then WhereClauseStr &= " AND DetailID1=" & DetailID1
		If DetailID2 <> 0 Then WhereClauseStr &= " AND DetailID2=" & DetailID2
		Try
			DBCn.Open()

			Dim da As New SqlClient.SqlDataAdapter
			Dim ds As New AccWinData.dsReports
			da.SelectCommand = DBCmd
			' Maps the result set named Table onto the typed AccDocumentGoods table with
			' same-named columns.
			da.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "AccDocumentGoods", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Number", "Number"), New System.Data.Common.DataColumnMapping("UserNumber", "UserNumber"), New System.Data.Common.DataColumnMapping("DocDate", "DocDate"),
															 New System.Data.Common.DataColumnMapping("Flags", "Flags"), New System.Data.Common.DataColumnMapping("IsPermanent", "IsPermanent"), New System.Data.Common.DataColumnMapping("ItemID", "ItemID"), New System.Data.Common.DataColumnMapping("TotalID", "TotalID"),
															 New System.Data.Common.DataColumnMapping("ControlID", "ControlID"), New System.Data.Common.DataColumnMapping("DetailID1", "DetailID1"), New System.Data.Common.DataColumnMapping("DetailID2", "DetailID2"), New System.Data.Common.DataColumnMapping("Credit", "Credit"), New System.Data.Common.DataColumnMapping("Debit", "Debit"), New System.Data.Common.DataColumnMapping("Description", "Description"),
															 New System.Data.Common.DataColumnMapping("Selected", "Selected"), New System.Data.Common.DataColumnMapping("DocDatePer", "DocDatePer"), New System.Data.Common.DataColumnMapping("RelationID", "RelationID"), New System.Data.Common.DataColumnMapping("ShowOrder", "ShowOrder")})})
			da.SelectCommand.Connection = DBCn
			' Appends to the empty initial CommandText, so this becomes the whole query.
			da.SelectCommand.CommandText &= "SELECT * FROM AccDocumentGoodsPhase2 WITH(NOLOCK)  Where " & WhereClauseStr
			da.Fill(ds.AccDocumentGoods)

			Dim Value1 As Decimal = 0
			Dim ds2 As New AccWinData.dsReports2
			ds2.ViwSellFactorDetail.Clear()
			With ds2.ViwSellFactorDetail
				' The view is loaded once for all accounts, without the typed dataset's constraint
				' checks, and holds only rows whose SellType or BuyType is 1 or 2; items are
				' matched to it in memory.
				ds2.EnforceConstraints = False
				DBCmd.CommandText = "SELECT * FROM ViwSellFactorDetail WITH(NOLOCK) Where SellType in (1,2) OR BuyType in (1,2)"

				.Load(DBCmd.ExecuteReader, LoadOption.OverwriteChanges)
			End With

			Dim ds3 As New AccWinData.dsDoc
			ds3.EnforceConstraints = False
			ds3.AccSelAndBuyForm1.Clear()
			With ds3.AccSelAndBuyForm1
				ds3.AccSelAndBuyForm1.Clear()
				ds3.EnforceConstraints = False
				' All term rows with TimeType of at least 0 are loaded once and looked up per item
				' by DocItemID.
				DBCmd.CommandText = "SELECT * FROM AccSelAndBuyForm1 WITH(NOLOCK) Where TimeType>=0 "

				.Load(DBCmd.ExecuteReader, LoadOption.OverwriteChanges)
			End With
			Dim DocDate As Date

			Dim ChequeNumber As Long
			Dim pDate As New PersianDate

			' These parameters are added once and reused for every FindRelatedObject call; DBNull
			' outputs map to None and 0.
			DBCmd.Parameters.Add("@ItemID", SqlDbType.BigInt)
			DBCmd.Parameters.Add("@Result", SqlDbType.Int)
			DBCmd.Parameters.Add("@ResultID", SqlDbType.BigInt)
			Dim ResultID As Long
			Dim Result As RelatedObjectType
			For Each row As AccWinData.dsReports.AccDocumentGoodsRow In ds.AccDocumentGoods
				With row
					DocDate = .DocDate
					If .RowState <> DataRowState.Deleted Then
						' Only items with a positive RelationID consult FindRelatedObject; the
						' others keep their document date apart from any term shift.
						If Not .IsRelationIDNull AndAlso .RelationID > 0 Then
							DBCmd.CommandText = "FindRelatedObject"
							DBCmd.CommandType = CommandType.StoredProcedure
							DBCmd.Parameters("@ItemID").Value = .ItemID
							DBCmd.Parameters("@Result").Direction = ParameterDirection.Output
							DBCmd.Parameters("@ResultID").Direction = ParameterDirection.Output
							DBCmd.ExecuteNonQuery()
							DBCmd.CommandType = CommandType.Text
							If DBCmd.Parameters("@ResultID").Value Is DBNull.Value Then ResultID = 0 Else ResultID = CLng(DBCmd.Parameters("@ResultID").Value)
							If DBCmd.Parameters("@Result").Value Is DBNull.Value Then Result = RelatedObjectType.None Else Result = CInt(DBCmd.Parameters("@Result").Value)
							Select Case Result
								Case RelatedObjectType.ChequeIn, RelatedObjectType.ChequeInCash, RelatedObjectType.ChequeInReturn
									' For cheque items the date parsed from the item description
									' replaces DocDate; if parsing fails the document date stays.
									' ChequeNumber and pDate are reused across rows.
									If AccTools.Common.FindChequeInfoFromItemDescription(.Description, ChequeNumber, pDate) Then DocDate = pDate.GeorgianValue
								Case RelatedObjectType.ChequeOut, RelatedObjectType.ChequeOutCash, RelatedObjectType.ChequeOutReturn
									If AccTools.Common.FindChequeInfoFromItemDescription(.Description, ChequeNumber, pDate) Then DocDate = pDate.GeorgianValue
								Case RelatedObjectType.SellFactor, RelatedObjectType.SellFactorTrucks
									' If the item's four account IDs equal the seller's, BuyTime
									' shifts the date in days for BuyType 2 or 11 and in months
									' for 1 or 10. If they equal the buyer's, SellTime shifts it
									' in days for SellType 2, 4, 6, 7 or 11 and in months for 1 or
									' 10. An account on both sides gets both shifts, and several
									' matching rows add up.
									Dim rows() As AccWinData.dsReports2.ViwSellFactorDetailRow = ds2.ViwSellFactorDetail.Select("TrucksDocHeaderID=" & .ID & " AND TrucksDocItemRelationID=" & .RelationID)
									For Each row2 As AccWinData.dsReports2.ViwSellFactorDetailRow In rows
										If .TotalID = row2.SellerTotalID AndAlso .ControlID = row2.SellerControlID AndAlso .DetailID1 = row2.SellerDetailID1 AndAlso .DetailID2 = row2.SellerDetailID2 Then
											If row2.BuyType = 2 OrElse row2.BuyType = 11 Then
												DocDate = DocDate.AddDays(row2.BuyTime)
											ElseIf row2.BuyType = 1 OrElse row2.BuyType = 10 Then
												DocDate = DocDate.AddMonths(row2.BuyTime)
											End If
										End If
										If .TotalID = row2.BuyerTotalID AndAlso .ControlID = row2.BuyerControlID AndAlso .DetailID1 = row2.BuyerDetailID1 AndAlso .DetailID2 = row2.BuyerDetailID2 Then
											If row2.SellType = 2 OrElse row2.SellType = 6 OrElse row2.SellType = 7 OrElse row2.SellType = 4 OrElse row2.SellType = 11 Then
												DocDate = DocDate.AddDays(row2.SellTime)
											ElseIf row2.SellType = 1 OrElse row2.SellType = 10 Then
												DocDate = DocDate.AddMonths(row2.SellTime)
											End If
										End If
									Next
								' These related types leave DocDate unchanged.
								Case RelatedObjectType.Warehouse
								Case RelatedObjectType.Factor
								Case RelatedObjectType.FactorBreif
								Case RelatedObjectType.POS
								Case RelatedObjectType.POSDetail
							End Select
						End If
						' Only the first term row counts, applied after any factor shift: DocDate
						' 10 January moved two months by SellType 1 becomes 10 March, then
						' TimeType 0 with Time 15 gives 25 March. Other TimeType values leave the
						' date as it is.
						Dim TermRows() As AccWinData.dsDoc.AccSelAndBuyForm1Row = ds3.AccSelAndBuyForm1.Select("DocItemID=" & .ItemID)
						If TermRows.Length > 0 Then
							With TermRows(0)
								If .TimeType = 1 Then
									DocDate = DocDate.AddMonths(.Time)
								ElseIf .TimeType = 0 Then
									DocDate = DocDate.AddDays(.Time)
								End If
							End With
						End If
					End If
					' Both ends are inclusive; an item whose shifted date passes ToDate is left
					' out of Value1 entirely.
					If FromDate <= DocDate AndAlso DocDate <= ToDate Then
						Value1 += .Debit
						Value1 -= .Credit
					End If
				End With
			Next


			DBCn.Close()
			Return Value1
		Catch ex As Exception
			' ErrCode is a String here, so 1000 reaches the caller through conversion, and Value1
			' falls back to 0.
			ErrCode = 1000
			Return Nothing
		Finally
			If DBCn.State = ConnectionState.Open Then DBCn.Close()
		End Try

	End Function
End Class
End Namespace
