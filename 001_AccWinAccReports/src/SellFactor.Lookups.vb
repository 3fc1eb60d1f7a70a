' Reads the AccSellFactor and AccSellFactorTrucks tables through the class's shared myConnection
' and saves AccSellFactor through a shared adapter. It offers address lookups by postal code or
' destination, existence checks, first and last numbers, and first and last dates. Every method
' follows one pattern: build a command on myConnection, call OpenConn and join LockTrans when it
' returns True, run the query, then call CloseConn in a Finally block so the connection is handed
' back even when the query throws. The two address lookups can also read the previous year's
' database, whose name is derived from the current database name. When more than one match is
' found, they let the user choose through SellFactorAddressSelect.
Imports System.Drawing
Imports System.Data.SqlClient
Imports AccData.LocalData
Imports DorraTia
Imports Telerik.WinControls.UI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class SellFactor
    Implements IDisposable

#Region " Methods "
    ''' <summary>
    ''' Looks up buyer details previously used with a postal code and fills the ByRef outputs.
    ''' Returns False when no row matches, leaving the outputs as passed, or when the user cancels
    ''' the picker, which clears them. Returns True with the row's values when exactly one grouped
    ''' row matches, or with the picked row's values when several do.
    ''' </summary>
    Public Function FindByPostalCode(ByVal PostalCode As String, ByRef Address As String, ByRef City As String, ByRef Destination As String, ByRef Tel As String, ByRef CodeMelli As String, ByRef FinancialCode As String, ByRef DestCode As String) As Boolean
        Using cmdfind As New SqlCommand(String.Empty, myConnection)
            ' CommandTimeout takes the connection's timeout in seconds, so the grouping query,
            ' which may span two databases, gets the same allowance as opening the connection.
            cmdfind.CommandTimeout = cmdfind.Connection.ConnectionTimeout
            ' The command joins LockTrans only when OpenConn reports True; otherwise it runs
            ' without an explicit transaction.
            If OpenConn() Then cmdfind.Transaction = LockTrans
            Dim drfind As SqlClient.SqlDataReader = Nothing
            Try
                ' The database name is split on spaces to find a trailing year, e.g. "Acc Company
                ' 1395" gives cDBs = {"Acc","Company","1395"}, cYear = 1395, cOwner = "Acc
                ' Company" and later PrevYear = "Acc Company 1394".
                Dim cDBs = AccTools.SharedData.MainConnection.Database.Split(" ")
                Dim cYear As Integer
                Dim cOwner As String
                ' Split on a string always returns at least one element, so indexing the last part
                ' is valid even when the non-short-circuit And evaluates both sides.
                If cDBs.Length > 1 And IsNumeric(cDBs(cDBs.Length - 1)) Then
                    cYear = Integer.Parse(cDBs(cDBs.Length - 1))
                    cOwner = String.Join(" ", cDBs, 0, cDBs.Length - 1)
                Else
                    ' Without a numeric trailing part the year defaults to 1385 and the whole name
                    ' is the owner, e.g. "AccData" gives PrevYear "AccData 1384".
                    cYear = 1385
                    cOwner = AccTools.SharedData.MainConnection.Database
                End If
                ' With OrderLoadPrevYear set, the batch first checks sys.databases for the
                ' previous-year database and UNIONs its grouped rows with the current ones; if
                ' that database is absent it queries only the current one, so a missing prior year
                ' does not make the query fail.
                If AccTools.SharedData.AppConfig.Company.SellFactor.OrderLoadPrevYear Then
                    Dim PrevYear As String = cOwner & " " & CStr(cYear - 1)
                    ' Each result row is one distinct combination of buyer fields, with Num
                    ' counting the factors that used it; UNION drops only rows identical in every
                    ' column, so one combination found in both years stays as two rows when the
                    ' counts differ.
                    cmdfind.CommandText = String.Format("If  EXISTS (Select name FROM sys.databases WHERE name = N'{0}') 
						begin 
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK) WHERE PostalCode=@PostalCode", PrevYear) _
                                                        & " GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode 
							union
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM [" & PrevYear & "].[dbo].[AccSellFactor] WITH(NOLOCK)  WHERE PostalCode=@PostalCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode 
						end
						else
							Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE PostalCode=@PostalCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode "
                Else
                    cmdfind.CommandText = "Select Count(*) as Num, MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE PostalCode=@PostalCode GROUP BY MelliCode, Address, Destination, City, Tel, PostalCode, FinancialCode, DestCode "
                End If
                ' A Nothing postal code is sent as an empty string.
                cmdfind.Parameters.AddWithValue("@PostalCode", If(PostalCode, String.Empty))
                drfind = cmdfind.ExecuteReader()
                ' Only the first row is read here; its values become the outputs directly unless a
                ' second row follows.
                If drfind.Read Then
                    If drfind(0) > 0 Then
                        Dim Count As Integer = CInt(drfind(0))
                        ' Reader columns are Num, MelliCode, Address, Destination, City, Tel,
                        ' PostalCode, FinancialCode, DestCode; nulls become empty strings and
                        ' every text value is trimmed.
                        Address = CStr(IIf(drfind.IsDBNull(2), String.Empty, drfind(2)).trim)
                        Destination = CStr(IIf(drfind.IsDBNull(3), String.Empty, drfind(3)).trim)
                        ' A Destination starting with "@ac" refers to an account: after
                        ' Language.ReversNumFromStandardText, parts 1 to 4 of the ';'-split text
                        ' are passed as the four IDs to FindAccListRow and the found row's Title
                        ' replaces the text. Fewer than five parts or no matching row keeps the
                        ' raw value; a non-numeric part makes Long.Parse throw.
                        If Destination.StartsWith("@ac") Then
                            Dim vals = Language.ReversNumFromStandardText(Destination).Split(";")
                            If Not vals.Length < 5 Then
                                Dim Row As AccWinData.dsAccounts.AccListRow = AccTools.SharedData.FindAccListRow(Long.Parse(vals(1)), Long.Parse(vals(2)), Long.Parse(vals(3)), Long.Parse(vals(4)), True, False)
                                If Row IsNot Nothing Then
                                    Destination = Row.Title
                                End If
                            End If
                        End If
                        City = CStr(IIf(drfind.IsDBNull(4), String.Empty, drfind(4)).trim)
                        Tel = CStr(IIf(drfind.IsDBNull(5), String.Empty, drfind(5)).trim)
                        CodeMelli = CStr(IIf(drfind.IsDBNull(1), String.Empty, drfind(1)).trim)
                        FinancialCode = CStr(IIf(drfind.IsDBNull(7), String.Empty, drfind(7)).trim)
                        DestCode = CStr(IIf(drfind.IsDBNull(8), String.Empty, drfind(8)).trim)
                        ' A second row means several candidate addresses: the first row, already
                        ' read, is added to the picker, then every remaining row, and only then is
                        ' the dialog shown.
                        If drfind.Read() Then
                            Dim ff As New SellFactorAddressSelect
                            ' The caller's PostalCode fills the postal slot instead of column 6,
                            ' which holds the same value because of the WHERE filter.
                            ff.dsoTemp.FactorSelect.AddFactorSelectRow(CShort(Count), City, Destination, Address, Tel, CodeMelli, PostalCode, FinancialCode, DestCode)
                            Dim i As Integer = 1
                            Do
                                i = i + 1
                                Dim Destination1 As String = CStr(IIf(drfind.IsDBNull(3), String.Empty, drfind(3)).trim)
                                If Destination1.StartsWith("@ac") Then
                                    Dim vals = Language.ReversNumFromStandardText(Destination1).Split(";")
                                    If Not vals.Length < 5 Then
                                        Dim Row As AccWinData.dsAccounts.AccListRow = AccTools.SharedData.FindAccListRow(Long.Parse(vals(1)), Long.Parse(vals(2)), Long.Parse(vals(3)), Long.Parse(vals(4)), True, False)
                                        If Row IsNot Nothing Then
                                            Destination1 = Row.Title
                                        End If
                                    End If
                                End If
                                ' Same column mapping as the first row, with a null Num read as 0
                                ' and the "@ac" account resolution applied to each row's
                                ' Destination1.
                                ff.dsoTemp.FactorSelect.AddFactorSelectRow(CShort(IIf(drfind.IsDBNull(0), 0, drfind(0))), CStr(IIf(drfind.IsDBNull(4), String.Empty, drfind(4)).trim), Destination1, CStr(IIf(drfind.IsDBNull(2), String.Empty, drfind(2)).trim), CStr(IIf(drfind.IsDBNull(5), String.Empty, drfind(5)).trim), CStr(IIf(drfind.IsDBNull(1), String.Empty, drfind(1)).trim), PostalCode, CStr(IIf(drfind.IsDBNull(7), String.Empty, drfind(7)).trim), CStr(IIf(drfind.IsDBNull(8), String.Empty, drfind(8)).trim))
                            Loop While drfind.Read()
                            ' Cancelling clears every output and returns False, the same result as
                            ' no match except that the fields are emptied.
                            If ff.ShowDialog() = DialogResult.Cancel Then
                                Address = String.Empty
                                Destination = String.Empty
                                City = String.Empty
                                Tel = String.Empty
                                CodeMelli = String.Empty
                                FinancialCode = String.Empty
                                DestCode = String.Empty
                                Return False
                            Else
                                ' Otherwise the outputs come from the row chosen in the dialog,
                                ' which need not be the first row read above.
                                Address = ff.Address
                                Destination = ff.Destination
                                City = ff.City
                                Tel = ff.Tel
                                CodeMelli = ff.CodeMelli
                                FinancialCode = ff.FinancialCode
                                DestCode = ff.DestCode
                                Return True
                            End If
                        End If
                    End If
                    ' Reached with a single grouped row: its values stand and no picker is shown.
                    Return True
                Else
                    Return False
                End If
            Finally
                ' The reader is closed before CloseConn so the connection is not released with a
                ' reader still open on it; drfind is still Nothing if the command failed before
                ' returning a reader.
                If drfind IsNot Nothing AndAlso Not drfind.IsClosed Then
                    drfind.Close()
                End If

                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Same optional previous-year lookup as FindByPostalCode but keyed on Destination, and any
    ''' match, even a single one, opens SellFactorAddressSelect. Returns True with the chosen row's
    ''' values; with no match or on cancel it clears all outputs and returns False.
    ''' </summary>
    Public Function FindByDestinition(ByVal Destination As String, ByRef Address As String, ByRef City As String, ByRef MelliCode As String, ByRef Tel As String, ByRef PostalCode As String, ByRef FinancialCode As String, ByRef DestCode As String) As Boolean
        Using cmdfind As New SqlCommand(String.Empty, myConnection)
            cmdfind.CommandTimeout = cmdfind.Connection.ConnectionTimeout
            If OpenConn() Then cmdfind.Transaction = LockTrans
            Dim drfind As SqlClient.SqlDataReader
            Try
                Dim cDBs = AccTools.SharedData.MainConnection.Database.Split(" ")
                Dim cYear As Integer
                Dim cOwner As String
                If cDBs.Length > 1 And IsNumeric(cDBs(cDBs.Length - 1)) Then
                    cYear = Integer.Parse(cDBs(cDBs.Length - 1))
                    cOwner = String.Join(" ", cDBs, 0, cDBs.Length - 1)
                Else
                    cYear = 1385
                    cOwner = AccTools.SharedData.MainConnection.Database
                End If
                If AccTools.SharedData.AppConfig.Company.SellFactor.OrderLoadPrevYear Then
                    Dim PrevYear As String = cOwner & " " & CStr(cYear - 1)
                    ' The select list has MelliCode in position 3 where FindByPostalCode has
                    ' Destination, giving columns Num, MelliCode, Address, MelliCode, City, Tel,
                    ' PostalCode, FinancialCode, DestCode.
                    cmdfind.CommandText = "IF  EXISTS (SELECT name FROM sys.databases WHERE name =  N'" & PrevYear & "') " _
& "begin  Select Count(*) as Num, MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK) WHERE Destination=@Destination GROUP BY MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode  union  Select Count(*) as Num, MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode FROM [" & PrevYear & "].[dbo].[AccSellFactor] WITH(NOLOCK)  WHERE Destination = @Destination GROUP BY MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode  end else  Select Count(*) as Num, MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE Destination=@Destination GROUP BY MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode "
                Else
                    cmdfind.CommandText = "Select Count(*) as Num, MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode FROM AccSellFactor WITH(NOLOCK)  WHERE Destination=@Destination GROUP BY MelliCode, Address, MelliCode, City, Tel, PostalCode, FinancialCode, DestCode "
                End If
                cmdfind.Parameters.AddWithValue("@Destination", If(Destination, String.Empty))
                drfind = cmdfind.ExecuteReader()
                Dim ff As New SellFactorAddressSelect
                Dim Count As Integer = 0
                Do While drfind.Read()
                    Count = Count + 1
                    ' Column 3, the second MelliCode, fills the picker's Destination slot, and
                    ' column 6 supplies PostalCode because the postal code is an output here
                    ' rather than the key.
                    ff.dsoTemp.FactorSelect.AddFactorSelectRow(CShort(IIf(drfind.IsDBNull(0), 0, drfind(0))), CStr(IIf(drfind.IsDBNull(4), String.Empty, drfind(4)).trim), CStr(IIf(drfind.IsDBNull(3), String.Empty, drfind(3)).trim), CStr(IIf(drfind.IsDBNull(2), String.Empty, drfind(2)).trim), CStr(IIf(drfind.IsDBNull(5), String.Empty, drfind(5)).trim), CStr(IIf(drfind.IsDBNull(1), String.Empty, drfind(1)).trim), CStr(IIf(drfind.IsDBNull(6), String.Empty, drfind(6)).trim), CStr(IIf(drfind.IsDBNull(7), String.Empty, drfind(7)).trim), CStr(IIf(drfind.IsDBNull(8), String.Empty, drfind(8)).trim))
                Loop
                If Count > 0 AndAlso ff.ShowDialog() <> DialogResult.Cancel Then
                    Address = ff.Address
                    ' MelliCode is read back from ff.Destination because that slot was filled from
                    ' the MelliCode column above.
                    MelliCode = ff.Destination
                    City = ff.City
                    Tel = ff.Tel
                    PostalCode = ff.PostalCode
                    FinancialCode = ff.FinancialCode
                    DestCode = ff.DestCode
                    drfind.Close()
                    Return True
                End If
                Address = String.Empty
                MelliCode = String.Empty
                City = String.Empty
                Tel = String.Empty
                PostalCode = String.Empty
                FinancialCode = String.Empty
                DestCode = String.Empty
                drfind.Close()
                Return False
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' True when an AccSellFactor row has this BuyerRef for the buyer account given by BuyerRow's
    ''' TotalID, ControlID, DetailID1 and DetailID2; the same reference under another account does
    ''' not count.
    ''' </summary>
    Public Function IsBuyerRefExists(ByVal BuyerRef As String, ByVal BuyerRow As AccWinData.dsAccounts.AccListRow) As Boolean
        Using CmdIs As New SqlCommand(String.Empty, myConnection)
            CmdIs.CommandTimeout = CmdIs.Connection.ConnectionTimeout
            If OpenConn() Then CmdIs.Transaction = LockTrans
            Dim i As Object
            Try
                CmdIs.CommandText = "Select top 1 BuyerRef FROM AccSellFactor WITH(NOLOCK)  WHERE BuyerRef=@BuyerRef and BuyerTotalID=" & BuyerRow.TotalID & " and BuyerControlID=" & BuyerRow.ControlID & " and BuyerDetailID1=" & BuyerRow.DetailID1 & " and BuyerDetailID2=" & BuyerRow.DetailID2
                CmdIs.Parameters.AddWithValue("@BuyerRef", If(BuyerRef, String.Empty))
                i = CmdIs.ExecuteScalar()
                ' ExecuteScalar yields Nothing when no row matches and DBNull when the matching
                ' BuyerRef is null; both count as not existing.
                Return Not i Is DBNull.Value And Not i Is Nothing
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' True when an AccSellFactor row has BTakhsis equal to TakhsisID; a Nothing argument is
    ''' compared as an empty string.
    ''' </summary>
    Public Function IsTakhsisExists(TakhsisID As String) As Boolean
        Using CmdIs As New SqlCommand(String.Empty, myConnection)
            CmdIs.CommandTimeout = CmdIs.Connection.ConnectionTimeout
            If OpenConn() Then CmdIs.Transaction = LockTrans
            Dim i As Object
            Try
                CmdIs.CommandText = "Select top 1 BTakhsis FROM AccSellFactor WITH(NOLOCK)  where BTakhsis=@TakhsisID"
                CmdIs.Parameters.AddWithValue("@TakhsisID", If(TakhsisID, String.Empty))
                i = CmdIs.ExecuteScalar()
                ' As in IsBuyerRefExists, no row and a null BTakhsis both give False.
                Return Not i Is DBNull.Value And Not i Is Nothing
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Sends the pending inserts, updates and deletes of ds.AccSellFactor through the shared
    ''' daSellFactor adapter on this class's connection, inside LockTrans when OpenConn returns
    ''' True.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As AccWinData.dsDoc)

        If OpenConn() Then
            AccTools.Common.SetDataAdapterTransaction(AccTools.SharedData.daSellFactor, LockTrans)
        End If
        ' The shared adapter is pointed at myConnection only for this call; the Finally block
        ' calls the single-argument SetConnection overload before CloseConn.
        AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactor, myConnection)
        Try
            ' With ContinueUpdateOnError a failing row gets its RowError set and the remaining
            ' rows are still sent, instead of Update throwing at the first failure, so callers see
            ' failures only on the rows.
            AccTools.SharedData.daSellFactor.ContinueUpdateOnError = True
            AccTools.SharedData.daSellFactor.Update(ds.AccSellFactor)
        Finally
            AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactor)
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the highest Number in AccSellFactor, or 0 when the table is empty or that Number is
    ''' null.
    ''' </summary>
    Public Function GetLastNumber() As Integer
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 Number FROM AccSellFactor WITH(NOLOCK) ORDER BY Number DESC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return 0
                Return CInt(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Highest Number among factors with OrderDate on or before the given day; the pick is by
    ''' Number, not by date. The date is written as yyyy/MM/dd with the invariant culture and read
    ''' back with SQL style 111, so 5 March 2016 becomes '2016/03/05' whatever the client culture,
    ''' and the comparison is against midnight of that day.
    ''' </summary>
    Public Function GetLastNumber(ByVal [Date] As Date) As Integer
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 Number FROM AccSellFactor WITH(NOLOCK) where OrderDate <=  Convert(datetime,'" & [Date].ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) ORDER BY Number DESC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return 0
                Return CInt(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Lowest Number among factors with OrderDate at or after midnight of the given day, using the
    ''' same culture-independent conversion; 0 when none match.
    ''' </summary>
    Public Function GetFirstNumber(ByVal [Date] As Date) As Integer
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 Number FROM AccSellFactor WITH(NOLOCK) where OrderDate >=  Convert(datetime,'" & [Date].ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) ORDER BY Number ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return 0
                Return CInt(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function


    ''' <summary>
    ''' Lowest Number in the whole table, or 0 when it is empty.
    ''' </summary>
    Public Function GetFirstNumber() As Integer
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 Number FROM AccSellFactor WITH(NOLOCK) ORDER BY Number ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return 0
                Return CInt(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Earliest OrderDate; an empty table or a null date yields Now, so callers always receive a
    ''' date to use as a range bound.
    ''' </summary>
    Public Function GetFirstOrderDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 OrderDate FROM AccSellFactor WITH(NOLOCK) ORDER BY OrderDate ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Latest OrderDate, falling back to Now as GetFirstOrderDate does.
    ''' </summary>
    Public Function GetLastOrderDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 OrderDate FROM AccSellFactor WITH(NOLOCK) ORDER BY OrderDate DESC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Earliest InsertDate, the insertion date rather than the order date, or Now when none is
    ''' stored.
    ''' </summary>
    Public Function GetFirstOrderInsertDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 InsertDate FROM AccSellFactor WITH(NOLOCK) ORDER BY InsertDate ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Latest InsertDate, or Now when the table is empty.
    ''' </summary>
    Public Function GetLastOrderInsertDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 InsertDate FROM AccSellFactor WITH(NOLOCK) ORDER BY InsertDate DESC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Earliest [Date] in AccSellFactorTrucks, or Now when there are no truck rows.
    ''' </summary>
    Public Function GetFirstTrucksDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 [Date] FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY [Date] ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Latest [Date] in AccSellFactorTrucks, or Now when there are no truck rows.
    ''' </summary>
    Public Function GetLastTrucksDate() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 Date FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY [Date] DESC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Earliest TarikhNameh in AccSellFactorTrucks, or Now when none is stored.
    ''' </summary>
    Public Function GetFirstTarikhNameh() As Date
        Using mcmd As SqlCommand = New SqlCommand("SELECT Top 1 TarikhNameh FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY TarikhNameh ASC", myConnection)
            mcmd.CommandTimeout = mcmd.Connection.ConnectionTimeout
            If OpenConn() Then mcmd.Transaction = LockTrans
            Dim o As Object
            Try
                o = mcmd.ExecuteScalar()
                If o Is Nothing OrElse o Is DBNull.Value Then Return Now
                Return CDate(o)
            Finally
                CloseConn()
            End Try
        End Using
    End Function


#End Region
End Class
