' Maps cost-center codes to a type/time pair and back, turns order IDs into check-digit tracking
' strings and decodes them, and prepares sell-factor rows for export. The export path starts in
' FillDataTableForAddressEmailFirst, which loads all pending rows into the shared
' dtEmailAddressTempTable. Each later call to FillDataTableForAddressEmailNext takes the
' order/seller group of that table's first row, checks the warehouse address in InfoRow, refills
' the caller's table from the database using MakeFilter, and removes the group from the temp
' table. ProcessDataTableForAddressEmail then normalizes and names the fetched rows.
' SaveAddressToFile writes order rows either into a copied Access template through OLE DB or into
' a deflate-compressed XML file, and returns how many it wrote.
Partial Public Class SellFactor : Implements IDisposable


#Region " Get Dataset Records With Curret Filter "

    ''' <summary>
    ''' Builds a five-character code from Type and Time and passes it to
    ''' AccTools.SharedData.FindCostCenter. Types 1, 2, 10 and 11 put Time, zero-padded to three
    ''' digits, after a two-character prefix: Type 1 with Time 7 gives "32007", Time 45 gives
    ''' "32045" and Time 123 gives "32123". The other listed types map to fixed codes, and
    ''' FindCostCenterByID reads these codes back into Type and Time.
    ''' </summary>
    Public Function FindCostCenter(ByVal Type As Integer, ByVal Time As Integer) As Long
        Dim strCC As String = String.Empty
        ' Type -1 and any value not listed leave strCC unchanged before the lookup.
        Select Case Type
            Case -1
            Case 0
                strCC = "31000"
            Case 1
                If Time < 10 Then
                    strCC = "3200" & Time.ToString("N0")
                ElseIf Time < 100 Then
                    strCC = "320" & Time.ToString("N0")
                Else
                    strCC = "32" & Time.ToString("N0")
                End If
            Case 2
                If Time < 10 Then
                    strCC = "3300" & Time.ToString("N0")
                ElseIf Time < 100 Then
                    strCC = "330" & Time.ToString("N0")
                Else
                    strCC = "33" & Time.ToString("N0")
                End If
            Case 3
                strCC = "34000"
            Case 4
                strCC = "35000"
            Case 5
                strCC = "36000"
            Case 6
                strCC = "37000"
            Case 7
                strCC = "38000"
            Case 8
                strCC = "39000"
            Case 9
                strCC = "39100"
            Case 10
                If Time < 10 Then
                    strCC = "3A00" & Time.ToString("N0")
                ElseIf Time < 100 Then
                    strCC = "3A0" & Time.ToString("N0")
                Else
                    strCC = "3A" & Time.ToString("N0")
                End If
            Case 11
                If Time < 10 Then
                    strCC = "3B00" & Time.ToString("N0")
                ElseIf Time < 100 Then
                    strCC = "3B0" & Time.ToString("N0")
                Else
                    strCC = "3B" & Time.ToString("N0")
                End If
        End Select
        Return AccTools.SharedData.FindCostCenter(strCC)
    End Function
    ''' <summary>
    ''' Resolves a warehouse detail ID to its cost-center code through two FindValueByID lookups,
    ''' first detail row to warehouse and then warehouse to cost center. It splits that code into
    ''' the Type and Time that FindCostCenter would need to rebuild it. Returns False when either
    ''' lookup yields Nothing or any step throws; in the Nothing cases Type and Time are left
    ''' untouched.
    ''' </summary>
    Public Function FindCostCenterByID(ByVal WareID As Long, ByRef Type As Integer, ByRef Time As Integer) As Boolean
        Try
            Dim CCID As String = FindValueByID(WareID, "AccWarehouseDetails", "WarehouseID")
            If CCID Is Nothing Then Return False

            Dim ParsedID As Long = 0
            ' A value that does not parse leaves ParsedID at 0, and the next lookup goes ahead
            ' with 0.
            Long.TryParse(CCID, ParsedID)
            CCID = FindValueByID(ParsedID, "AccWarehouse", "CostCenter")
            If CCID Is Nothing Then Return False

            ParsedID = 0
            Long.TryParse(CCID, ParsedID)
            Dim CostCenter As String = AccTools.SharedData.FindCostCenter(ParsedID)
            ' The second character minus one gives Type for the digit codes, so "34000" gives 3
            ' and "32007" gives 1. For "3A" and "3B" codes this parse fails and TryParse sets Type
            ' to 0, which the branch below replaces.
            Integer.TryParse(CostCenter.Substring(1, 1), Type)
            If Type > 0 Then Type -= 1

            If CostCenter.StartsWith("32") OrElse CostCenter.StartsWith("33") Then
                ' Everything after the two-character prefix is Time, so "33045" gives Type 2 and
                ' Time 45.
                Integer.TryParse(CostCenter.Substring(2), Time)
            ElseIf CostCenter.StartsWith("3A") OrElse CostCenter.StartsWith("3B") Then
                ' The letter in the second position maps to Type 10 or 11, matching
                ' FindCostCenter.
                Type = If(CostCenter.StartsWith("3A"), 10, 11)
                Integer.TryParse(CostCenter.Substring(2), Time)
            Else
                Time = 0
                ' "39000" and "39100" both yield Type 8 from the digit, so the full code is needed
                ' to tell Type 9 apart.
                If (Type = 8) AndAlso (CostCenter = "39100") Then
                    Type = 9
                End If
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Turns an order ID into a tracking string. The ID is left-padded with zeros to six digits,
    ''' and each digit is swapped through a fixed substitution. The last digit of the sum of the
    ''' substituted digits becomes a check digit. The result is a character from Chr(65 + Rnd(26)),
    ''' then the check digit, then the substituted digits. Example: 12 pads to "000012", which
    ''' substitutes to "777741" with sum 33, so the string ends in "3777741".
    ''' </summary>
    Public Shared Function CreatePeygiri(ByVal OrderID As Long) As String
        Dim Pey As String = OrderID.ToString()
        ' IDs with more than six digits are kept whole, so the digit part can be longer than six
        ' characters.
        While Pey.Length < 6
            Pey = "0" & Pey
        End While

        Dim NewPey As String = String.Empty
        Dim x As Integer = 0
        For i As Integer = 0 To (Pey.Length - 1)
            Select Case Pey.Substring(i, 1)
                Case "0"
                    NewPey &= 7
                    x += 7
                Case "1"
                    NewPey &= 4
                    x += 4
                Case "2"
                    NewPey &= 1
                    x += 1
                Case "3"
                    NewPey &= 0
                    x += 0
                Case "4"
                    NewPey &= 2
                    x += 2
                Case "5"
                    NewPey &= 5
                    x += 5
                Case "6"
                    NewPey &= 8
                    x += 8
                Case "7"
                    NewPey &= 9
                    x += 9
                Case "8"
                    NewPey &= 6
                    x += 6
                Case "9"
                    NewPey &= 3
                    x += 3
            End Select
        Next

        ' Keeps only the last decimal digit of the sum, e.g. 33 becomes 3.
        If x >= 10 Then x = x Mod 10
        NewPey = Chr(65 + Rnd(26)) & x.ToString() & NewPey
        Return NewPey
    End Function

    ''' <summary>
    ''' Reverses CreatePeygiri. Characters from index 2 on are mapped back through the inverse
    ''' substitution and built up as a decimal number, while the substituted digits themselves are
    ''' summed for the check. Example: a string ending "3777741" decodes to 12, and 7+7+7+7+4+1 = 33
    ''' ends in 3, matching the second character. A mismatch returns 0, non-digits after index 1 are
    ''' skipped, and the first character is never read. Input shorter than two characters makes
    ''' Substring(1, 1) throw.
    ''' </summary>
    Public Shared Function IDFromPeygiri(ByVal Pey As String) As Long
        Dim ID As Long = 0
        Dim x As Integer = 0
        For i As Integer = 2 To (Pey.Length - 1)
            Select Case Pey.Substring(i, 1)
                Case "0"
                    ID = 10 * ID + 3
                    x += 0
                Case "1"
                    ID = 10 * ID + 2
                    x += 1
                Case "2"
                    ID = 10 * ID + 4
                    x += 2
                Case "3"
                    ID = 10 * ID + 9
                    x += 3
                Case "4"
                    ID = 10 * ID + 1
                    x += 4
                Case "5"
                    ID = 10 * ID + 5
                    x += 5
                Case "6"
                    ID = 10 * ID + 8
                    x += 6
                Case "7"
                    ID = 10 * ID + 0
                    x += 7
                Case "8"
                    ID = 10 * ID + 6
                    x += 8
                Case "9"
                    ID = 10 * ID + 7
                    x += 9
            End Select
        Next

        If x >= 10 Then x = x Mod 10
        If (x.ToString <> Pey.Substring(1, 1)) Then Return 0
        Return ID
    End Function

    ''' <summary>
    ''' Builds the WHERE clause for ViwAccSellFactor. Rows must have PrintCount &lt;= 0 and
    ''' ControlA=1, plus non-null Sign1Date or Sign2Date when the company SellFactor settings turn
    ''' those checks on. An order or seller account row adds equality tests on all four of its key
    ''' columns. Passing Nothing for both, as FillDataTableForAddressEmailFirst does, leaves only
    ''' the status conditions.
    ''' </summary>
    Private Function MakeFilter(ByVal AccOrder As AccWinData.dsAccounts.AccListRow, ByVal AccSeller As AccWinData.dsAccounts.AccListRow) As String
        Dim Filter As String = String.Empty

        ' This is always the first condition, so every later part can begin with AND whether or
        ' not the account groups are added.
        Filter &= " PrintCount <= 0"
        If (AccOrder IsNot Nothing) Then
            Filter &= " AND OrderTotalID=" & AccOrder.TotalID
            Filter &= " AND OrderControlID=" & AccOrder.ControlID
            Filter &= " AND OrderDetailID1=" & AccOrder.DetailID1
            Filter &= " AND OrderDetailID2=" & AccOrder.DetailID2
        End If

        If (AccSeller IsNot Nothing) Then
            Filter &= " AND SellerTotalID=" & AccSeller.TotalID
            Filter &= " AND SellerControlID=" & AccSeller.ControlID
            Filter &= " AND SellerDetailID1=" & AccSeller.DetailID1
            Filter &= " AND SellerDetailID2=" & AccSeller.DetailID2
        End If

        Filter &= " AND  ControlA=1 "
        If AccTools.SharedData.AppConfig.Company.SellFactor.UseSign1 Then
            Filter &= " AND not Sign1Date is null"
        End If

        If AccTools.SharedData.AppConfig.Company.SellFactor.UseSign2 Then
            Filter &= " AND not Sign2Date is null"
        End If

        Return Filter

    End Function

    ''' <summary>
    ''' Normalizes each fetched row and fills in display names. DocNumber, ShomHavaleh, CodeShar and
    ''' CodeOstan end up 0 or empty on every row, because each test is true exactly when the value
    ''' is null or not already 0 or empty. Seller, buyer and order names come from FindAccListRow
    ''' using that party's four key columns. When no account is found, the name gets a fixed
    ''' fallback text and the code column keeps its old value. UnitName is looked up from SmallLists
    ''' by RequestUnit in the same way.
    ''' </summary>
    Private Sub ProcessDataTableForAddressEmail(ByRef dtTable As AccWinData.dsReports2.ViwAccSellFactorDataTable)
        Dim AccList As AccWinData.dsAccounts.AccListRow
        Dim rUnit As AccWinData.dsApplication.SmallListsRow
        Dim RequestUnit As Integer = 0

        For Each drFind As AccWinData.dsReports2.ViwAccSellFactorRow In dtTable
            ' Commas in TruckNo become carriage returns, splitting the list into separate lines.
            If Not drFind.IsTruckNoNull() Then drFind.TruckNo = drFind.TruckNo.Replace(",", vbCr)

            If (drFind.IsDocNumberNull OrElse (drFind.DocNumber <> 0)) Then
                drFind.DocNumber = 0
            End If

            If (drFind.IsShomHavalehNull OrElse (drFind.ShomHavaleh <> String.Empty)) Then
                drFind.ShomHavaleh = String.Empty
            End If

            If drFind.IsPostalCodeNull Then drFind.PostalCode = String.Empty
            If (drFind.IsCodeSharNull OrElse (drFind.CodeShar <> String.Empty)) Then
                drFind.CodeShar = String.Empty
            End If


            If (drFind.IsCodeOstanNull OrElse (drFind.CodeOstan <> String.Empty)) Then
                drFind.CodeOstan = String.Empty
            End If

            AccList = AccTools.SharedData.FindAccListRow(drFind.SellerTotalID, drFind.SellerControlID, drFind.SellerDetailID1, drFind.SellerDetailID2, True, False)
            If (AccList Is Nothing) Then
                drFind.SellerName = "نامشخص"
            Else
                drFind.SellerName = AccList.Title
                drFind.SellerCode = AccList.Code
            End If

            AccList = AccTools.SharedData.FindAccListRow(drFind.BuyerTotalID, drFind.BuyerControlID, drFind.BuyerDetailID1, drFind.BuyerDetailID2, True, False)
            If (AccList Is Nothing) Then
                drFind.BuyerName = "نامشخص"
            Else
                drFind.BuyerName = AccList.Title
                drFind.BuyerCode = AccList.Code
            End If

            AccList = AccTools.SharedData.FindAccListRow(drFind.OrderTotalID, drFind.OrderControlID, drFind.OrderDetailID1, drFind.OrderDetailID2, True, False)
            If (AccList Is Nothing) Then
                drFind.OrderName = "نامشخص"
            Else
                drFind.OrderName = AccList.Title
                drFind.OrderCode = AccList.Code
            End If

            rUnit = AccTools.SharedData.dsoApp.SmallLists.FindByID(drFind.RequestUnit)
            If (rUnit Is Nothing) Then
                drFind.UnitName = "نامشخص"
            Else
                drFind.UnitName = rUnit.Title
            End If

            ' Null weight and truck-unit columns are set to 0, so reading them through the typed
            ' row does not throw on null.
            If (drFind.IsTrucksWeightNull) Then drFind.TrucksWeight = 0
            If (drFind.IsRequestTrucksUnitNull) Then drFind.RequestTrucksUnit = 0

            If (RequestUnit = 0) Then
                RequestUnit = drFind.RequestUnit
            ElseIf (RequestUnit <> drFind.RequestUnit) Then
                RequestUnit = -1 'Multi RequestUnit
            End If
        Next

    End Sub

