' Looks up a buyer's earlier delivery details by national code and fills a warehouse-permit
' selection table with the quantity still left on each permit. FindByCodeMelli queries past sell
' factors, optionally together with the previous year's database. It returns the details through
' ByRef arguments and opens a choice dialog when several distinct address combinations exist.
' FillAnbarSelect builds an SQL filter from an order account, a warehouse and a date range, then
' joins permits with their summed sales and adds one table row per permit. Both methods open the
' shared connection with OpenConn, give the command LockTrans only when OpenConn returns True, and
' call CloseConn in Finally.
Imports System.Data.SqlClient
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData


Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Returns False when no factor carries the code, and then leaves the ByRef arguments
    ''' untouched. With exactly one distinct combination it fills the arguments from that row and
    ''' returns True. With two or more it shows a selection form: Cancel clears every argument and
    ''' returns False, otherwise the chosen values are copied out and True is returned.
    ''' </summary>
    Public Function FindByCodeMelli(CodeMelli As String, ByRef Address As String, ByRef City As String, ByRef Destination As String, ByRef Tel As String, ByRef PostalCode As String, ByRef FinancialCode As String, ByRef DestCode As String) As Boolean
        Using myCommand As New SqlCommand(String.Empty, myConnection)
            ' The command timeout is set to the connection's timeout value, both counted in
            ' seconds.
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Dim dr As SqlDataReader = Nothing
            Try

                ' A trailing numeric token in the database name is taken as the year. For example
                ' "Acc 1399" gives yr 1399 and dbName "Acc", so the previous-year database is "Acc
                ' 1398".
                Dim temp = SharedData.MainConnection.Database.Split(New Char() {" "})
                Dim yr As Integer
                Dim dbName As String
                If temp.Length > 1 And IsNumeric(temp(temp.Length - 1)) Then
                    yr = Integer.Parse(temp(temp.Length - 1))
                    dbName = String.Join(" ", temp, 0, temp.Length - 1)
                Else
                    ' A name without a numeric suffix keeps its full text as dbName and uses this
                    ' fixed year.
                    yr = 1385
                    dbName = SharedData.MainConnection.Database
                End If

                ' A Nothing code is sent as an empty string, so the parameter is never null.
                myCommand.Parameters.AddWithValue("@MelliCode", If(CodeMelli, String.Empty))

                ' When the flag is set, the query combines the current table with the same table
                ' in the previous-year database, but only if sys.databases lists that database.
                ' UNION drops rows that are identical in every column, including the count.
                If SharedData.AppConfig.Company.SellFactor.OrderLoadPrevYear Then
                    Dim prevDbName = dbName & " " & (yr - 1)

                    ' prevDbName is placed both inside the N'' literal and inside brackets in the
                    ' FROM clause. Only the first fragment goes through String.Format, and the
                    ' rest is concatenated.
                    myCommand.CommandText = String.Format("
						IF EXISTS (SELECT name FROM sys.databases WHERE name = N'{0}') 
						begin 
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK) WHERE MelliCode=", prevDbName) & "@MelliCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode 
							union 
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM [" & prevDbName & "].[dbo].[AccSellFactor] WITH(NOLOCK)  WHERE MelliCode=@MelliCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode 
						end 
						else 
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE MelliCode=@MelliCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode "

                Else
                    myCommand.CommandText = "Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE MelliCode=@MelliCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode "
                End If

                ' Each row is one distinct combination of address fields, with the number of
                ' factors using it in column 0.
                dr = myCommand.ExecuteReader()

                If dr.Read() Then

                    ' The late-bound comparison works on the Object returned by the reader.
                    If dr(0) > 0 Then

                        Dim Num As Integer = dr(0)

                        ' IIf evaluates both branches, so dr(2) is read even for a null value. The
                        ' IsDBNull test picks the result before the late-bound Trim runs.
                        Address = IIf(dr.IsDBNull(2), String.Empty, dr(2)).trim
                        Destination = IIf(dr.IsDBNull(3), String.Empty, dr(3)).trim

                        ' A destination starting with "@ac" holds an account reference. After
                        ' ReversNumFromStandardText and splitting on ";", elements 1 to 4 are
                        ' parsed as the four account levels. If no account is found the raw text
                        ' is kept, and Long.Parse throws on a non-numeric element.
                        If Destination.StartsWith("@ac") Then
                            Dim temp2 = Language.ReversNumFromStandardText(Destination).Split(New Char() {";"})
                            If temp2.Length >= 5 Then
                                Dim AccRow = SharedData.FindAccListRow(Long.Parse(temp2(1)), Long.Parse(temp2(2)), Long.Parse(temp2(3)), Long.Parse(temp2(4)), True, False)
                                If AccRow IsNot Nothing Then
                                    Destination = AccRow.Title
                                End If
                            End If
                        End If


                        City = IIf(dr.IsDBNull(4), String.Empty, dr(4)).trim
                        Tel = IIf(dr.IsDBNull(5), String.Empty, dr(5)).trim
                        PostalCode = IIf(dr.IsDBNull(6), String.Empty, dr(6)).trim
                        FinancialCode = IIf(dr.IsDBNull(7), String.Empty, dr(7)).trim
                        DestCode = IIf(dr.IsDBNull(8), String.Empty, dr(8)).trim

                        ' A second row means more than one combination exists, so the user has to
                        ' choose.
                        If dr.Read Then

                            Using SelectFrm As New SellFactorAddressSelect

                            ' The first row is added with the values already resolved above, in
                            ' the same argument order used for the later rows.
                            SelectFrm.dsoTemp.FactorSelect.AddFactorSelectRow(Num, City, Destination, Address, Tel, CodeMelli, PostalCode, FinancialCode, DestCode)

                            Dim i As Integer = 1
                            Do
                                i += 1

                                ' Each further row gets the same "@ac" resolution as the first
                                ' row.
                                Dim Destination2 As String = IIf(dr.IsDBNull(3), String.Empty, dr(3)).trim

                                If Destination2.StartsWith("@ac") Then
                                    Dim temp2 = Language.ReversNumFromStandardText(Destination2).Split(New Char() {";"})
                                    If temp2.Length >= 5 Then
                                        Dim AccRow = SharedData.FindAccListRow(Long.Parse(temp2(1)), Long.Parse(temp2(2)), Long.Parse(temp2(3)), Long.Parse(temp2(4)), True, False)
                                        If AccRow IsNot Nothing Then
                                            Destination2 = AccRow.Title
                                        End If
                                    End If
                                End If

                                SelectFrm.dsoTemp.FactorSelect.AddFactorSelectRow(IIf(dr.IsDBNull(0), 0, dr(0)), IIf(dr.IsDBNull(4), String.Empty, dr(4)).trim, Destination2, IIf(dr.IsDBNull(2), String.Empty, dr(2)).trim, IIf(dr.IsDBNull(5), String.Empty, dr(5)).trim, CodeMelli, IIf(dr.IsDBNull(6), String.Empty, dr(6)), IIf(dr.IsDBNull(7), String.Empty, dr(7)).trim, IIf(dr.IsDBNull(8), String.Empty, dr(8)).trim)
                                ' The row was read before the loop began or at the end of the
                                ' previous pass, so the loop reads again only after adding a row.
                                If Not dr.Read Then Exit Do
                            Loop

                            ' On Cancel every output is emptied, so the caller receives no partial
                            ' values from the first row.
                            If SelectFrm.ShowDialog = DialogResult.Cancel Then
                                Address = String.Empty : Destination = String.Empty : City = String.Empty : Tel = String.Empty : PostalCode = String.Empty : FinancialCode = String.Empty : DestCode = String.Empty
                                Return False
                            End If

                            Address = SelectFrm.Address
                            Destination = SelectFrm.Destination
                            City = SelectFrm.City
                            Tel = SelectFrm.Tel
                            PostalCode = SelectFrm.PostalCode
                            FinancialCode = SelectFrm.FinancialCode
                            DestCode = SelectFrm.DestCode

                            Return True
                            End Using
                        End If

                    End If

                    ' The outputs were set from the single row read above.
                    Return True

                Else
                    Return False
                End If

            Finally
                ' The reader is closed before CloseConn, and this Finally also runs on every
                ' Return above.
                If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
                CloseConn()
            End Try

        End Using

    End Function

    ''' <summary>
    ''' Appends one row to dt for each permit that passes the filters and returns True whenever no
    ''' exception occurs, even if no row was added. Rows that are overdrawn by more than ValueTo are
    ''' left out unless ShowAll is True.
    ''' </summary>
    Public Function FillAnbarSelect(ByRef dt As AccWinData.dsTemp.AnbarSelectDataTable, ByVal Order As dsAccounts.AccListRow,
                                    ByVal DateFrom As Date, ByVal DateTo As Date, ByVal WarehouseID As Integer, ByVal ShowAll As Boolean) As Boolean


        ' When an Order is passed, its title is used for every row. Otherwise the title is
        ' resolved per row below.
        Dim OrderTitle As String = String.Empty

        Using myCommand As New SqlClient.SqlCommand(String.Empty, myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try

                ' cndDate is appended after the inner WHERE clause, so each piece begins with "
                ' AND ". The numeric IDs are concatenated as literals.
                Dim cndDate = String.Empty
                ' Order levels that are zero or less add no condition, so a total-level order
                ' matches all of its sub-accounts.
                If Not Order Is Nothing Then
                    cndDate = " AND OrderTotalID=" & Order.TotalID
                    If Order.ControlID > 0 Then
                        cndDate = cndDate & " AND OrderControlID=" & Order.ControlID
                    End If
                    If Order.DetailID1 > 0 Then
                        cndDate = cndDate & " AND OrderDetailID1=" & Order.DetailID1
                    End If
                    If Order.DetailID2 > 0 Then
                        cndDate = cndDate & " AND OrderDetailID2=" & Order.DetailID2
                    End If
                    OrderTitle = Order.Title
                End If

                ' Example: WarehouseID 0 with DateFrom not after DateTo gives "IN (Select ID ...
                ' WHERE  [Date] BETWEEN ...)". WarehouseID 5 with DateFrom after DateTo gives "IN
                ' (Select ID ... WHERE WarehouseID=5)". With neither condition, the subquery is
                ' skipped.
                If DateFrom <= DateTo OrElse WarehouseID > 0 Then
                    cndDate = cndDate & " AND WarehouseID IN (Select ID from AccWarehouse WITH(NOLOCK) WHERE "
                    If WarehouseID > 0 Then cndDate = cndDate & "WarehouseID=" & WarehouseID
                    If Not DateFrom > DateTo Then
                        If Not cndDate.EndsWith(" WHERE ") Then cndDate = cndDate & " AND "
                        ' Dates are formatted with the invariant culture as yyyy/MM/dd, which is
                        ' the layout that CONVERT style 111 reads.
                        cndDate = cndDate & " [Date] BETWEEN Convert(datetime, '" & DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND Convert(datetime, '" & DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)"
                    End If
                    cndDate = cndDate & ")"
                End If


                ' Ware.* yields 21 columns (indexes 0 to 20), Sell.* adds WareOrderID at 21
                ' and Request at 22, then WareMain.Number is 23 and WareMain.Date is 24. The
                ' reader below reads by these positions, so adding, removing or reordering a
                ' column here shifts every index. UNION ALL in the Sell subquery keeps a truck row
                ' identical to a factor row for the outer SUM.
                myCommand.CommandText = "select Ware.*, Sell.*, WareMain.Number, waremain.Date from (" &
                                        "select ID, WarehouseID, SFKeshti, SFMojavez, SFTonaj, SFBarbari, SFMabda, SFCommision, SFAnbarStart, SFAnbarEnd1, SFAnbarEnd2, SFAfzayesh1, SFAfzayesh2, SFAfzayeshType, SFSarak, [Time], [Description], OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2" &
                                        " from AccWarehouseDetails WITH(NOLOCK) where SFMojavez <> '' and SFMojavez <> '0' " & cndDate & ") as Ware" &
                                        "  left outer join " &
                                        " ( select WareOrderID, Sum(Request) as Request from ( Select WareOrderID, Sum(Request)*" & SharedData.AppConfig.Company.SellFactor.UnitMultiply & " as Request FROM AccSellFactor WITH(NOLOCK) where WareOrderID>0 and (ControlA=1 OR ControlB=1) GROUP BY WareOrderID  union all" &
                                        " select WareOrderID, SUM(TrucksWeight) as Request from ViwAccSellFactorTrucks  WITH(NOLOCK) where WareOrderID>0 and ControlC=1 GROUP BY WareOrderID " &
                                        " ) t GROUP BY WareOrderID) as Sell " &
                                        " on Sell.WareOrderID=Ware.ID" &
                                        " left outer join Accwarehouse as WareMain on Ware.WarehouseID=WareMain.ID " &
                                        " Order By SFAnbarEnd1 ASC"

                Dim dr As SqlDataReader = myCommand.ExecuteReader

                Dim Tarikh As Date
                Dim CurrentCaption As String
                Dim Satr As Long
                Dim Farsh As String
                Dim Jens As String
                Dim IdentityCode As String
                Dim Anbar As Decimal
                Dim FarshCode As String
                Dim Exec As Double
                Dim Taghir As Double
                Dim ShamsiDate As PersianDate
                Dim ShamsiDate2 As PersianDate
                Dim UserDate As PersianDate
                Dim Sold As Decimal
                Dim OstAsli As Decimal
                Dim OstMojaz As Decimal
                Dim SarkAnbarLimit As Decimal
                Dim RealSold As Decimal
                Dim FactorNumber As String
                Dim BackNumber As String
                Dim WareID As Long
                Dim FirstWeight As Integer
                Dim StOkk As String
                Dim TimeNumber As Integer
                Dim i As Integer


                Dim Counter As Integer = 0

                Try
                    While dr.Read()
                        ' Column 0 is Ware.ID, and rows whose ID is not positive are ignored.
                        If dr.Item(0) > 0 Then

                            Counter += 1
                            i = 0

                            ' Index trace: 0 ID, 1 WarehouseID skipped, 2 to 14 map in order from
                            ' SFKeshti to SFSarak, 15 Time is skipped for now, and 16 Description
                            ' goes into BackNumber.
                            WareID = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 2 : Farsh = IIf(dr.IsDBNull(i), String.Empty, dr(i)).trim
                            i += 1 : Jens = IIf(dr.IsDBNull(i), String.Empty, dr(i)).trim : i += 1 : Anbar = IIf(dr.IsDBNull(i), 0, dr(i)) : i += 1 : IdentityCode = IIf(dr.IsDBNull(i), String.Empty, dr(i)).trim
                            i += 1 : FarshCode = IIf(dr.IsDBNull(i), String.Empty, dr(i)).trim : i += 1 : Exec = IIf(dr.IsDBNull(i), 0, dr(i))
                            ' A null permit date falls back to today's date.
                            i += 1 : ShamsiDate = New PersianDate(IIf(dr.IsDBNull(i), Now.Date, dr(i)))
                            i += 1 : ShamsiDate2 = New PersianDate(IIf(dr.IsDBNull(i), Now.Date, dr(i)))
                            i += 1 : UserDate = New PersianDate(IIf(dr.IsDBNull(i), Now.Date, dr(i)))
                            i += 1 : OstAsli = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 1 : SarkAnbarLimit = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 1 : FirstWeight = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 1 : Taghir = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 1
                            i += 1 : BackNumber = IIf(dr.IsDBNull(i), String.Empty, dr(i)).trim
                            ' Column 22 (Request) comes from the left join and is null for a
                            ' permit with no sales, so Sold is 0.
                            i = 21 : If dr.IsDBNull(22) Then Sold = 0 Else Sold = dr(22) / SharedData.AppConfig.Company.SellFactor.UnitMultiply
                            ' 21 plus two gives 23, which is WareMain.Number; the next step reads
                            ' 24, which is WareMain.Date.
                            i += 1 : i += 1 : Satr = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 1 : Tarikh = IIf(dr.IsDBNull(i), Now.Date, dr(i))

                            ' The remaining quantity is the permit amount reduced by Taghir
                            ' percent, minus what has been sold. Example: Anbar 1000, Taghir 2 and
                            ' Sold 900 give 980 - 900 = 80. Sold is divided by UnitMultiply, and
                            ' only the factor requests were multiplied in SQL. With UnitMultiply
                            ' 1000, a request of 5 becomes 5000, a truck weight of 2000 is added,
                            ' and 7000 / 1000 gives 7.
                            RealSold = (100 - Taghir) * Anbar / 100 - Sold

                            ' Example with ValueTo 10: a RealSold of -15 is skipped, while -5 is
                            ' kept.
                            If Not ShowAll AndAlso RealSold < -SharedData.AppConfig.Company.SellFactor.ValueTo Then
                                Counter -= 1
                                Continue While
                            End If

                            FactorNumber = Jens
                            OstMojaz = RealSold
                            StOkk = FarshCode

                            ' Column 15 is Time, and column 17 onward are OrderTotalID,
                            ' OrderControlID, OrderDetailID1 and OrderDetailID2.
                            i = 15 : TimeNumber = IIf(dr.IsDBNull(i), 0, dr(i))
                            i += 2
                            ' Order is set back to Nothing after each lookup, so the next row also
                            ' resolves its own title and this test stays true.
                            If Order Is Nothing Then OrderTitle = String.Empty
                            If Order Is Nothing AndAlso Not dr.IsDBNull(i) Then
                                Order = SharedData.FindAccListRow(dr(i), IIf(dr.IsDBNull(i + 1), 0, dr(i + 1)), IIf(dr.IsDBNull(i + 2), 0, dr(i + 2)), IIf(dr.IsDBNull(i + 3), 0, dr(i + 3)), True, False)
                                If Not Order Is Nothing Then OrderTitle = Order.Title
                                Order = Nothing
                            End If
                            ' The caption uses the same date-format flags as the permit dates.
                            ' RevDate is inverted unless ChangeDigitShapes is set.
                            CurrentCaption = New PersianDate(Tarikh).Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "/")

                            ' FirstWeight equal to 1 selects the first label and any other value
                            ' selects the second. FirstWeight above 2 sets the final flag.
                            Dim newRow As AccWinData.dsTemp.AnbarSelectRow = dt.AddAnbarSelectRow(Farsh, Jens.Trim, 0, 0, Anbar, RealSold, IdentityCode, FarshCode, Exec, ShamsiDate.Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "/"), ShamsiDate2.Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "/"), UserDate.Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "/"), OstAsli, SarkAnbarLimit, IIf(FirstWeight = 1, "آسانسوری", "پلکانی"), Taghir, WareID, TimeNumber, BackNumber, OrderTitle, False, Satr, CurrentCaption, FirstWeight > 2)
                            newRow.SetBackColorNull()

                            ' Any row shown with a remaining quantity below ValueTo, including a
                            ' tolerated negative one, gets the highlight colour.
                            If RealSold < SharedData.AppConfig.Company.SellFactor.ValueTo Then
                                newRow.ForeColor = AccToolsSettings.ListSelectionColor2.ToArgb
                            Else
                                newRow.SetForeColorNull()
                            End If


                        End If
                    End While
                Finally
                    ' The reader is closed even when a read fails, and this happens before the
                    ' outer Finally calls CloseConn.
                    If Not dr.IsClosed Then dr.Close()
                End Try

                Return True

            Finally
                CloseConn()
            End Try
        End Using
    End Function


End Class
