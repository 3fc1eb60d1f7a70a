' Reads and writes cheque receipts held in the AccChequeReceipt header table and the
' AccChequeReceiptItem item table. It fills typed dsDoc datasets, returns counts, sums, date
' bounds and neighbouring receipt IDs, and saves changes through data adapters. Every query method
' follows the same pattern: it builds a SqlCommand on the shared connection, calls OpenConn, which
' notes whether the connection was already open, runs the query inside Try, and calls CloseConn in
' Finally, which closes the connection only if OpenConn opened it. Filter and where arguments are
' raw SQL text joined directly into WHERE clauses, so callers must pass valid SQL fragments.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports DorraTia

Public Class ChequeReceipt
    Implements IDisposable

    ''' <summary>
    ''' True only when a constructor created the connection; Dispose disposes the connection only in
    ''' that case, while a caller-supplied connection is only closed.
    ''' </summary>
    Private ConnIsMine As Boolean = False
    ''' <summary>
    ''' Guards Dispose so a second call does nothing.
    ''' </summary>
    Protected disposed As Boolean = False
    Private myConnection As SqlClient.SqlConnection
    ''' <summary>
    ''' Set by each OpenConn call. True means the connection was open before the current method ran,
    ''' so CloseConn leaves it open; the flag is shared by all methods and is overwritten on every
    ''' call.
    ''' </summary>
    Private ConnIsOpen As Boolean
    ''' <summary>
    ''' Base SELECT texts for the data adapters; the command builders in Save derive their INSERT,
    ''' UPDATE and DELETE statements for each table from them.
    ''' </summary>
    Private Const CmdMainText As String = "Select * from AccChequeReceipt"
    Private Const CmdItemText As String = "Select * from AccChequeReceiptItem"

    ''' <summary>
    ''' Closes the connection through Clear and disposes it only when this instance owns it.
    ''' disposed is set even when disposing is False, so later calls skip the cleanup.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Clear()
                If ConnIsMine Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Closes the connection if it is open, whether or not this instance created it; the Dispose
    ''' path relies on this for caller-supplied connections.
    ''' </summary>
    Public Sub Clear()
        If myConnection.State = System.Data.ConnectionState.Open Then
            myConnection.Close()
        End If
    End Sub

    Public Sub New()
        ConnIsMine = True
        ' The connection comes from PublicValues and is owned by this instance.
        myConnection = PublicValues.GetConnection(240)
    End Sub

    Public Sub New(ByVal DataBaseName As String)
        ConnIsMine = True
        myConnection = PublicValues.GetConnection(DataBaseName, 240)
    End Sub

    ''' <summary>
    ''' The caller keeps ownership: Dispose closes this connection but never disposes it.
    ''' </summary>
    Public Sub New(ByVal Conn As SqlConnection)
        ConnIsMine = False
        myConnection = Conn
    End Sub

    Private Sub CreateDataAdaptor()
    End Sub

    ''' <summary>
    ''' Assigning a new connection neither closes the old one nor changes ConnIsMine, so Dispose
    ''' treats the new connection as the constructor chose.
    ''' </summary>
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            myConnection = Value
        End Set
    End Property

    'True if Opening before
    Private Function OpenConn() As Boolean
        ' Records the prior state in ConnIsOpen so the matching CloseConn can restore it. A
        ' connection the caller opened beforehand therefore stays open across any number of calls
        ' to this class.
        If Connection.State = ConnectionState.Open Then
            ConnIsOpen = True
            Return True
        Else
            ConnIsOpen = False
            Connection.Open()
            Return False
        End If
    End Function
    Private Sub CloseConn()
        If Not ConnIsOpen Then Connection.Close()
    End Sub

    ''' <summary>
    ''' Counts item rows and sums ChequeValue over the items matching WhereStr. The sum comes back
    ''' through the ByRef SumValues. CAST to DECIMAL without a precision gives scale 0, so SumValues
    ''' carries no fractional digits.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        Dim Cmd As New SqlCommand("SELECT Count(*) as Total, CAST(Sum(ChequeValue) as DECIMAL) as SumValues FROM AccChequeReceiptItem WITH(NOLOCK)", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        ' A Nothing, empty or all-blank WhereStr leaves the query unfiltered, so every item is
        ' counted.
        If WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0 Then
            Cmd.CommandText &= " Where " & WhereStr
        End If
        ' OpenConn runs before Try, so if opening fails, CloseConn is not reached.
        OpenConn()
        Try
            ' An aggregate query without GROUP BY returns exactly one row, so SingleRow reads it
            ' directly.
            Using dr As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.SingleRow)
            If dr.Read Then
                ' SUM is NULL when no item matches, so SumValues becomes 0 in that case.
                If dr.IsDBNull(1) Then
                    SumValues = 0
                Else
                    SumValues = dr.GetDecimal(1)
                End If
                If dr.IsDBNull(0) Then
                    Return 0
                Else
                    Return dr.GetInt32(0)
                End If
            Else
                SumValues = 0
                Return 0
            End If
            End Using
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' The literal 0 binds to the ByRef Decimal of the string overload, because the Date overload
    ''' needs a second argument. The sum is written to a temporary and discarded, and with no filter
    ''' the result is the count of all items.
    ''' </summary>
    Public Function GetCount() As Integer
        Return GetCount(0)
    End Function

    ''' <summary>
    ''' Counts items dated exactly ChequeDate. The date is written as yyyy/MM/dd with the invariant
    ''' culture, and SQL style 111 reads that same layout, e.g. 5 March 2024 becomes '2024/03/05'.
    ''' With UnCashed, only the UnCashed status value is included, not UnCashedBackReceived.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal ChequeDate As Date, Optional ByVal UnCashed As Boolean = False) As Integer
        If UnCashed Then
            Return GetCount(SumValues, "ChequeDate= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND Status=" & CType(ChequeStatus.UnCashed, Integer))
        Else
            Return GetCount(SumValues, "ChequeDate= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
        End If
    End Function

    ''' <summary>
    ''' Same as the dated GetCount overload but with &lt;=, giving a running total of every item up
    ''' to and including ChequeDate.
    ''' </summary>
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal ChequeDate As Date, Optional ByVal UnCashed As Boolean = False) As Integer
        If UnCashed Then
            Return GetCount(SumValues, "ChequeDate<= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND Status=" & CType(ChequeStatus.UnCashed, Integer))
        Else
            Return GetCount(SumValues, "ChequeDate<= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
        End If
    End Function

    ''' <summary>
    ''' Clears only the AccChequeReceipt table and loads the headers matching Filter. Filter must be
    ''' a non-empty condition because it follows a fixed "ID&gt;=0 AND". Item rows and other tables
    ''' are left as they are.
    ''' </summary>
    Public Sub FillByFilter(ByVal ds As AccWinData.dsDoc, ByVal Filter As String)
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            ds.AccChequeReceipt.Clear()
            Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE ID>=0 AND " & Filter
            ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Loads one header by ID without clearing the table first, so the row joins whatever
    ''' ds.AccChequeReceipt already holds; no item rows are loaded.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Dim Cmd As New SqlCommand("", Connection)
        OpenConn()
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Try
            Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE ID=" & ID
            ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Writes only the pending AccChequeReceipt changes. SharedData.SetConnection is called with
    ''' the connection before Update and in its one-argument form in Finally, so that second call
    ''' runs even when Update throws.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As AccWinData.dsDoc)
        Using da As New SqlDataAdapter(CmdMainText, myConnection)
            Dim IsOpen As Boolean = OpenConn()
            AccWin.AccTools.SharedData.SetConnection(da, myConnection)
            Try
                da.Update(ds.AccChequeReceipt)
            Finally
                AccWin.AccTools.SharedData.SetConnection(da)
                CloseConn()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Returns the earliest cheque date across AccChequeReceipt and AccChequeFree, falling back to
    ''' Now when both tables are empty. Both queries reuse one command, only swapping its text.
    ''' </summary>
    Public Function GetFirstDate() As Date
        Dim Cmd As New SqlCommand("SELECT Top 1 ChequeDate FROM AccChequeReceipt WITH(NOLOCK) ORDER BY ChequeDate ASC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Dim res As Object = Cmd.ExecuteScalar

            Cmd.CommandText = "SELECT Top 1 ChequeDate FROM AccChequeFree WITH(NOLOCK) ORDER BY ChequeDate ASC"
            Dim res2 As Object = Cmd.ExecuteScalar
            If (res Is Nothing OrElse res Is System.DBNull.Value) AndAlso (res2 Is Nothing OrElse res2 Is System.DBNull.Value) Then
                Return Now
            ElseIf (res Is Nothing OrElse res Is System.DBNull.Value) Then
                Return CDate(res2)
            ElseIf (res2 Is Nothing OrElse res2 Is System.DBNull.Value) Then
                Return CDate(res)
            Else
                ' DateDiff counts days from res to res2, so a positive value means res is earlier
                ' and is returned. For example, 2024/01/10 and 2024/02/01 give 22, so res is
                ' returned; equal days give 0 and return res2.
                If DateDiff(DateInterval.Day, CDate(res.date), CDate(res2.date)) > 0 Then
                    Return res
                Else
                    Return res2
                End If
            End If

        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the latest cheque date across both tables, with Now when both are empty, by the same
    ''' two-query pattern as GetFirstDate.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim Cmd As New SqlCommand("SELECT Top 1 ChequeDate FROM AccChequeReceipt WITH(NOLOCK) ORDER BY ChequeDate DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Dim res As Object = Cmd.ExecuteScalar
            Cmd.CommandText = "SELECT Top 1 ChequeDate FROM AccChequeFree WITH(NOLOCK) ORDER BY ChequeDate DESC"
            Dim res2 As Object = Cmd.ExecuteScalar
            If (res Is Nothing OrElse res Is System.DBNull.Value) AndAlso (res2 Is Nothing OrElse res2 Is System.DBNull.Value) Then
                Return Now
            ElseIf (res Is Nothing OrElse res Is System.DBNull.Value) Then
                Return CDate(res2)
            ElseIf (res2 Is Nothing OrElse res2 Is System.DBNull.Value) Then
                Return CDate(res)
            Else
                ' A positive day difference means res2 is later, so res2 is returned; equal days
                ' return res.
                If DateDiff(DateInterval.Day, CDate(res.date), CDate(res2.date)) > 0 Then
                    Return res2
                Else
                    Return res
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the maximum of the named column as an Integer, or 0 when the table has no rows. The
    ''' column name goes into the SQL unquoted.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim Cmd As New SqlCommand("SELECT Max(" & Filed & ") FROM AccChequeReceipt WITH(NOLOCK)", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout

        OpenConn()
        Try
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is System.DBNull.Value Then
                Return 0
            Else
                Return CInt(res)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' ExecuteScalar keeps only the first row's first column, so ORDER BY Numbr DESC yields the ID
    ''' of the receipt with the largest Numbr below Number. For Numbrs 5, 7 and 9 with Number 9, it
    ''' returns the ID of receipt 7; it returns -1 when no lower number exists.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Long) As Long
        Dim Cmd As New SqlCommand("SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE Numbr <" & Number & " ORDER BY Numbr DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is System.DBNull.Value Then
                Return -1
            Else
                Return CLng(res)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Mirror of GetPrevNumberID: it returns the ID of the smallest Numbr above Number, or -1 when
    ''' none exists.
    ''' </summary>
    Public Function GetNextNumberID(ByVal Number As Long) As Long
        Dim Cmd As New SqlCommand("SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE Numbr >" & Number & " ORDER BY Numbr ASC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is System.DBNull.Value Then
                Return -1
            Else
                Return CLng(res)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' READPAST skips rows locked by other transactions, while NOLOCK reads them anyway. A row
    ''' missed by the first query but found by the second therefore exists and is locked, giving
    ''' True. A readable row or a missing ID gives False.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long) As Boolean
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Cmd.CommandText = "SELECT ID FROM AccChequeReceipt WITH(READPAST) WHERE ID=" & ID
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then
                Cmd.CommandText = "SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE ID=" & ID
                res = Cmd.ExecuteScalar
                If res Is Nothing OrElse res Is DBNull.Value Then
                Else
                    Return True
                End If
                Return False
            Else
                Return False
            End If
        Finally
            CloseConn()
        End Try
    End Function


    ''' <summary>
    ''' Returns the header with the highest Numbr, or Nothing when the table is empty. The row
    ''' belongs to a new standalone table, not to any caller's dsDoc.
    ''' </summary>
    Public Function GetLastReceipt() As AccWinData.dsDoc.AccChequeReceiptRow
        Dim Cmd As New SqlCommand("SELECT TOP 1 * FROM AccChequeReceipt WITH(NOLOCK) ORDER BY Numbr DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Dim dt As New AccWinData.dsDoc.AccChequeReceiptDataTable
        OpenConn()
        Try
            dt.Load(Cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
            If dt.Count > 0 Then
                Return dt(0)
            Else
                Return Nothing
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Loads into a new dsDoc and returns its header rows; those rows stay attached to that private
    ''' dataset.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As AccWinData.dsDoc.AccChequeReceiptRow()
        Dim ds As New AccWinData.dsDoc
        [Select](WhereStr, ds)
        Return ds.AccChequeReceipt.Select

    End Function

    ''' <summary>
    ''' Appends the headers matching WhereStr to ds without clearing it; WhereStr must be a
    ''' non-empty condition, and item rows are not loaded.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As AccWinData.dsDoc)
        Dim Cmd As New SqlCommand("SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE " & WhereStr, Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the whole dataset, then loads the header and its items, plus any row with ID 0.
    ''' Afterwards it rewrites the first loaded header's Description and writes it back with
    ''' da.Update. There is no ORDER BY, so that first row may be the ID 0 row when one exists.
    ''' </summary>
    Public Sub FillByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Using da As New SqlDataAdapter(CmdMainText, myConnection)
            Using daItem As New SqlDataAdapter(CmdItemText, myConnection)
                Dim Cmd As New SqlCommand("", myConnection)
                Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
                OpenConn()
                Try
                    ds.Clear()
                    Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE ID=0 or ID=" & ID
                    ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    Cmd.CommandText = "SELECT * FROM AccChequeReceiptItem WITH(NOLOCK) WHERE ID=0 OR ChequeReceiptID = " & ID
                    ds.AccChequeReceiptItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    If ds.AccChequeReceipt.Count > 0 Then
                        Try
                            ' Each call toggles the description: text ending in a space is
                            ' trimmed, and any other text gains one space. For example, "abc"
                            ' becomes "abc " and the next call turns it back into "abc". Trim also
                            ' strips leading spaces.
                            If ds.AccChequeReceipt(0).Description.EndsWith(" ") Then
                                ds.AccChequeReceipt(0).Description = ds.AccChequeReceipt(0).Description.Trim
                            Else
                                ds.AccChequeReceipt(0).Description &= " "
                            End If
                            da.Update(ds.AccChequeReceipt)
                        Finally
                            AccWin.AccTools.SharedData.SetConnection(da)
                        End Try
                    End If
                Finally
                    CloseConn()
                End Try
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Clears the whole dataset, optionally loads document data, then loads headers and items.
    ''' Filter and Status both narrow the results, and the item query always repeats the header
    ''' condition through a subquery, so only items of loaded headers arrive.
    ''' </summary>
    Public Sub Fill(ByVal ds As AccWinData.dsDoc, Optional ByVal Status As ChequeStatus = ChequeStatus.All, Optional ByVal Filter As String = "", Optional ByVal LoadDocs As Boolean = False)
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            ds.Clear()
            If LoadDocs Then
                ' ds.Clear has just emptied AccDocHeader, so this test always passes and the
                ' documents reload whenever LoadDocs is True. Document items are limited to ID 0
                ' and rows whose description contains either of two fixed phrases.
                If Not ds.AccDocHeader.Count > 0 Then
                    Cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
                    ds.AccDocHeader.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

                    Cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE Description Like N'%چك%' OR Description Like N'%در جریان وصول%' OR ID=0"
                    ds.AccDocItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If

            If Status = ChequeStatus.All Then
                If Filter.Trim = String.Empty Then
                    ' Constraints are off while the unfiltered tables load, so the order of tables
                    ' does not matter. Setting EnforceConstraints back to True checks all rows and
                    ' throws a ConstraintException if any item lacks a valid header.
                    ds.EnforceConstraints = False
                    Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK)"
                    ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

                    Cmd.CommandText = "SELECT * FROM AccChequeReceiptItem WITH(NOLOCK)"
                    ds.AccChequeReceiptItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    ds.EnforceConstraints = True
                Else
                    Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE " & Filter
                    ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

                    Cmd.CommandText = "SELECT * FROM AccChequeReceiptItem WITH(NOLOCK) WHERE ChequeReceiptID in (SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE " & Filter & ")"
                    ds.AccChequeReceiptItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            Else

                ' A specific status becomes "Status=n". UnCashed also takes UnCashedBackReceived,
                ' giving "(Status=a OR Status=b)" for the two values.
                Dim sWhere As String = "Status=" & CInt(Status)
                If Status = ChequeStatus.UnCashed Then
                    sWhere = "(" & sWhere & " OR Status=" & CType(ChequeStatus.UnCashedBackReceived, Integer) & ")"
                End If

                If Filter.Trim = String.Empty Then
                    Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE " & sWhere
                    ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

                    Cmd.CommandText = "SELECT * FROM AccChequeReceiptItem WITH(NOLOCK) WHERE ChequeReceiptID in (SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE " & sWhere & ")"
                    ds.AccChequeReceiptItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                Else
                    ' Filter is joined with AND without parentheses, and AND binds tighter than
                    ' OR, so a Filter containing OR must be wrapped in parentheses by the caller.
                    Cmd.CommandText = "SELECT * FROM AccChequeReceipt WITH(NOLOCK) WHERE " & Filter & " AND " & sWhere
                    ds.AccChequeReceipt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

                    Cmd.CommandText = "SELECT * FROM AccChequeReceiptItem WITH(NOLOCK) WHERE ChequeReceiptID in (SELECT ID FROM AccChequeReceipt WITH(NOLOCK) WHERE " & Filter & " AND " & sWhere & ")"
                    ds.AccChequeReceiptItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If

            End If
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Builds ds.ChequeList from ViewChequeFreeReport rows with CashDocItemID=1, plus the optional
    ''' Filter. Rows are loaded into a temporary report table, optionally thinned by account type,
    ''' sorted, and paired. Each consecutive matching pair is merged into one cashed entry before
    ''' every remaining row is appended to ChequeList.
    ''' </summary>
    Public Sub FillChequeFree(ByVal ds As AccWinData.dsDoc, Optional ByVal Filter As String = "", Optional ByVal Status As ChequeStatus = ChequeStatus.All)
        Dim Cmd As New SqlCommand("SELECT * FROM ViewChequeFreeReport WITH(NOLOCK) WHERE CashDocItemID=1", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout

        OpenConn()
        Try
            ' Constraints on the whole dataset are switched off before ChequeList is rebuilt, and
            ' this method does not switch them back on.
            ds.EnforceConstraints = False
            ds.ChequeList.Clear()

            Dim dt As New AccWinData.dsReports.AccChequeReportDataTable()
            Dim ticks As Long = Now.Ticks
            'get data
            If Filter.Trim <> "" Then
                Cmd.CommandText &= " AND " & Filter
            End If

            dt.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
            ' An empty sort keeps the view in load order for the filtering pass.
            dt.DefaultView.Sort = String.Empty
            'sort dt
            Dim i As Integer = 0

            ' Runs only while the Shift key is held at call time. Rows whose debit account is not
            ' found, or has Type other than 1, are deleted. A deleted row leaves the default view,
            ' so i advances only past rows that are kept.
            If My.Computer.Keyboard.ShiftKeyDown Then

                While i < dt.DefaultView.Count
                    Dim Item As AccWinData.dsReports.AccChequeReportRow = dt.DefaultView.Item(i).Row
                    With Item
                        Dim crr As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                        If crr Is Nothing OrElse crr.Type <> 1 Then
                            Item.Delete()
                        Else
                            i += 1
                        End If
                    End With
                End While
            End If
            '---------------sort and make list ------------
            dt.DefaultView.Sort = "ChequeDate, ChequeNo, ID" 'sort
            ' The view is now sorted by date, number and ID, so two rows for the same cheque sit
            ' next to each other.
            i = 0
            While i < dt.DefaultView.Count
                Dim Item As AccWinData.dsReports.AccChequeReportRow = dt.DefaultView.Item(i).Row
                Dim Item2 As AccWinData.dsReports.AccChequeReportRow = Nothing
                i += 1
                If i < dt.DefaultView.Count Then
                    Item2 = CType(dt.DefaultView.Item(i).Row, AccWinData.dsReports.AccChequeReportRow)
                    ' A following row with the same ChequeDatePer, ChequeNo and ChequeValue is
                    ' taken as the cashing side. Its document item, number, description and debit
                    ' account fill the current row's cash and credit fields, and Status becomes 1.
                    ' Deleting Item2 removes it from the view, so i then points at the row after
                    ' it. For rows A and B for cheque 100 and C for cheque 101, A absorbs B and
                    ' the next pass reads C.
                    If Item.ChequeDatePer = Item2.ChequeDatePer AndAlso Item.ChequeNo = Item2.ChequeNo AndAlso Item.ChequeValue = Item2.ChequeValue Then
                        Item.CashDocItemID = Item2.DocItemID
                        Item.CashDocNumber = Item2.DocNumber
                        Item.CashItemDescription = Item2.ItemDescription
                        Item.CreditTotalID = Item2.DebitTotalID
                        Item.CreditControlID = Item2.DebitControlID
                        Item.CreditDetailID1 = Item2.DebitDetailID1
                        Item.CreditDetailID2 = Item2.DebitDetailID2
                        Item.Status = 1
                        Item2.Delete()
                    End If
                End If
                With Item
                    Dim AccList As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                    ' The report ID is shifted by 10,000,000 before it is stored, e.g. 42 becomes
                    ' 10000042. The account title is empty when the debit account is not found,
                    ' and ChequeDatePer fills two columns.
                    With ds.ChequeList.AddChequeListRow(.ID + 10000000, .DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, .CreditTotalID, .CreditControlID, .CreditDetailID1, .CreditDetailID2, _
                                                   0, 0, 0, 0, If(AccList Is Nothing, "", AccList.Title), "", _
                                                   "", .ChequeNo, _
                                                   .ChequeDatePer, .ChequeValue, 0, 0, False, .Description, .ChequeDatePer, .Status, .ChequeDate, .CostCenter, .Project, .CostCenterTitle, .ProjectTitle, String.Empty)
                        ' The new row's colour columns start as DBNull.
                        .SetBackColorNull()
                        .SetForeColorNull()
                    End With
                End With
            End While

            If Status = ChequeStatus.All Then

            End If

        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' DocItemIDs must be a parenthesised SQL list, e.g. "(3,7,9)", which gives "in (3,7,9)". The
    ''' result is True when any receipt references one of them. Return Nothing in a Boolean function
    ''' yields False.
    ''' </summary>
    Public Function IsDocItemForAccChequeReceipt(ByVal DocItemIDs As String) As Boolean
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Cmd.CommandText = "SELECT Count(*) FROM AccChequeReceipt WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then
                Return Nothing
            Else
                Return CInt(res) > 0
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same test as IsDocItemForAccChequeReceipt, but against CashDocItemID, the document item
    ''' recorded when a cheque is cashed.
    ''' </summary>
    Public Function IsDocItemForCashedAccChequeReceipt(ByVal DocItemIDs As String) As Boolean
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        OpenConn()
        Try
            Cmd.CommandText = "SELECT Count(*) FROM AccChequeReceipt WITH(NOLOCK) WHERE CashDocItemID in " & DocItemIDs
            Dim res As Object = Cmd.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then
                Return Nothing
            Else
                Return CInt(res) > 0
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the ID of the document header with number DocNum, looking in ds first and then in
    ''' the database. A database hit is appended to ds.AccDocHeader and recognised because the row
    ''' count grew, so the new last row is the one returned. It returns 0 when the header exists in
    ''' neither place.
    ''' </summary>
    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As AccWinData.dsDoc) As Long
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Dim res() As AccWinData.dsDoc.AccDocHeaderRow = ds.AccDocHeader.Select("Numbr=" & DocNum)
        If res.Length() = 0 Then
            OpenConn()
            Try
                Cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Numbr=" & DocNum
                Dim oldRows As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(Cmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                If ds.AccDocHeader.Count > oldRows Then
                    Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                Else
                    Return 0
                End If
            Finally
                CloseConn()
            End Try
        Else
            Return res(0).ID
        End If
    End Function

    ''' <summary>
    ''' Does nothing when there are no headers. When Deleted is set, items are written before
    ''' headers so child rows go before their parent; otherwise headers go first so new headers
    ''' exist before their items. Errors are shown and reported but not rethrown, so the caller
    ''' cannot detect a failed save.
    ''' </summary>
    Public Sub Save(ByVal ds As AccWinData.dsDoc, ByVal Deleted As Boolean)
        If ds.AccChequeReceipt.Count <= 0 Then Exit Sub
        Using da As New SqlDataAdapter(CmdMainText, myConnection)
            Using daItem As New SqlDataAdapter(CmdItemText, myConnection)
                Using cb As New SqlCommandBuilder(da)
                    Using cbItem As SqlCommandBuilder = New SqlCommandBuilder(daItem)
                        Try
                            OpenConn()
                            If Deleted Then
                                daItem.Update(ds.AccChequeReceiptItem)
                                da.Update(ds.AccChequeReceipt)
                            Else
                                da.Update(ds.AccChequeReceipt)
                                daItem.Update(ds.AccChequeReceiptItem)
                            End If
                        Catch ex As SqlException When ex.Number = -2
                            'Timeout
                            Common.ReportErrors(ex, "", True)
                            ' SqlException number -2 is a command timeout; the message shown
                            ' includes the receipt's Numbr.
                            azExceptionShow.Show(ex, "", " رسید چک شماره" & ds.AccChequeReceipt(0).Numbr & "توسط فرد دیگری اصلاح شده است." & vbCrLf & "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
                        Catch ex As Exception
                            azExceptionShow.Show(ex, "خطای ذخیره", "")
                            Common.ReportErrors(ex, "", True)
                        Finally
                            CloseConn()
                        End Try
                    End Using
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Deletes items whose header has status 0 and returns the number of rows deleted. Both
    ''' commands share a 3-second timeout. Any exception from either command is swallowed, and the
    ''' method then returns 0.
    ''' </summary>
    Public Function ClearErrors() As Integer
        Dim Cmd As New SqlCommand("select id From AccChequeReceiptItem WITH(NoLock) WHERE ChequeReceiptID IN (Select ID from AccChequeReceipt WITH(NoLock) where status=0)", Connection)
        Cmd.CommandTimeout = 3
        OpenConn()
        Try

            Try
                Dim res As Object = Cmd.ExecuteNonQuery
                If res Is Nothing OrElse res Is DBNull.Value Then
                    Return 0
                Else
                    If CInt(res) = 0 Then
                        Return 0
                    End If
                End If
                ' The DELETE repeats the selection as a subquery, and ExecuteNonQuery returns the
                ' number of rows affected.
                Cmd.CommandText = "DELETE AccChequeReceiptItem where id in (select id From AccChequeReceiptItem WITH(NoLock) WHERE ChequeReceiptID IN (Select ID from AccChequeReceipt WITH(NoLock) where status=0))"
                res = Cmd.ExecuteNonQuery
                If res Is Nothing OrElse res Is DBNull.Value Then
                    Return 0
                Else
                    Return CInt(res)
                End If
            Catch ex1 As Exception

            End Try
        Finally
            CloseConn()
        End Try
        ' Reached only when an exception from either command was swallowed above.
        Return 0
    End Function
End Class