#End Region

#Region " Send EMail "

    Public Property ApplicationStartupPath() As String
        Get
            Return StartupPath
        End Get
        Set(ByVal Value As String)
            StartupPath = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts an export pass. It creates the shared temp table on first use, clears it, and fills
    ''' it with all pending rows, then hands over to FillDataTableForAddressEmailNext for the first
    ''' group. It must run before any Next call, since Next returns False while the temp table is
    ''' Nothing.
    ''' </summary>
    Private Function FillDataTableForAddressEmailFirst(ByRef dtTable As AccWinData.dsReports2.ViwAccSellFactorDataTable) As Boolean
        If dtEmailAddressTempTable Is Nothing Then dtEmailAddressTempTable = New AccWinData.dsReports2.ViwAccSellFactorDataTable
        ' The shared adapter's connection is set to MainConnection and is not restored afterwards.
        AccTools.SharedData.daSellFactor.SelectCommand.Connection = AccTools.SharedData.MainConnection
        ' The shared adapter's CommandText is saved and restored in Finally, so other users of
        ' daSellFactor get their own query back even if Fill throws.
        Dim OldText As String = AccTools.SharedData.daSellFactor.SelectCommand.CommandText
        Try
            dtEmailAddressTempTable.Clear()
            ' The select exposes the view's ID as BuyerRef and the original BuyerRef as
            ' MainBuyerRef, ahead of all view columns.
            AccTools.SharedData.daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, * FROM ViwAccSellFactor WITH(NOLOCK) Where " & MakeFilter(Nothing, Nothing)
            AccTools.SharedData.daSellFactor.Fill(dtEmailAddressTempTable)
        Finally
            AccTools.SharedData.daSellFactor.SelectCommand.CommandText = OldText
        End Try
        Return FillDataTableForAddressEmailNext(dtTable)
    End Function

    ''' <summary>
    ''' Takes the next order/seller group from the temp table. It clears dtTable, returns False when
    ''' the temp table is missing or empty, and otherwise returns True whether the group was loaded
    ''' or skipped. A group is keyed by the first row's four order IDs and four seller IDs, and
    ''' every temp row of that group is removed. The first row always matches its own filter, so
    ''' each call shrinks the table and a caller looping until False stops. Callers must check
    ''' dtTable's row count, because a skipped group returns True with it empty.
    ''' </summary>
    Private Function FillDataTableForAddressEmailNext(ByRef dtTable As AccWinData.dsReports2.ViwAccSellFactorDataTable) As Boolean
        If dtEmailAddressTempTable Is Nothing Then Return False
        dtTable.Clear()
        If dtEmailAddressTempTable.Count <= 0 Then Return False

        Dim FirstRow As AccWinData.dsReports2.ViwAccSellFactorRow = dtEmailAddressTempTable(0), AccOrderRow As AccWinData.dsAccounts.AccListRow, AccSellerRow As AccWinData.dsAccounts.AccListRow
        Dim OldText As String = AccTools.SharedData.daSellFactor.SelectCommand.CommandText
        Try
            AccOrderRow = AccTools.SharedData.FindAccListRow(FirstRow.OrderTotalID, FirstRow.OrderControlID, FirstRow.OrderDetailID1, FirstRow.OrderDetailID2, True, False)
            ' InfoRow is a class field, so the current group's warehouse info stays available to
            ' other members after this call.
            InfoRow = AccTools.Common.GetWarehouseInfo(AccOrderRow)
            ' The group is skipped unless the trimmed warehouse address has at least five
            ' characters and contains both "@" and ",".
            If (InfoRow Is Nothing) OrElse (InfoRow.WareAddress.Trim.Length < 5) OrElse (Not InfoRow.WareAddress.Contains("@")) OrElse (Not InfoRow.WareAddress.Contains(",")) Then
                ' The warning names the order's account title, or a fallback text when no account
                ' row was found.
                DorraTia.DalsaTor.Show("در مشخصات تکمیلی کالای «" & If(AccOrderRow IsNot Nothing, AccOrderRow.Title, "نامشخص") & "» ایمیل گیرنده ثبت نشده است.", "توجه")
                dtEmailAddressTempTable.DefaultView.RowFilter = "OrderTotalID=" & FirstRow.OrderTotalID & _
                                                                " AND OrderControlID=" & FirstRow.OrderControlID & _
                                                                " AND OrderDetailID1=" & FirstRow.OrderDetailID1 & _
                                                                " AND OrderDetailID2=" & FirstRow.OrderDetailID2 & _
                                                                " AND SellerTotalID=" & FirstRow.SellerTotalID & _
                                                                " AND SellerControlID=" & FirstRow.SellerControlID & _
                                                                " AND SellerDetailID1=" & FirstRow.SellerDetailID1 & _
                                                                " AND SellerDetailID2=" & FirstRow.SellerDetailID2
                ' Removing a row from the table drops it from the filtered DefaultView, so Count
                ' falls on each pass and the loop ends once the group is gone.
                While (dtEmailAddressTempTable.DefaultView.Count > 0)
                    dtEmailAddressTempTable.Rows.Remove(dtEmailAddressTempTable.DefaultView(0).Row)
                End While
                ' Returns True with dtTable empty, so a caller's loop moves on to the next group.
                Return True
            End If

            AccSellerRow = AccTools.SharedData.FindAccListRow(FirstRow.SellerTotalID, FirstRow.SellerControlID, FirstRow.SellerDetailID1, FirstRow.SellerDetailID2, True, False)
            ' Queries the database again with both accounts instead of copying from the temp
            ' table, so dtTable gets the group's rows as they stand now.
            AccTools.SharedData.daSellFactor.SelectCommand.CommandText = "SELECT BuyerRef as MainBuyerRef, ID as BuyerRef, * FROM ViwAccSellFactor WITH(NOLOCK) Where " & MakeFilter(AccOrderRow, AccSellerRow)
            AccTools.SharedData.daSellFactor.Fill(dtTable)
        Finally
            AccTools.SharedData.daSellFactor.SelectCommand.CommandText = OldText
        End Try
        ' Repeats the group removal from the skip branch. The RowFilter stays set on the
        ' DefaultView until the next call replaces it.
        dtEmailAddressTempTable.DefaultView.RowFilter = "OrderTotalID=" & FirstRow.OrderTotalID & _
                                                        " AND OrderControlID=" & FirstRow.OrderControlID & _
                                                        " AND OrderDetailID1=" & FirstRow.OrderDetailID1 & _
                                                        " AND OrderDetailID2=" & FirstRow.OrderDetailID2 & _
                                                        " AND SellerTotalID=" & FirstRow.SellerTotalID & _
                                                        " AND SellerControlID=" & FirstRow.SellerControlID & _
                                                        " AND SellerDetailID1=" & FirstRow.SellerDetailID1 & _
                                                        " AND SellerDetailID2=" & FirstRow.SellerDetailID2

        While (dtEmailAddressTempTable.DefaultView.Count > 0)
            dtEmailAddressTempTable.Rows.Remove(dtEmailAddressTempTable.DefaultView(0).Row)
        End While

        ' Normalization runs only on the freshly filled rows in dtTable.
        ProcessDataTableForAddressEmail(dtTable)
        Return True
    End Function

    ''' <summary>
    ''' Writes the order rows to FileNamePath and returns how many were written. It returns -1 when
    ''' an existing file cannot be deleted or the template is missing. FileType 2, 3 and 4 copy an
    ''' Access template from the "New Changes" folder and insert one row per order through OLE DB.
    ''' FileType 1 or lower writes XML and compresses it in place. Each row's Selected flag is
    ''' cleared before its insert and set after it, so after an exception the set flags mark the
    ''' rows that reached the file.
    ''' </summary>
    Private Function SaveAddressToFile(ByRef dtTable As AccWinData.dsExchange.OrderDataTable, ByVal FileNamePath As String, ByVal FileType As Integer) As Integer
        Dim RowCount As Integer = 0
        Dim dtCity As New AccWinData.dsAccounts.ShahrDataTable
        ' Deleting first means the copy below always starts from a fresh template.
        If System.IO.File.Exists(FileNamePath) Then
            Try
                System.IO.File.Delete(FileNamePath)
            Catch ex As Exception
                AccTools.Common.ReportErrors(ex, "", True)
                DorraTia.azExceptionShow.Show(ex, String.Empty, "خطا در حذف فایل" + vbCrLf + FileNamePath)
                Return -1
            End Try
        End If


        If (FileType > 1) Then
            Dim StartFile As String = String.Empty
            If (FileType = 2) Then
                StartFile = System.Windows.Forms.Application.StartupPath & "\New Changes\OrderToTalrovioMCT.mdb"
            ElseIf (FileType = 3) Then
                StartFile = System.Windows.Forms.Application.StartupPath & "\New Changes\OrderMSCK.mdb"
                ' Shahr.xml supplies city codes for FileType 3. When it is absent, dtCity stays
                ' empty and every row gets CityCode and OstanCode 0.
                If System.IO.File.Exists(System.Windows.Forms.Application.StartupPath & "/Shahr.xml") Then
                    dtCity.ReadXml(System.Windows.Forms.Application.StartupPath & "/Shahr.xml")
                End If

            ElseIf (FileType = 4) Then
                StartFile = System.Windows.Forms.Application.StartupPath & "\New Changes\HavSndMCT.mdb"
            End If

            If System.IO.File.Exists(StartFile) Then
                If Not System.IO.File.Exists(FileNamePath) Then
                    System.IO.File.Copy(StartFile, FileNamePath)
                End If
            Else
                DorraTia.DalsaTor.Show("فایل زیر وجود ندارد. برای راهنمایی با پشتیبانی ارتباط بگیرید." + vbCrLf + StartFile)
                Return -1
            End If


            Dim OledbConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileNamePath)
            If OrderTableAdapter Is Nothing Then OrderTableAdapter = New AccWinData.OrderToTalrovioDataSetTableAdapters.orderTableAdapter
            OrderTableAdapter.ClearBeforeFill = True
            OrderTableAdapter.daConnection = OledbConnection
            Dim OledbCommand As New System.Data.OleDb.OleDbCommand(String.Empty, OledbConnection)
            Try
                OledbConnection.Open()
                ' Existing rows in the template's target table, Send for FileType 4 and Order
                ' otherwise, are deleted before inserting.
                If (FileType = 4) Then
                    OledbCommand.CommandText = "Delete from [Send]"
                Else
                    OledbCommand.CommandText = "Delete from [Order]"
                End If

                OledbCommand.ExecuteNonQuery()
                For Each drFind As AccWinData.dsExchange.OrderRow In dtTable
                    drFind.Selected = False
                    If (drFind.Address.Length < 1) Then drFind.Address = "نامشخص"
                    ' Tel is limited to 50 characters. A longer value first loses a leading "0"
                    ' and is then cut to 50; a 51-character value starting with "0" ends up at 50
                    ' characters without a cut. A value of 50 or fewer characters that is blank
                    ' becomes "021".
                    Dim Telephone As String = drFind.Tel
                    If (Telephone.Length > 50) Then
                        If (Telephone.StartsWith("0")) Then
                            Telephone = Telephone.Substring(1)
                        End If
                    End If

                    If (Telephone.Length > 50) Then
                        drFind.Tel = Telephone.Substring(0, 50)
                    Else
                        drFind.Tel = Telephone
                        If (drFind.Tel.Trim.Length = 0) Then drFind.Tel = "021"
                    End If

                    ' Parameters are cleared on every row because the same command object is
                    ' reused for each insert.
                    OledbCommand.Parameters.Clear()
                    If (FileType = 2) Then
                        ' OLE DB binds "?" placeholders by position, so the AddWithValue calls
                        ' below must stay in the same order as the question marks. Numeric columns
                        ' are concatenated into the text. "/" is replaced by "." in Request,
                        ' BuyPrice and Period, so a culture that formats the decimal point as "/"
                        ' still yields a number the SQL can read.
                        OledbCommand.CommandText = "INSERT INTO [Order](REF,Weight,add1,add2,Reciver,Trl,KalaName,Price,Period,Tozih, meli, postcode, tel) Values(" & drFind.BuyerRef & _
                                                   "," & drFind.Request.ToString.Replace("/", ".") & _
                                                   ",?,?,?," & drFind.Trl & _
                                                   ",?," & drFind.BuyPrice.ToString.Replace("/", ".") & _
                                                   "," & drFind.Period.ToString.Replace("/", ".") & _
                                                   ",?,?,?,?)"
                        OledbCommand.Parameters.AddWithValue("@add1", drFind.Add1)
                        OledbCommand.Parameters.AddWithValue("@add2", drFind.Add2)
                        OledbCommand.Parameters.AddWithValue("@Reciver", drFind.Destination50)
                        OledbCommand.Parameters.AddWithValue("@KalaName", drFind.OrderName)
                        OledbCommand.Parameters.AddWithValue("@Tozih", drFind.Description)
                        OledbCommand.Parameters.AddWithValue("@meli", drFind.Meli.Trim)
                        OledbCommand.Parameters.AddWithValue("@postcode", drFind.PostalCode.Trim)
                        OledbCommand.Parameters.AddWithValue("@tel", drFind.Tel.Trim)
                    ElseIf (FileType = 3) Then
                        ' FileType 3 applies a further 10-character limit to Tel using the same
                        ' steps. An 11-character value starting with "0" becomes its last 10
                        ' characters.
                        Telephone = drFind.Tel
                        If (Telephone.Length > 10) Then
                            If (Telephone.StartsWith("0")) Then
                                Telephone = Telephone.Substring(1)
                            End If
                        End If
                        If (Telephone.Length > 10) Then
                            drFind.Tel = Telephone.Substring(0, 10)
                        Else
                            drFind.Tel = Telephone
                            If (drFind.Tel.Trim.Length = 0) Then drFind.Tel = "021"
                        End If

                        Dim City As Integer = 0, Ostan As Integer = 0
                        Dim drCity As AccWinData.dsAccounts.ShahrRow = dtCity.FindByFullName(drFind.City)
                        If drCity IsNot Nothing Then
                            City = drCity.Code
                            ' Ostan is the first two digits of the city code, so City 1234 gives
                            ' Ostan 12. Codes of 10 or less leave Ostan at 0.
                            If City > 10 Then
                                Ostan = Integer.Parse(City.ToString.Substring(0, 2))
                            End If
                        End If

                        ' The positional rule holds here too: Add1, Add2, Tel, FactName, Meli,
                        ' zipcode and UniqueId must be added in that order.
                        OledbCommand.CommandText = "INSERT INTO [Order](GoodNo,CustCode,OrderNo,OrderRow,Weight,Add1,Add2,Tel,Sin,Dob, Trl, REF,FactName, Meli, CityCode, OstanCode, zipcode, UniqueId) Values(" & _
                                                   drFind.MGoodNo & "," & _
                                                   drFind.MCustCode & "," & _
                                                   drFind.MOrderNo & "," & _
                                                   drFind.MOrderRow & "," & _
                                                   drFind.Request.ToString.Replace("/", ".") & ",?,?,?," & _
                                                   drFind.Msin & "," & _
                                                   drFind.Mdob & "," & _
                                                   drFind.Trl & "," & _
                                                   drFind.BuyerRef & ",?,?," & _
                                                   City & "," & Ostan & ",?,?)"
                        OledbCommand.Parameters.AddWithValue("@Add1", drFind.Add1.Trim)
                        OledbCommand.Parameters.AddWithValue("@Add2", drFind.Add2)
                        OledbCommand.Parameters.AddWithValue("@Tel", drFind.Tel)
                        OledbCommand.Parameters.AddWithValue("@FactName", drFind.Destination50)
                        OledbCommand.Parameters.AddWithValue("@Meli", drFind.Meli.Trim)
                        OledbCommand.Parameters.AddWithValue("@zipcode", drFind.PostalCode.Trim)
                        OledbCommand.Parameters.AddWithValue("@UniqueId", drFind.DestCode.Trim)
                    ElseIf (FileType = 4) Then
                        Dim Tel As String = String.Empty
                        ' An empty CustCode is replaced with a single space before it is bound to
                        ' cust_code.
                        If drFind.CustCode = String.Empty Then
                            drFind.CustCode = " "
                        End If

                        ' Positional order again: recivename, address, cust_code, Trail2, meli,
                        ' CodePosti, receivertel, RendaTroCode.
                        OledbCommand.CommandText = "INSERT INTO [Send](hamlcode,havcode,weight,trail,recivename,address, cust_code, Trail2, meli, CodePosti, receivertel, RendaTroCode) Values(" & drFind.HAMLcode & "," & drFind.BuyerRef & "," & drFind.Request.ToString.Replace("/", ".") & "," & drFind.Trl & ",?,?,?,?,?,?,?,?)"
                        OledbCommand.Parameters.AddWithValue("@recivename", drFind.DestinationBandar)
                        OledbCommand.Parameters.AddWithValue("@address", drFind.AddressBandar)
                        OledbCommand.Parameters.AddWithValue("@cust_code", drFind.CustCode)
                        OledbCommand.Parameters.AddWithValue("@Trail2", Tel)
                        OledbCommand.Parameters.AddWithValue("@meli", drFind.Meli.Trim())
                        OledbCommand.Parameters.AddWithValue("@CodePosti", drFind.PostalCode)
                        OledbCommand.Parameters.AddWithValue("@receivertel", drFind.Tel)
                        OledbCommand.Parameters.AddWithValue("@RendaTroCode", drFind.DestCode)
                    End If
                    OledbCommand.ExecuteNonQuery()
                    ' A row is marked only after ExecuteNonQuery succeeds. An exception leaves
                    ' later rows unmarked and propagates once Finally has closed the connection.
                    drFind.Selected = True
                    RowCount += 1
                Next
            Finally
                OledbConnection.Close()
            End Try
        Else
            Dim XML2Table As New AccWinData.dsExchange.XML2DataTable
            For Each drFind As AccWinData.dsExchange.OrderRow In dtTable
                ' An OrderDate longer than eight characters is cut to a two-digit year. With "/"
                ' at index 4, as in "AAAA/BB/CC", the first two characters go, giving "AA/BB/CC".
                ' Otherwise characters 6 and 7 go, so "BB/CC/AAAA" becomes "BB/CC/AA".
                Dim OrderDate As String = drFind.OrderDate
                If (OrderDate.Length > 8) Then
                    If (OrderDate.IndexOf("/") = 4) Then
                        OrderDate = OrderDate.Substring(2)
                    Else
                        OrderDate = OrderDate.Substring(0, 6) + OrderDate.Substring(8)
                    End If
                End If
                XML2Table.AddXML2Row(drFind.Number, OrderDate, drFind.OrderName, _
                                     drFind.Type, drFind.Source, _
                                     drFind.BuyerName, drFind.SellerName, _
                                     drFind.Request.ToString.Replace("/", "."), drFind.RequestText, _
                                     drFind.BuyType, drFind.BuyTime, _
                                     drFind.BuyPrice.ToString.Replace("/", "."), _
                                     drFind.City, drFind.Destination, drFind.AddressOrig, drFind.Description, drFind.Trailer, drFind.BuyerRef, drFind.Meli.Trim, drFind.PostalCode.Trim, drFind.FinancialCode.Trim, drFind.DestCode.Trim, drFind.Tel.Trim)
                RowCount += 1
            Next
            ' The XML is first written uncompressed, then compressed into a ".temp" file that
            ' replaces it.
            XML2Table.WriteXml(FileNamePath)
            Dim Stream As New System.IO.FileStream(FileNamePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim Zipped As New System.IO.FileStream(FileNamePath + ".temp", System.IO.FileMode.Create, System.IO.FileAccess.ReadWrite, System.IO.FileShare.None)
            ' leaveOpen True keeps Zipped open after ZippedStream closes. ZippedStream must be
            ' closed before Zipped so the final compressed block reaches the file.
            Dim ZippedStream As New System.IO.Compression.DeflateStream(Zipped, System.IO.Compression.CompressionMode.Compress, True)
            Dim Buffer() As Byte = New Byte(10000) {}
            ' Copies in chunks of up to 10000 bytes until Read returns 0 at the end of the file.
            Dim BufferLen As Integer = Stream.Read(Buffer, 0, 10000)
            While (BufferLen > 0)
                ZippedStream.Write(Buffer, 0, BufferLen)
                BufferLen = Stream.Read(Buffer, 0, 10000)
            End While
            Stream.Close()
            Stream.Dispose()
            ZippedStream.Close()
            ZippedStream.Dispose()
            Zipped.Close()
            Zipped.Dispose()
            ' The final file holds raw deflate data with no gzip header, so a reader must
            ' decompress it with DeflateStream.
            System.IO.File.Delete(FileNamePath)
            System.IO.File.Move(FileNamePath + ".temp", FileNamePath)
        End If
        Return RowCount
    End Function

#End Region

End Class
