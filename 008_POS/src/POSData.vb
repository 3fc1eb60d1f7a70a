' Reads and writes point-of-sale records (POSMain headers, POSDetail lines, the ViwPOSDetail view
' and POSCash movements) and turns them into accounting rows in AccDocHeader and AccDocItem. The
' query helpers go through OpenConn and CloseConn, which share the ConnIsOpen flag: a command
' joins LockTrans only when the connection was already open, and the connection is closed
' afterwards only if that call opened it. An instance either owns its connection and transaction
' (TransIsMyOwn, parameterless constructor) or borrows a caller's pair, and only an owner commits,
' disposes the transaction or closes the connection. A typical edit loads a record with FillByID
' using Lock, which holds a row lock inside LockTrans, then Save, SaveCash or DocSave writes
' through the typed adapters in that same transaction. CreateArticle adds document rows to the
' dataset and hands them to DocSave.
Imports System.Data.SqlClient
Imports AccWinData
Imports AccWin.AccTools
Imports System.Math
Imports AccWinData.dsAccounts
Imports System.Text
Imports DorraTia

Public Class POSData
    Implements IDisposable

    'Always use TransIsMyOwn for know trans status
    '
    Private LockTrans As SqlTransaction
    ''' <summary>
    ''' The connection every command and adapter here runs on, paired with LockTrans, the
    ''' transaction FillByID or the save methods begin on it; a transaction stays bound to the
    ''' connection it was begun on.
    ''' </summary>
    Private myConnection As SqlConnection
    Private Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' True only after the parameterless constructor; only then do Clear, Save, SaveCash, DocSave
    ''' and Dispose commit, dispose LockTrans or close the connection, so a borrowed transaction
    ''' stays under the caller's control.
    ''' </summary>
    Private TransIsMyOwn As Boolean
    ''' <summary>
    ''' Set by each OpenConn call: True means the connection was already open before that call, so
    ''' the matching CloseConn must leave it open. It is one field for all methods, so each OpenConn
    ''' must be followed by its own CloseConn before another method calls OpenConn.
    ''' </summary>
    Private ConnIsOpen As Boolean


    ''' <summary>
    ''' Typed adapters for the three POS tables; the save methods point their Connection and
    ''' Transaction at myConnection and LockTrans before each Update.
    ''' </summary>
    Private daPOSMain As New dsPOSTableAdapters.POSMainTableAdapter
    Private daPOSDetail As New dsPOSTableAdapters.POSDetailTableAdapter
    Private daPOSCash As New dsPOSTableAdapters.POSCashTableAdapter


    'Dont Change This Part

    ' Flag: Has Dispose already been called? 
    Protected disposed As Boolean = False


    ''' <summary>
    ''' Runs its cleanup once: Clear rolls back an owned, unfinished transaction and closes the
    ''' connection, then an owned connection is disposed, while a borrowed connection is left to its
    ''' owner. With disposing False nothing is released and only the flag is set.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called. 
        If Not Me.disposed Then
            If disposing Then
                ' Dispose managed and unmanaged resources. 
                Me.Clear()
                If TransIsMyOwn Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Abandons any uncommitted work in an owned transaction, which also releases the row lock
    ''' FillByID may hold; a borrowed transaction or connection is not touched.
    ''' </summary>
    Public Sub Clear()

        If TransIsMyOwn Then
            ' SqlTransaction.Connection becomes Nothing once the transaction has been committed or
            ' rolled back, so this test skips a finished transaction, on which Rollback would
            ' throw.
            If (Not LockTrans Is Nothing) AndAlso (Not LockTrans.Connection Is Nothing) Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Owns its connection; LockTrans starts as Nothing and is created later by FillByID with Lock
    ''' or by the save methods.
    ''' </summary>
    Public Sub New()
        'Set local connection for this class
        myConnection = PublicValues.GetConnection(240)
        TransIsMyOwn = True

    End Sub

    ''' <summary>
    ''' Joins a caller's open transaction; with TransIsMyOwn False the save methods write inside
    ''' Trans but never commit it or close Conn, leaving both to the caller.
    ''' </summary>
    Public Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
        LockTrans = Trans
        myConnection = Conn

        TransIsMyOwn = False
    End Sub
    ''' <summary>
    ''' Replacing the connection leaves LockTrans as it is, still bound to the connection it was
    ''' begun on.
    ''' </summary>
    Public Property Connection() As SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal Value As SqlConnection)
            myConnection = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True when the connection was already open, the only case in which a pending
    ''' LockTrans can exist on it; callers then set their command's Transaction, because SqlClient
    ''' refuses to run a command without it while its connection has a pending local transaction.
    ''' When this call opens the connection it returns False and the command runs outside any
    ''' transaction.
    ''' </summary>
    Private Function OpenConn() As Boolean
        If myConnection.State = ConnectionState.Open Then
            ConnIsOpen = True
            Return True
        Else
            ConnIsOpen = False
            myConnection.Open()
            Return False
        End If
    End Function
    ''' <summary>
    ''' Closes only a connection that the last OpenConn opened, so an open connection carrying
    ''' LockTrans and its row locks survives these read helpers.
    ''' </summary>
    Private Sub CloseConn()
        If Not ConnIsOpen Then
            myConnection.Close()
        End If
    End Sub



    ''' <summary>
    ''' Counts POSDetail rows and sums their Request column, optionally narrowed by WhereStr, which
    ''' is appended as SQL text after WHERE. SumValues gets 0 when no rows match, because SUM over
    ''' no rows is NULL while COUNT is 0.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        ' WITH(NOLOCK) reads without waiting on locks held by other sessions, so results can
        ' include their uncommitted changes; the other read queries here use the same hint.
        Dim myCmd As New SqlCommand("SELECT Count(*) as Total, Sum(Request) as SumValues FROM POSDetail WITH(NOLOCK)", Me.myConnection)
        ' The command timeout is set to the connection's connect timeout in seconds rather than
        ' the SqlCommand default.
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        Dim myRow As SqlDataReader

        ' Nothing, an empty string or only spaces leave the query unfiltered.
        If Not WhereStr Is Nothing AndAlso WhereStr.Trim.Length > 0 Then
            myCmd.CommandText &= " Where " + WhereStr
        End If

        If OpenConn() Then myCmd.Transaction = LockTrans

        myRow = Nothing

        Try
            myRow = myCmd.ExecuteReader(CommandBehavior.SingleRow)
            If myRow.Read Then
                If myRow.IsDBNull(1) Then
                    SumValues = 0
                Else
                    ' Convert.ToDecimal accepts whichever numeric type SUM returns for Request.
                    SumValues = Convert.ToDecimal(myRow.GetValue(1))
                End If

                If myRow.IsDBNull(0) Then
                    Return 0
                Else
                    Return myRow.GetInt32(0)
                End If

            Else
                SumValues = 0
                Return 0
            End If

        Finally
            ' The reader is closed before CloseConn so the connection is free for the next
            ' command; without MARS a connection serves one open reader at a time.
            If Not myRow Is Nothing Then
                myRow.Close()
            End If
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Same counting pattern as GetCount, over POSMain and without a sum; WhereStr is appended as
    ''' SQL text.
    ''' </summary>
    Public Function GetCountMain(Optional ByVal WhereStr As String = Nothing) As Integer
        Dim myCmd As New SqlCommand("SELECT Count(*) as Total FROM POSMain WITH(NOLOCK)", Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        Dim myRow As SqlDataReader

        If Not WhereStr Is Nothing AndAlso WhereStr.Trim.Length > 0 Then
            myCmd.CommandText &= " Where " + WhereStr
        End If

        If OpenConn() Then myCmd.Transaction = LockTrans

        myRow = Nothing

        Try
            myRow = myCmd.ExecuteReader(CommandBehavior.SingleRow)
            If myRow.Read Then

                If myRow.IsDBNull(0) Then
                    Return 0
                Else
                    Return myRow.GetInt32(0)
                End If

            Else
                Return 0
            End If

        Finally
            If Not myRow Is Nothing Then
                myRow.Close()
            End If
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Nothing converts to a temporary Decimal for the ByRef argument, so the sum is computed and
    ''' then dropped.
    ''' </summary>
    Public Function GetCount() As Integer
        Return GetCount(Nothing)
    End Function

    'Overload: Get Total Count On Specified Date And SumValue
    Public Function GetCount(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        ' The date is written as yyyy/MM/dd with InvariantCulture so the separator stays '/' and
        ' the Gregorian calendar is used whatever the thread culture, matching SQL Server style
        ' 111. An equality test against midnight matches only rows stored without a time part.
        Return GetCount(SumValues, "[Date]= Convert(datetime,'" + TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) + "', 111)")
    End Function

    'Overload: Get Total Count Upto Specified Date And SumValue
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        ' Same conversion as above, but <= stops at midnight at the start of TheDate, so a row
        ' stored later that same day with a time part is left out.
        Return GetCount(SumValues, "[Date]<= Convert(datetime,'" + TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) + "', 111)")
    End Function
    ''' <summary>
    ''' Loads one POSMain record, its POSDetail lines and their ViwPOSDetail rows into ds,
    ''' overwriting rows with matching keys without clearing the tables first, so rows loaded
    ''' earlier stay.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As dsPOS)
        Dim myCmd As New SqlCommand("", Me.Connection)

        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) " & _
                                "WHERE ID=" & ID
            ' DataTable.Load reads the reader to its end and closes it, which frees the same
            ' command for the next query.
            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)


            myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) " & _
                              "WHERE MainID=" & ID
            ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

            myCmd.CommandText = "SELECT * FROM ViwPOSDetail WITH(NOLOCK) " & _
                   "WHERE MainID=" & ID
            ds.ViwPOSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)


        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Writes only pending POSMain changes; it joins LockTrans only when the connection was already
    ''' open, otherwise the update commits on its own.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As dsPOS)
        If OpenConn() Then
            daPOSMain.Transaction = LockTrans
        End If
        daPOSMain.Connection = myConnection


        Try

            daPOSMain.Update(ds.POSMain)

        Finally
            ' Hands the adapter back to SharedData.SetConnection after the update, whether it
            ' succeeded or threw.
            SharedData.SetConnection(daPOSMain.Adapter)
            CloseConn()
        End Try


    End Sub
    ''' <summary>
    ''' Earliest POSMain date, optionally within Filter (SQL text); an empty table or no match gives
    ''' Now() instead of an error, so a caller cannot tell no rows from a record dated now.
    ''' </summary>
    Public Function GetFirstDate(Optional ByVal Filter As String = "") As Date
        Dim myCmd As New SqlCommand("SELECT Top 1 [Date] FROM POSMain WITH(NOLOCK) ORDER BY [Date] ASC", Me.Connection)

        If Filter.Trim.Length > 0 Then
            myCmd.CommandText = "SELECT Top 1 [Date] FROM POSMain WITH(NOLOCK) WHERE " & Filter & " ORDER BY [Date] ASC"
        End If

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return Now()
            Else
                Return CDate(ob)
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Lowest ID among Status 0 records, or 0 when there is none.
    ''' </summary>
    Public Function GetFirstID() As Long
        Dim myCmd As New SqlCommand("SELECT Top 1 [ID] FROM POSMain WITH(NOLOCK) WHERE Status=0 ORDER BY ID ASC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return 0
            Else
                Return CLng(ob)
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Latest POSMain date, or Now() when the table is empty.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim myCmd As New SqlCommand("SELECT Top 1 [Date] FROM POSMain WITH(NOLOCK) ORDER BY [Date] DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return Now()
            Else
                Return CDate(ob)
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Highest Number among Status 0 records whose three CashID columns are all NULL or all zero or
    ''' below; a row mixing NULL with values fails both tests, because NULL &lt;= 0 is not true in
    ''' SQL. Returns the value found, or 0 when none; Save adds 1 to it to get a free number.
    ''' </summary>
    Public Function GetLastNumber() As String
        Dim myCmd As New SqlCommand("SELECT Top 1 Number FROM POSMain WITH(NOLOCK) WHERE ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0)) and Status=0 ORDER BY Number DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return 0
            Else
                Return ob
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Date of the most recently inserted POSDetail line, taken as the one with the highest ID;
    ''' Now() when there are no lines.
    ''' </summary>
    Public Function GetLastRecDate() As Date
        Dim myCmd As New SqlCommand("SELECT Top 1 [Date] FROM POSDetail WITH(NOLOCK) ORDER BY ID DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return Now()
            Else
                Return CDate(ob)
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Number of the POSDetail line with the highest ID, or 0 when the table is empty.
    ''' </summary>
    Public Function GetLastRecNumber() As String
        Dim myCmd As New SqlCommand("SELECT Top 1 Number FROM POSDetail WITH(NOLOCK) ORDER BY ID DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return 0
            Else
                Return ob
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Finds a record by Number among those with no positive cash link, using the CashID test of
    ''' GetLastNumber but no Status filter; -1 means none. Save treats a result above 0 as the
    ''' number being taken.
    ''' </summary>
    Public Function GetIDByNumber(ByVal Number As Integer) As Long
        Dim myCmd As New SqlCommand _
            ("SELECT ID FROM POSMain WITH(NOLOCK) WHERE ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0)) and Number=" & Number, Me.myConnection)


        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return -1

            Return CType(v, Long)
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' -1 when no record has that ID.
    ''' </summary>
    Public Function GetNumberByID(ByVal ID As Long) As Integer
        Dim myCmd As New SqlCommand _
            ("SELECT Number FROM POSMain WITH(NOLOCK) WHERE ID=" & ID, Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return -1

            Return CType(v, Integer)
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Maps a POSDetail ID to its parent POSMain ID, or -1 when the line does not exist.
    ''' </summary>
    Public Function GetIDByDetailID(ByVal DetailID As Long) As Long
        Dim myCmd As New SqlCommand _
            ("SELECT MainID FROM POSDetail WITH(NOLOCK) WHERE ID=" & DetailID, Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return -1

            Return CType(v, Long)
        Finally
            CloseConn()
        End Try

    End Function
    Private Function GetMax(ByVal Filed As String) As Integer

        Dim myCmd As New SqlCommand _
            ("SELECT Max(" & Filed & ") FROM POSMain WITH(NOLOCK)", Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try

            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return 0

            Return CType(v, Integer)
        Finally

            CloseConn()

        End Try
    End Function
    ''' <summary>
    ''' Moves among Status 0 records without a positive cash link: ExecuteScalar keeps the first
    ''' row, so ordering by Number descending picks the nearest lower number. With numbers 10, 12
    ''' and 15, passing 12 returns the ID of 10 and passing 10 returns -1.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Integer) As Long
        Dim myCmd As New SqlCommand("SELECT ID FROM POSMain WITH(NOLOCK) WHERE ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0)) and Status=0 AND Number <" & Number & " ORDER BY Number DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return -1
            Else
                Return ob
            End If
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Mirror of GetPrevNumberID: ascending order picks the nearest higher number, so with 10, 12
    ''' and 15, passing 12 gives the ID of 15 and passing 15 gives -1.
    ''' </summary>
    Public Function GetNextNumberID(ByVal Number As Integer) As Long
        Dim myCmd As New SqlCommand("SELECT ID FROM POSMain WITH(NOLOCK) WHERE ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0)) and Status=0 AND Number >" & Number & " ORDER BY Number ASC", Me.Connection)

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim ob As Object
            ob = myCmd.ExecuteScalar()

            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return -1
            Else
                Return ob
            End If
        Finally
            CloseConn()
        End Try

    End Function

    ''' <summary>
    ''' Tells whether another transaction holds the row. READPAST skips rows locked by other
    ''' sessions, so an empty first result means the row is either locked or missing; the NOLOCK
    ''' read, which ignores locks, then tells the two apart. A locked existing row gives True, a
    ''' free row or a missing ID gives False. Table is placed into the SQL as given and must have an
    ''' ID column.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long, Optional ByVal Table As String = "POSMain") As Boolean
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            myCmd.CommandText = "SELECT ID FROM " & Table & " WITH(READPAST) WHERE ID=" & ID
            Dim ob As Object
            ob = myCmd.ExecuteScalar
            If ob Is Nothing OrElse ob Is DBNull.Value Then
                myCmd.CommandText = "SELECT ID FROM " & Table & " WITH(NOLOCK) WHERE ID=" & ID
                ob = myCmd.ExecuteScalar

                If ob Is Nothing OrElse ob Is DBNull.Value Then
                Else
                    Return True
                End If
            End If
            Return False

        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Latest POSMain record updated by this user, judged by UpdateDate, loaded into a new
    ''' standalone table; Nothing when the user has none. The returned row belongs to that new
    ''' table, not to any dataset the caller holds.
    ''' </summary>
    Public Function GetLastPOS(ByVal UserID As Long) As dsPOS.POSMainRow
        Dim myCmd As New SqlCommand("SELECT TOP 1 * FROM POSMain WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        Dim LastDt As New dsPOS.POSMainDataTable

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            LastDt.Load(myCmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
            If LastDt.Count > 0 Then
                Return LastDt.Item(0)
            End If
            Return Nothing

        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Fills a new dsPOS and returns all its POSMain rows, which stay tied to that dataset.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As dsPOS.POSMainRow()
        Dim DataSet As New dsPOS
        [Select](WhereStr, DataSet)
        Return DataSet.POSMain.Select
    End Function
    ''' <summary>
    ''' Adds POSMain rows matching WhereStr to ds without clearing it; WhereStr always follows
    ''' WHERE, so it cannot be empty here.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As dsPOS)
        Dim myCmd As New SqlCommand("SELECT * FROM POSMain WITH(NOLOCK) " & _
                                    "WHERE " & WhereStr, Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Reloads ds from scratch: every table is cleared, constraints are switched off so rows load
    ''' without their related rows, and ClearErrorData rebuilds the view first. Lines are chosen
    ''' through a subquery made from the main query itself, and when FilterDetail is given POSMain
    ''' is reloaded to just the records that still have matching lines.
    ''' </summary>
    Public Sub Fill(ByVal ds As dsPOS, Optional ByVal Filter As String = "", Optional ByVal FilterDetail As String = "")

        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)

            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) "
            If Filter.Trim.Length > 0 Then
                myCmd.CommandText &= " where " & Filter
            End If

            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

            ' Turns the main query into an ID subquery by replacing '* FROM' with 'ID FROM'; with
            ' Filter 'Status=0' the line query becomes SELECT * FROM POSDetail WITH(NOLOCK) where
            ' MainID in (SELECT ID FROM POSMain WITH(NOLOCK)  where Status=0).
            myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) where MainID in (" & myCmd.CommandText.Replace("* FROM", "ID FROM") & ")"

            If FilterDetail.Trim.Length > 0 Then
                myCmd.CommandText &= " AND " & FilterDetail
            End If

            ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

            ' st keeps the line query so the view rows below can be picked by the same line IDs.
            Dim st As String = myCmd.CommandText
            If FilterDetail.Trim.Length > 0 Then
                ' FilterDetail may have dropped every line of some records, so the headers are
                ' reloaded to only those whose IDs appear as MainID in the loaded lines, listed by
                ' Common.GetIDList.
                ds.POSMain.Clear()
                myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) "
                If Filter.Trim.Length > 0 Then
                    myCmd.CommandText &= " where " & Filter & " AND "
                Else
                    myCmd.CommandText &= " where "
                End If
                myCmd.CommandText &= "ID in " & Common.GetIDList(ds.POSDetail, "MainID", False)
                ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            End If


            ' Only the outer 'SELECT * FROM' of st matches, since the inner subquery already reads
            ' 'SELECT ID FROM', so the view gets exactly the lines loaded above.
            myCmd.CommandText = "SELECT * FROM ViwPOSDetail WITH(NOLOCK) where ID in (" & st.Replace("SELECT * FROM", "SELECT ID FROM") & ")"


            ds.ViwPOSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

            ' POSCash is loaded whole, with no filter.
            myCmd.CommandText = "SELECT * FROM POSCash WITH(NOLOCK) "
            ds.POSCash.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Clears ds and loads POSMain only; with Top above 0 SQL Server returns that many rows, and
    ''' with no ORDER BY which rows come back is not defined.
    ''' </summary>
    Public Sub FillMain(ByVal ds As dsPOS, Optional ByVal Top As Integer = 0)
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)
            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) "
            If Top > 0 Then
                myCmd.CommandText = "SELECT top " & Top & " * FROM POSMain WITH(NOLOCK) "
            End If

            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Clears ds and loads POSCash only; Top works as in FillMain, without an ORDER BY.
    ''' </summary>
    Public Sub FillCash(ByVal ds As dsPOS, Optional ByVal Top As Integer = 0)
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)
            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSCash WITH(NOLOCK) "
            If Top > 0 Then
                myCmd.CommandText = "SELECT top " & Top & " * FROM POSCash WITH(NOLOCK) "
            End If


            ds.POSCash.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the ViwPOSDetail view on each fill: the view is dropped if present and created
    ''' again from the statement below. ExecuteNonQuery returns -1 for statements other than INSERT,
    ''' UPDATE and DELETE, so the create step follows the IF/DROP batch. A failure is passed to
    ''' Common.ReportErrors and not rethrown, so the caller goes on to query whatever view exists.
    ''' </summary>
    Private Sub ClearErrorData(ByVal Connection As SqlClient.SqlConnection)
        Try
            Dim myCmd As New SqlClient.SqlCommand("if OBJECT_ID('ViwPOSDetail') is not null DROP View ViwPOSDetail", Connection)
            myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
            If myCmd.ExecuteNonQuery() = -1 Then

                ' The view joins each POSDetail line to its POSMain record, to the account tables
                ' and to the WarehouseItem named by OrderID1. Every join is an inner join, so a
                ' line whose item or account chain is incomplete has no view row, and code reading
                ' GetViwPOSDetailRows()(0) for that line will throw.
                Dim CmdTemp As String = "CREATE VIEW [ViwPOSDetail] " & _
                               "AS " & _
                "SELECT     dbo.POSDetail.ID, dbo.POSDetail.MainID, dbo.POSDetail.RowOrder, dbo.POSDetail.POSNo, " & _
                "dbo.POSDetail.[Date], dbo.POSDetail.Time, dbo.POSDetail.Type, dbo.POSDetail.Number, " & _
                "dbo.POSDetail.OrderID1, dbo.POSDetail.OrderID2, dbo.POSDetail.OrderID3, dbo.POSDetail.OrderID4, " & _
                "dbo.POSDetail.UnitPrice1, dbo.POSDetail.UnitPrice2, dbo.POSDetail.UnitPrice3, dbo.POSDetail.UnitPrice4, " & _
                "dbo.POSDetail.BuyPrice, dbo.POSDetail.Request, dbo.POSDetail.BWithdrawn, dbo.POSDetail.BNumber, " & _
                "dbo.POSDetail.Debit, dbo.POSDetail.Description, dbo.POSDetail.DocHeaderID, dbo.POSDetail.DocItemID, " & _
                "dbo.POSDetail.UpdateDate, dbo.POSDetail.Updater, dbo.POSDetail.OrderDetailID1, dbo.POSDetail.OrderDetailID2, " & _
                "dbo.POSDetail.OrderControlID, dbo.POSDetail.OrderTotalID, dbo.POSDetail.NetPrice, dbo.POSDetail.SalePercent, " & _
                "dbo.POSDetail.BonusPercent, dbo.POSDetail.SaleOrderID, dbo.POSDetail.SaleAmount, dbo.POSDetail.BonusAmount, " & _
                "dbo.POSDetail.TotalPrice,dbo.POSMain.Status, dbo.POSMain.Type AS TransType,dbo.POSMain.CashID, dbo.POSMain.POSDate, dbo.POSMain.Name, " & _
                "dbo.POSMain.NationalNo, dbo.POSMain.PhoneNumber, dbo.POSMain.Address, dbo.POSMain.PayCash, dbo.POSMain.PayPOS, " & _
                "dbo.POSMain.PayCredit, dbo.POSMain.Discont, dbo.POSMain.DiscountAccBuy, dbo.POSMain.DiscountAccSell, " & _
                "dbo.POSMain.DiscountType, dbo.POSMain.CustomerID, dbo.POSMain.PersonTotalID, dbo.POSMain.PersonControlID, " & _
                "dbo.POSMain.PersonDetailID1, dbo.POSMain.PersonDetailID2, dbo.POSMain.DocHeaderID AS DocHeaderIDM, " & _
                "dbo.POSMain.DocItemID AS DocItemIDM, dbo.POSMain.CashIDPay," & _
                " dbo.POSMain.CashIDPos, dbo.POSMain.CashIDCredit, dbo.POSMain.SalePrint," & _
                " dbo.AccList.sLevel1, dbo.AccList.sLevel2, dbo.AccList.sLevel3, dbo.AccList.sLevel4," & _
                " dbo.AccDetail.ID AS AccDetailID, dbo.AccControl.ID AS AccControlID, dbo.AccTotal.ID AS AccTotalID, " & _
                "dbo.AccDirectory.ID AS AccDirectoryID, dbo.AccList.Nature, dbo.AccList.AssetFlow, dbo.AccList.CashFlow," & _
                " dbo.AccGroup1.ID AS AccGroup1ID, dbo.AccGroup1.Name AS AccGroup1Name, dbo.AccGroup2.ID AS AccGroup2ID," & _
                " dbo.AccGroup2.Name AS AccGroup2Name, dbo.AccTotal.Name AS TotalName, dbo.AccControl.Name AS ControlName, " & _
                "dbo.AccDetail.L1Name, dbo.AccDetail.L2Name," & _
                " dbo.AccDetail.L3Name, dbo.AccDetail.L4Name," & _
                " dbo.AccDetail.L1Level, dbo.AccDetail.L2Level, dbo.AccDetail.L3Level, dbo.AccDetail.L4Level," & _
                " dbo.WarehouseItem.ID AS OWItemID, dbo.WarehouseItem.AccListID AS OWItemIDAccListID," & _
                " dbo.WarehouseItem.CodeFileID AS OWItemIDCodeFileID, dbo.WarehouseItem.Code AS OWItemIDCode," & _
                " dbo.WarehouseItem.Title AS OWItemIDTitle, dbo.WarehouseItem.PrimaryBuyPrice," & _
                " dbo.WarehouseItem.PrimarySalePrice, dbo.WarehouseItem.SupportionBuyPercent," & _
                " dbo.WarehouseItem.SupportBuyPrice, dbo.WarehouseItem.AverageBuyPrice," & _
                " dbo.WarehouseItem.AverageSalePrice, dbo.WarehouseItem.ListBuyPrice1," & _
                " dbo.WarehouseItem.ListSalePrice1, dbo.WarehouseItem.ListBuyPrice2," & _
                " dbo.WarehouseItem.ListSalePrice2, dbo.WarehouseItem.ListBuyPrice3," & _
                " dbo.WarehouseItem.ListSalePrice3, dbo.WarehouseItem.ListBuyPrice4," & _
                " dbo.WarehouseItem.ListSalePrice4, dbo.WarehouseItem.ListBuyPrice5," & _
                " dbo.WarehouseItem.ListSalePrice5, dbo.WarehouseItem.ListBuyPrice6," & _
                " dbo.WarehouseItem.ListSalePrice6, dbo.WarehouseItem.ListBuyPrice7," & _
                " dbo.WarehouseItem.ListSalePrice7, dbo.WarehouseItem.ListBuyPrice8," & _
                " dbo.WarehouseItem.ListSalePrice8, dbo.WarehouseItem.ListBuyPrice9," & _
                " dbo.WarehouseItem.ListSalePrice9, dbo.WarehouseItem.ListBuyPrice10," & _
                " dbo.WarehouseItem.ListSalePrice10, dbo.WarehouseItem.SaleOrderMinDiscountPercent," & _
                " dbo.WarehouseItem.SaleOrderMaxDiscountPercent, dbo.WarehouseItem.DefaultSaleTaxPercent," & _
                " dbo.WarehouseItem.DefaultPurchaseTaxPercent, dbo.WarehouseItem.DefaultSaleDutyPercent," & _
                " dbo.WarehouseItem.DefaultPurchaseDutyPercent, dbo.WarehouseItem.DefaultSaleAdditionsPercent," & _
                " dbo.WarehouseItem.DefaultPurchaseAdditionsPercent," & _
                " dbo.WarehouseItem.DefaultSaleDeductionsPercent, dbo.WarehouseItem.DefaultPurchaseDeductionsPercent," & _
                " dbo.WarehouseItem.PrintOrder," & _
                " dbo.WarehouseItem.ActivePrices, " & _
                "dbo.WarehouseItem.Group1ID AS WIGroup1ID, dbo.WarehouseItem.Group2ID AS WIGroup2ID, " & _
                "dbo.WarehouseItem.Group3ID AS WIGroup3ID, dbo.WarehouseItem.Group4ID AS WIGroup4ID, " & _
                "dbo.WarehouseItem.Group5ID AS WIGroup5ID, dbo.WarehouseItem.Group6ID AS WIGroup6ID, " & _
                "dbo.WarehouseItem.Group7ID AS WIGroup7ID, dbo.WarehouseItem.Group8ID AS WIGroup8ID, " & _
                "dbo.WarehouseItem.Group9ID AS WIGroup9ID, dbo.WarehouseItem.Group10ID AS WIGroup10ID, " & _
                "dbo.WarehouseItem.Description AS WIDescription, dbo.WarehouseItem.Address AS WIAddress, " & _
                "dbo.WarehouseItem.OrderUnitID AS WIOrderUnitID, dbo.WarehouseItem.StorUnitID AS WIStoreUnitID, " & _
                "dbo.WarehouseItem.UseOrderUnit AS WIUseOrderUnit, dbo.WarehouseItem.TaxationCodeList AS WITaxationCodeList, " & _
                "dbo.WarehouseItem.TaxationCodeTitle AS WITaxationCodeTitle, dbo.WarehouseItem.IsVariableAmount AS WIIsVariableAmount, " & _
                "dbo.WarehouseItem.IsExact AS WIIsExact, dbo.WarehouseItem.OrderQuantity AS WIOrderQuantity, " & _
                "dbo.WarehouseItem.OrderMaxQuantity AS WIOrderMaxQuantity, dbo.WarehouseItem.StoreQuantity AS WIStoreQuantity, " & _
                "dbo.WarehouseItem.ForeignQuantity AS WIForeignQuantity, dbo.WarehouseItem.AccDocItemID AS WIAccDocItemID, " & _
                "dbo.WarehouseItem.UpdateDate AS WIUpdateDate, dbo.WarehouseItem.Updater AS WIUpdater, " & _
                "dbo.WarehouseItem.systemItem AS WIsystemItem, " & _
                "dbo.WarehouseItem.DiscontAgreeSale," & _
                "dbo.WarehouseItem.DiscontAgreeBuy," & _
                "dbo.WarehouseItem.POSAllow," & _
                "dbo.WarehouseItem.AllowPOSText," & _
                "dbo.WarehouseItem.AllowPOSRTL," & _
                "dbo.WarehouseItem.AllowPOSNumeric," & _
                "dbo.WarehouseItem.MaxWidthPOS," & _
                "dbo.WarehouseItem.UseInSale, dbo.WarehouseItem.NoDiscount, dbo.WarehouseItem.NoAddDeduct, " & _
                "dbo.AccTotal.AccTitle, dbo.AccControl.ControlTitle, dbo.AccDetail.Title AS DetailTitle " & _
                "FROM         dbo.POSDetail INNER JOIN " & _
                                        "dbo.POSMain ON dbo.POSDetail.MainID = dbo.POSMain.ID INNER JOIN " & _
                                        "dbo.AccTotal INNER JOIN " & _
                                         "dbo.AccControl ON dbo.AccTotal.ID = dbo.AccControl.TotalID INNER JOIN " & _
                                        "dbo.AccDetail ON dbo.AccControl.ID = dbo.AccDetail.ControlID INNER JOIN " & _
                                        "dbo.AccGroup2 ON dbo.AccDetail.Group2ID = dbo.AccGroup2.ID INNER JOIN " & _
                                        "dbo.AccGroup1 ON dbo.AccTotal.Group1ID = dbo.AccGroup1.ID INNER JOIN " & _
                                        "dbo.AccList ON dbo.AccDetail.Group1ID = dbo.AccList.ID INNER JOIN " & _
                                        "dbo.AccList AccList_1 INNER JOIN " & _
                                        "dbo.AccDirectory ON AccList_1.DirectoryID = dbo.AccDirectory.ID INNER JOIN " & _
                                        "dbo.WarehouseItem ON AccList_1.ID = dbo.WarehouseItem.AccListID ON dbo.AccList.ID = AccList_1.ID ON dbo.POSDetail.OrderID1 = dbo.WarehouseItem.ID"



                ' CREATE VIEW must be the first statement of its batch, so it runs as a separate
                ' command after the drop.
                myCmd = New SqlClient.SqlCommand(CmdTemp, Connection)
                myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
                myCmd.ExecuteNonQuery()

            End If
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
        End Try

    End Sub
    ''' <summary>
    ''' Loads what a register close-out uses: records with no positive cash link, optionally
    ''' narrowed by Filter (wrapped in parentheses so an OR inside it stays within the filter),
    ''' their lines and view rows, the POSCash rows of the CashName setting, and the accounting
    ''' items and headers these rows point to.
    ''' </summary>
    Public Sub FillForCash(ByVal ds As dsPOS, Optional ByVal Filter As String = "")
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)

            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) where ((CashIDPay is null and CashIDPos is null and CashIDCredit is null) or (CashIDPay <= 0 and CashIDPos <= 0 and CashIDCredit <= 0))"

            If Filter.Trim.Length > 0 Then
                myCmd.CommandText &= " AND (" & Filter & ")"
            End If


            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

            Dim st As String
            ' st is the main query turned into an ID subquery; the line and view queries both
            ' reuse it, so they match exactly the records loaded above.
            st = myCmd.CommandText.Replace("* FROM", "ID FROM")
            myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) where MainID in (" & st & ")"
            ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)


            myCmd.CommandText = "SELECT * FROM ViwPOSDetail WITH(NOLOCK) where MainID in (" & st & ")"

            ds.ViwPOSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            myCmd.CommandText = "SELECT * FROM POSCash WITH(NOLOCK) where RTRIM(CashName) = @CashName"
            ' The register name is passed as a parameter, and the column is right-trimmed so
            ' trailing padding in stored names does not stop the match.
            myCmd.Parameters.AddWithValue("@CashName", My.MySettings.Default.CashName)
            ds.POSCash.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            ' Items must load before headers, because the header query also takes every HeaderID
            ' of the loaded items.
            myCmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) where ID in " & Common.GetIDList(ds.POSCash, "DocItemID", False) & " OR id in " & Common.GetIDList(ds.POSMain, "DocItemID", False)
            ds.AccDocItem.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            myCmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) where ID in " & Common.GetIDList(ds.POSCash, "DocHeaderID", False) & " OR id in " & Common.GetIDList(ds.POSMain, "DocHeaderID", False) & " OR id in " & Common.GetIDList(ds.AccDocItem, "HeaderID", False)
            ds.AccDocHeader.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

        Finally
            CloseConn()
        End Try

    End Sub
    ''' <summary>
    ''' Clears ds and loads POSCash rows, filtered by SQL text when Filter is not blank.
    ''' </summary>
    Public Sub FillCash(ByVal ds As dsPOS, ByVal Filter As String)
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)

            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSCash WITH(NOLOCK) "
            If Filter.Trim.Length > 0 Then
                myCmd.CommandText &= " WHERE " & Filter
            End If
            ds.POSCash.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

        Finally
            CloseConn()
        End Try

    End Sub
    ''' <summary>
    ''' Loads one POSCash row by ID, every POSMain record linked to it through CashID, and their
    ''' lines. An Integer argument binds to the Top overload instead, so callers pass a Long to
    ''' reach this one.
    ''' </summary>
    Public Sub FillCash(ByVal ds As dsPOS, ByVal CashID As Long)
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)

            ds.Clear()
            ds.EnforceConstraints = False

            myCmd.CommandText = "SELECT * FROM POSCash WITH(NOLOCK) where ID =" & CashID

            ds.POSCash.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) where CashID =" & CashID
            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) where MainID in " & Common.GetIDList(ds.POSMain, "ID", False)
            ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

        Finally
            CloseConn()
        End Try

    End Sub
    ''' <summary>
    ''' Replaces only POSMain and POSDetail, keeping other tables, with records dated after DateFrom
    ''' and up to DateTo: '&gt;' leaves DateFrom itself out and '&lt;=' keeps DateTo. POSNumbers is
    ''' a comma list placed inside POSNo in (...).
    ''' </summary>
    Public Sub FillByDate(ByVal ds As dsPOS, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal POSNumbers As String, ByVal Type As Integer)
        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            ClearErrorData(Connection)

            ds.EnforceConstraints = False
            ds.POSDetail.Clear()
            ds.POSMain.Clear()

            myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) where [Date] >  Convert(datetime,'" + DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) + "', 111) AND [Date] <=  Convert(datetime,'" + DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) + "', 111) "

            If POSNumbers.Trim.Length > 0 Then
                myCmd.CommandText &= " AND POSNo in (" & POSNumbers & ")"
            End If
            'Type 1: Bargasht
            'Type 2: Foroosh
            If Type = 1 Or Type = 2 Then
                ' Type 1 filters Type = 0 and Type 2 filters Type = 1; any other value, such as 0,
                ' keeps both kinds.
                myCmd.CommandText &= " AND Type =" & Type - 1
            End If

            ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
            ' Lines are chosen by the IDs of the headers just loaded, listed by Common.GetIDList.
            Dim StIDs As String = Common.GetIDList(ds.POSMain, "ID", False)
            myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) where MainID in " & StIDs


            ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Loads one record and its lines. With Lock on an owned instance it starts a fresh transaction
    ''' and writes to the POSMain row, so the row stays exclusively locked until Save, Clear or
    ''' Dispose ends that transaction; IsLocked in other sessions sees this lock. The connection is
    ''' left open afterwards unless CloseConnection is True.
    ''' </summary>
    Public Function FillByID(ByVal ID As Long, ByVal ds As dsPOS, ByVal Lock As Boolean, Optional ByVal CloseConnection As Boolean = False) As Boolean

        Dim myCmd As New SqlCommand("", Me.Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If (TransIsMyOwn AndAlso Lock) Then
            'Re-Generate Connection If Any Old Exists
            If Not LockTrans Is Nothing Then
                ' An earlier transaction is rolled back first, releasing the lock on the
                ' previously loaded record, so through FillByID one instance locks one record at a
                ' time.
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If

            If myConnection.State = ConnectionState.Open Then
                myConnection.Close()
            End If

            ' Opened directly rather than through OpenConn, so no CloseConn closes it underneath
            ' the transaction.
            myConnection.Open()

            'The Trans Should Be Assigned Only When Required
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)

            myCmd.Transaction = LockTrans
        Else
            If OpenConn() Then
                myCmd.Transaction = LockTrans
            End If
        End If

        Try

            ds.EnforceConstraints = False
            ' With a borrowed transaction the caller is building up a larger set, so existing rows
            ' are kept and only overwritten by key.
            If TransIsMyOwn Then
                ds.POSMain.Clear()
                ds.POSDetail.Clear()
                ds.ViwPOSDetail.Clear()
                ds.POSCash.Clear()

            End If

            If ID > 0 Then
                ' 'ID=0 or' also brings in a row with ID 0 when the table has one; otherwise it
                ' changes nothing.
                myCmd.CommandText = "SELECT * FROM POSMain WITH(NOLOCK) " & _
                "WHERE ID=0 or ID=" & ID
                ds.POSMain.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

                myCmd.CommandText = "SELECT * FROM POSDetail WITH(NOLOCK) " & _
                "WHERE ID=0 OR MainID = " & ID
                ds.POSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)



                myCmd.CommandText = "SELECT * FROM ViwPOSDetail WITH(NOLOCK) " & _
                "WHERE ID=0 OR MainID = " & ID
                ds.ViwPOSDetail.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)

                daPOSMain.Transaction = LockTrans
                daPOSMain.Connection = myConnection

                ' Only an owned instance forces the write, and only when the record was found.
                If TransIsMyOwn AndAlso ds.POSMain.DefaultView.Count > 0 Then
                    Try
                        ' Toggling a trailing space changes Description on every call (add a
                        ' space, next call trim it), so the adapter always issues an UPDATE, which
                        ' takes an exclusive lock on the row inside LockTrans. With Lock False and
                        ' no transaction, the same update commits at once and no lock remains.
                        If ds.POSMain.Item(0).Description.EndsWith(" ") Then
                            ds.POSMain.Item(0).Description = ds.POSMain.Item(0).Description.Trim
                        Else
                            ds.POSMain.Item(0).Description &= " "
                        End If

                        daPOSMain.Update(ds.POSMain)
                    Finally
                        ' After the forced write the adapter is pointed back at
                        ' SharedData.MainConnection.
                        daPOSMain.Connection = SharedData.MainConnection
                    End Try
                End If

            End If

            ds.EnforceConstraints = False

        Finally
            ' SqlClient rolls back a pending transaction when its connection closes, so closing
            ' here also releases the lock taken above.
            If CloseConnection Then
                Connection.Close()

            End If
        End Try
    End Function


    'Return True If DocItemID is for This Class Record Otherwise Return False
    Public Function IsDocItemForAccPOS(ByVal DocItemIDs As String) As Boolean
        ' DocItemIDs goes straight after 'in', so it must be a parenthesised list, the same form
        ' this class takes from Common.GetIDList when it writes 'in ' followed by that result.
        Dim myCmd As New SqlCommand("", Connection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If
        Try
            myCmd.CommandText = "SELECT Count(*) FROM POSMain WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
            Dim Ob As Object = myCmd.ExecuteScalar
            If Ob Is Nothing OrElse Ob Is DBNull.Value Then Return False
            ' True when at least one POSMain row points at any listed item.
            Return CType(Ob, Integer) > 0
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Writes a POS record and its lines, plus the accounting header and item rows in ds, in one
    ''' transaction. Returns False without writing when ds has no POSMain row, or when a transaction
    ''' exists but its connection is closed. Only an owned instance commits and then disposes
    ''' LockTrans and closes the connection, which also frees the FillByID lock.
    ''' </summary>
    Public Function Save(ByVal ds As dsPOS, ByVal Deleted As Boolean, Optional ByVal CloseTrans As Boolean = False) As Boolean
        If ds.POSMain.Count <= 0 Then
            Return False

        End If

        ' No transaction exists yet, as when FillByID ran without Lock, so one is begun here on a
        ' newly opened connection.
        If LockTrans Is Nothing Then
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        ElseIf myConnection.State <> ConnectionState.Open Then
            DalsaTor.Show("ارتباط با بانك اطلاعاتي وجود ندارد", "خطاي داخلي")
            Return False
        End If

        ' Every adapter must carry LockTrans and myConnection, or its commands would run outside
        ' the transaction and SqlClient would reject them on a connection with a pending
        ' transaction.
        daPOSMain.Transaction = LockTrans
        daPOSDetail.Transaction = LockTrans

        Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)
        daPOSMain.Connection = myConnection
        daPOSDetail.Connection = myConnection
        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)
        Dim NewDocumentNumber As Integer = -1
        Dim CurDocumentNumber As Integer
        ' Only the first POSMain row's number is checked, and a deleted row's fields cannot be
        ' read, hence the guard.
        If Not Deleted Then
            CurDocumentNumber = ds.POSMain(0).Number
        End If
        Try
            If Deleted Then
                ' Lines are removed before their record, so no POSDetail row still points at a
                ' POSMain row when it is deleted.
                daPOSDetail.Update(ds.POSDetail)
                daPOSMain.Update(ds.POSMain)
                daPOSDetail.Update(ds.POSDetail)
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
            Else
                ' Renumbering applies only to a new record: if another unlinked record already has
                ' this Number, the new one takes the highest such number plus one. With 57 taken
                ' and 60 the highest, the record is saved as 61; if 57 is free, NewDocumentNumber
                ' equals it.
                If ds.POSMain(0).RowState = DataRowState.Added Then
                    If GetIDByNumber(CurDocumentNumber) > 0 Then 'Means Saved before For same Number
                        NewDocumentNumber = GetLastNumber() + 1
                        ds.POSMain(0).Number = NewDocumentNumber
                    Else
                        NewDocumentNumber = CurDocumentNumber
                    End If
                End If
                ' Headers and items are written before POSMain, and POSMain before POSDetail, so
                ' each row is inserted after the rows it points to.
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)
                daPOSMain.Update(ds.POSMain)
                daPOSDetail.Update(ds.POSDetail)


            End If
            ' ViwPOSDetail rows mirror a view with no adapter here, so their pending changes are
            ' only accepted, never written.
            ds.ViwPOSDetail.AcceptChanges()
            If TransIsMyOwn Then
                LockTrans.Commit()

            End If

            If Not Deleted Then
                Dim txtMsg As New TimeMessage
                ' Equal numbers mean the number was free; a positive different number means
                ' renumbering happened; -1, left for an edited or deleted record, shows nothing.
                If NewDocumentNumber = CurDocumentNumber Then
                    txtMsg.Show(AccToolsSettings.WaitMessageTime, "شماره جديد: <RED>" & CurDocumentNumber & "</RED>")
                ElseIf NewDocumentNumber > 0 Then
                    txtMsg.Show(AccToolsSettings.WaitMessageTime, "شماره " & CurDocumentNumber & " وجود داشت." & vbCrLf & " شماره «<RED> " & NewDocumentNumber & "</RED> » ايجاد گرديد.")
                End If

            End If

            Return True

        Catch exp As SqlClient.SqlException When exp.Number = -2
            Common.ReportErrors(exp, "", True)

            azExceptionShow.Show(exp, "", "اين فاكتور توسط فرد ديگري اصلاح شده است." + vbCrLf + "لطفاً جهت انجام اصلاحات لازم، اين مورد را گزارش نماييد.")
            Return False
        Catch exp As Exception
            ' Any other error rolls the transaction back, whether or not this instance owns it.
            LockTrans.Rollback()
            azExceptionShow.Show(exp, "خطاي ذخيره", "")
            Common.ReportErrors(exp, "", True)
            Return False
        Finally
            If TransIsMyOwn Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Writes POSCash and POSMain changes in one transaction. Unlock False leaves the transaction
    ''' open and uncommitted so the caller can add more writes before ending it; Unlock True on an
    ''' owned instance commits and then releases the transaction and connection.
    ''' </summary>
    Public Function SaveCash(ByVal ds As dsPOS, ByVal Deleted As Boolean, Optional ByVal CloseTrans As Boolean = False, Optional ByVal Unlock As Boolean = True) As Boolean
        If ds.POSCash.Count <= 0 Then
            Return False

        End If
        If LockTrans Is Nothing Then
            ' An already open connection is closed first, because Open throws on a connection that
            ' is open.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        ElseIf myConnection.State <> ConnectionState.Open Then
            DalsaTor.Show("ارتباط با بانك اطلاعاتي وجود ندارد", "خطاي داخلي")
            Return False
        End If


        If Unlock Then
            Dim st As String = ""
            Dim stNumbers As String = ""
            Dim LockLevel As Integer = 0
            If LockLevel > 0 Then
                st = st.Substring(0, st.Length - 11)
                stNumbers = stNumbers.Substring(0, stNumbers.Length - 3)
                If LockLevel > 1 Then
                    st = "اشخاص ديگري در حال اصلاح اسناد <RED><B>" & st & " هستند." + vbCrLf + vbCrLf + " براي ذخيره بايد اسناد " & stNumbers & " آزاد شوند."
                Else
                    st = "شخـص ديگري در حال اصلاح سند <RED><B>" & st & " است." + vbCrLf + vbCrLf + "براي ذخيره بايد سند " & stNumbers & " آزاد شود."
                End If

                DalsaTor.Show(st)
                Return False
            End If


        End If


        daPOSMain.Transaction = LockTrans
        daPOSCash.Transaction = LockTrans

        Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)
        daPOSMain.Connection = myConnection
        daPOSCash.Connection = myConnection
        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)

        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)


        Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)

        Try
            ' Deleting removes POSMain before POSCash, and saving writes POSCash before POSMain,
            ' so a cash row always exists while records that point at it do.
            If Deleted Then
                daPOSMain.Update(ds.POSMain)
                daPOSCash.Update(ds.POSCash)
            Else
                daPOSCash.Update(ds.POSCash)
                daPOSMain.Update(ds.POSMain)
            End If

            If Unlock AndAlso TransIsMyOwn Then
                LockTrans.Commit()
            End If
            Return True

        Catch exp As SqlClient.SqlException When exp.Number = -2
            Common.ReportErrors(exp, "", True)

            azExceptionShow.Show(exp, "", "اين اطلاعات توسط فرد ديگري اصلاح شده است." + vbCrLf + "لطفاً جهت انجام اصلاحات لازم، اين مورد را گزارش نماييد.")
            Return False
        Catch exp As Exception
            LockTrans.Rollback()
            azExceptionShow.Show(exp, "خطاي ذخيره", "")
            Common.ReportErrors(exp, "", True)
            Return False
        Finally

            If Unlock AndAlso TransIsMyOwn Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
        End Try
    End Function


    Public Shared Sub UpdateRelationTableIDs(ByVal ds As dsPOS)

    End Sub
    ''' <summary>
    ''' Builds one line's text from its quantity, the unit name and item title of its first view
    ''' row, the net price rounded by Common.ActualPrecision with the warehouse decimals setting,
    ''' the record number, the record date formatted by PersianDate with the company date settings,
    ''' and the record description. The result is cut to 2000 characters and passed to
    ''' Language.StandardText with the digit-shape setting. It throws when the line has no view row.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal dr As dsPOS.POSDetailRow) As String
        Dim Builder As New StringBuilder(10000)
        Builder.Append("بابت ")
        Builder.Append(dr.Request)
        Builder.Append(" ")
        Builder.Append(dr.GetViwPOSDetailRows()(0).UnitName)
        Builder.Append(" ")
        Builder.Append(dr.GetViwPOSDetailRows()(0).OrderTitle)
        Builder.Append(" في ")
        Builder.Append(Round(dr.NetPrice, Common.ActualPrecision(dr.NetPrice, SharedData.AppConfig.Warehouse.Decimals)))

        Builder.Append("فروش")
        Builder.Append(" شماره ")
        Builder.Append(dr.POSMainRow.Number)
        Builder.Append(" تاريخ ")
        Builder.Append(New PersianDate(dr.POSMainRow._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Builder.Append(" ")
        Builder.Append(dr.POSMainRow.Description.Trim)
        ' A text of 2150 characters keeps only its first 2000; shorter text is kept whole.
        Dim ln As Integer = Builder.Length
        If ln > 2000 Then ln = 2000
        Return Language.StandardText(Builder.ToString(0, ln), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function
    ''' <summary>
    ''' Record-level text: Start, a fixed sale label, the record number and its formatted date, then
    ''' the customer Name and the record description, each only when not blank; cut to 2000
    ''' characters like the line text.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal Start As String, ByVal Number As Integer, ByVal fa As dsPOS.POSMainRow, ByVal Name As String) As String
        Dim Builder As New StringBuilder(10000)
        Builder.Append(Start)
        Builder.Append("فروش")
        Builder.Append(" شماره ")
        Builder.Append(fa.Number)
        Builder.Append(" تاريخ ")
        Builder.Append(New PersianDate(fa._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        If Name.Trim.Length > 0 Then
            Builder.Append(" به ")
            Builder.Append(Name)
        End If
        If fa.Description.Trim.Length > 0 Then
            Builder.Append(" ")
            Builder.Append(fa.Description.Trim)
        End If

        Dim ln As Integer = Builder.Length
        If ln > 2000 Then ln = 2000
        Return Language.StandardText(Builder.ToString(0, ln), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function
    ''' <summary>
    ''' Calls the overload above with a fixed opening word as Start.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal Number As Integer, ByVal fa As dsPOS.POSMainRow, ByVal Name As String) As String
        Return GenerateDocDescription("بابت ", Number, fa, Name)
    End Function
    ''' <summary>
    ''' Same layout as the record-level text but with a discount opening and no customer name.
    ''' </summary>
    Public Function GenerateDiscontDocDescription(ByVal Number As Integer, ByVal fa As dsPOS.POSMainRow) As String
        Dim Builder As New StringBuilder(10000)

        Builder.Append("بابت تخفيف ")
        Builder.Append("فروش")
        Builder.Append(" شماره ")
        Builder.Append(fa.Number)
        Builder.Append(" تاريخ ")
        Builder.Append(New PersianDate(fa._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        If fa.Description.Trim.Length > 0 Then
            Builder.Append(" ")
            Builder.Append(fa.Description.Trim)
        End If

        Dim ln As Integer = Builder.Length
        If ln > 2000 Then ln = 2000
        Return Language.StandardText(Builder.ToString(0, ln), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function
    ''' <summary>
    ''' Sums up all lines of a record in one text. Unit name, title and net price are shown once
    ''' when every line agrees; each that differs is replaced by a fixed placeholder. Quantities are
    ''' summed, and each line's TotalPrice is added onto Totalprice, which is not reset first, so a
    ''' caller wanting just this record's total passes 0.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal MainRow As dsPOS.POSMainRow, ByRef Totalprice As Decimal) As String
        Dim Builder As New StringBuilder(10000)

        Dim unitName As String = ""
        Dim Title As String = ""
        Dim Price As Decimal = 0
        Dim Request As Decimal = 0
        For Each dtr As dsPOS.POSDetailRow In MainRow.GetPOSDetailRows
            Dim dr As dsPOS.ViwPOSDetailRow = dtr.GetViwPOSDetailRows()(0)
            ' The first line sets unitName; a later line with another unit switches it to the
            ' placeholder, and after that each line only sets the placeholder again. Title below
            ' works the same way.
            If unitName <> dr.UnitName Then
                If unitName = "" Then
                    unitName = dr.UnitName
                Else
                    unitName = "«واحدهاي مختلف»"
                End If
            End If
            If Title <> dr.OrderTitle Then
                If Title = "" Then
                    Title = dr.OrderTitle
                Else
                    Title = "«كالاهاي مختلف»"
                End If
            End If
            ' Price uses 0 for not set and -1 for mixed: net prices 50, 50, 70 end at -1. A first
            ' line priced 0 leaves it unset, so a following 80 is taken as if it were the only
            ' price.
            If Price <> dr.NetPrice Then
                If Price = 0 Then
                    Price = dr.NetPrice
                Else
                    Price = -1
                End If
            End If
            Totalprice += dtr.TotalPrice
            Request += dtr.Request
        Next


        Builder.Append("بابت ")
        Builder.Append(Request)
        Builder.Append(" ")
        Builder.Append(unitName)
        Builder.Append(" ")
        Builder.Append(Title)
        Builder.Append(" في ")
        ' A non-negative Price is rounded and printed; -1 prints the placeholder.
        Builder.Append(IIf(Price >= 0, Round(Price, Common.ActualPrecision(Price, SharedData.AppConfig.Warehouse.Decimals)).ToString, "«چند في»"))
        Builder.Append("فروش")
        Builder.Append(" شماره ")
        Builder.Append(MainRow.Number)
        Builder.Append(" تاريخ ")
        Builder.Append(New PersianDate(MainRow._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Builder.Append(" ")
        Builder.Append(MainRow.Description.Trim)

        Dim ln As Integer = Builder.Length
        If ln > 2000 Then ln = 2000
        Return Language.StandardText(Builder.ToString(0, ln), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function

    ''' <summary>
    ''' Returns a new standalone table with two rows for one line: the goods account found by
    ''' Common.GetCorespondAcc gets TotalPrice as Debit and the record's person account gets it as
    ''' Credit, so the pair balances. HeaderID, RelationID and ShowOrder are set to 0.
    ''' </summary>
    Public Function GenerateDetailedArticle(ByVal tr As dsPOS.POSDetailRow) As dsPOS.AccDocItemDataTable

        Dim ItemDescription As String
        Dim DocItemRow As dsPOS.AccDocItemRow
        Dim dtAccDocItem As New dsPOS.AccDocItemDataTable

        ItemDescription = GenerateDocDescription(tr)

        DocItemRow = dtAccDocItem.NewAccDocItemRow
        Dim AccListRow As AccListRow = Common.GetCorespondAcc(Common.AccountType.Good, tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2)
        DocItemRow.TotalID = AccListRow.TotalID
        DocItemRow.ControlID = AccListRow.ControlID
        DocItemRow.DetailID1 = AccListRow.DetailID1
        DocItemRow.DetailID2 = AccListRow.DetailID2
        DocItemRow.Credit = 0
        DocItemRow.Debit = tr.TotalPrice
        DocItemRow.Description = ItemDescription
        DocItemRow.RelationID = 0
        DocItemRow.HeaderID = 0
        DocItemRow.ShowOrder = 0
        DocItemRow.UpdateDate = Now()
        DocItemRow.Updater = 0
        dtAccDocItem.AddAccDocItemRow(DocItemRow)

        DocItemRow = dtAccDocItem.NewAccDocItemRow
        DocItemRow.TotalID = tr.POSMainRow.PersonTotalID
        DocItemRow.ControlID = tr.POSMainRow.PersonControlID
        DocItemRow.DetailID1 = tr.POSMainRow.PersonDetailID1
        DocItemRow.DetailID2 = tr.POSMainRow.PersonDetailID2
        DocItemRow.Credit = tr.TotalPrice
        DocItemRow.Debit = 0
        DocItemRow.Description = ItemDescription
        DocItemRow.RelationID = 0
        DocItemRow.HeaderID = 0
        DocItemRow.ShowOrder = 0
        DocItemRow.UpdateDate = Now()
        DocItemRow.Updater = 0
        dtAccDocItem.AddAccDocItemRow(DocItemRow)

        Return dtAccDocItem

    End Function
    Public Function GenerateBriefArticle(ByVal Row As dsPOS.POSMainRow) As dsPOS.AccDocItemDataTable

        Return Nothing

    End Function

    Public Function GenerateTemp2Article(ByVal Number As Integer, ByVal trs As dsPOS.POSDetailRow()) As dsPOS.AccDocItemDataTable

        Return Nothing

    End Function

    ''' <summary>
    ''' Adds the sales in ds to the accounting document numbered DocNum and saves through DocSave.
    ''' Grouped merges lines per goods account and writes one discount, cash and card row each;
    ''' Detailed writes one goods row per line. Returns False without rows when ds has no lines, and
    ''' False for any other Type.
    ''' </summary>
    Public Function CreateArticle(ByVal Type As AccConfigurationValues.WarehouseDocGenerationTypes, ByVal DocNum As Long, ByVal ds As dsPOS) As Boolean

        If ds.POSDetail.Count <= 0 Then
            Return False

        End If
        Select Case Type

            Case AccConfigurationValues.WarehouseDocGenerationTypes.Grouped
                Try

                    ' AddDocHeader finds the header in ds or loads it and its items from the
                    ' database; 0 means no document has this number, and nothing is written.
                    Dim DocHeaderID As Long = AddDocHeader(DocNum, ds)
                    If DocHeaderID <= 0 Then
                        DalsaTor.Show("سند شماره «" & DocNum & "» يافت نشد.", "توجه")
                        Return False
                    End If

                    Dim DocItemRow As dsPOS.AccDocItemRow = Nothing
                    ' One description is shared by every row this run adds; it names the register
                    ' from the CashName setting.
                    Dim ItemDescription As String = "فروشگاه: بابت فروش صندوق «" & My.MySettings.Default.CashName & "» در شيفت منتهي به ساعت " & Today.ToShortTimeString & " تاريخ " & New PersianDate().Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                    Dim PaymentSellBuy As Decimal = 0
                    Dim mainrw As dsPOS.POSMainRow
                    Dim PayCash As Decimal
                    Dim Paypos As Decimal
                    Dim PayDiscont As Decimal

                    ' Links from an earlier document are cleared, so the loop below links each
                    ' record to this header and to the first item row its lines touch.
                    For Each drv As DataRowView In ds.POSMain.DefaultView
                        mainrw = drv.Row

                        If Not mainrw.IsDocHeaderIDNull Then
                            mainrw.SetDocHeaderIDNull()
                            mainrw.SetDocItemIDNull()

                        End If
                    Next
                    For Each drv As DataRowView In ds.POSDetail.DefaultView
                        Dim dr As dsPOS.POSDetailRow = drv.Row
                        ' A returned line (Status 1) is no part of the sale: the sales screen leaves it out of its sums.
                        If dr.Status = 1 Then Continue For
                        PaymentSellBuy += dr.TotalPrice
                        ' GetMaxRelationID and GetDocItemCount read saved rows only, so within one
                        ' run new rows get the same RelationID and the same ShowOrder value until
                        ' DocSave writes them.
                        Dim RelationID As Integer = GetMaxRelationID(DocHeaderID) + 1
                        Dim r() As dsPOS.AccDocItemRow
                        With dr
                            ' Lines on the same goods account are merged: an item row in ds with
                            ' nonzero Credit and the same four account IDs, including rows loaded
                            ' with the header, gets this total added to its Credit; otherwise a
                            ' new row is added. Two lines of 300 and 200 on one account give one
                            ' row of 500.
                            r = ds.AccDocItem.Select("Credit <> 0 and TotalID=" & .OrderTotalID & " AND ControlID=" & .OrderControlID & " AND DetailID1=" & .OrderDetailID1 & " AND  DetailID2=" & .OrderDetailID2)
                        End With

                        If r.Length > 0 Then
                            DocItemRow = r(0)
                            DocItemRow.Credit += dr.TotalPrice

                        Else
                            Dim acr As AccListRow = Common.GetCorespondAcc(Common.AccountType.Good, dr.OrderTotalID, dr.OrderControlID, dr.OrderDetailID1, dr.OrderDetailID2)
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), acr.TotalID, acr.ControlID, acr.DetailID1, _
                                                                        acr.DetailID2, dr.TotalPrice, 0, ItemDescription, GetDocItemCount(DocNum) + 1, RelationID, _
                                                                        Now(), PublicValues.CurUser.ID, 0, 15, dr.ID, 0)
                        End If

                        ' The links were cleared above and are set only while null, so each record
                        ' keeps the first item row its lines touch.
                        If dr.POSMainRow.IsDocItemIDNull Then
                            dr.POSMainRow.DocItemID = DocItemRow.ID

                        End If
                        If dr.POSMainRow.IsDocHeaderIDNull Then
                            dr.POSMainRow.DocHeaderID = DocHeaderID

                        End If
                    Next

                    PayCash = 0
                    Paypos = 0
                    PayDiscont = 0
                    Dim rw As dsPOS.POSMainRow
                    ' Payment totals come from every record in the POSMain view.
                    For Each drv As DataRowView In ds.POSMain.DefaultView
                        rw = drv.Row


                        PayCash += rw.PayCash
                        Paypos += rw.PayPOS
                        PayDiscont += rw.Discont

                    Next
                    ' Whatever cash and card do not cover becomes the discount, so the rows
                    ' balance: sales 1000, cash 700, card 200 and recorded discount 50 sum to 950,
                    ' so the discount is reset to 1000 - 700 - 200 = 100.
                    If PayCash + Paypos + PayDiscont <> PaymentSellBuy Then
                        PayDiscont = PaymentSellBuy - PayCash - Paypos
                    End If
                    ' A positive discount goes in the second amount column and a negative one,
                    ' sign flipped, in the first; like the cash and card rows, it takes the
                    ' RelationID of the last item row written.
                    If PayDiscont <> 0 Then
                        With SharedData.AppConfig.POS.DiscontAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, IIf(PayDiscont > 0, 0, -PayDiscont), IIf(PayDiscont > 0, PayDiscont, 0), ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If
                    'Line Conditions
                    If PayCash > 0 Then
                        ' Cash and card rows are added only for totals above zero.
                        With SharedData.AppConfig.POS.CashAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, PayCash, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If
                    If Paypos > 0 Then
                        With SharedData.AppConfig.POS.BankPOSAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Paypos, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If

                    If PaymentSellBuy <> PayCash + PayDiscont + Paypos Then
                        DalsaTor.Show("وضعيت پيش بيني نشده بوجود آمده است: سند توليد شده تراز نيست.", "خطا در توليد سند")
                        DocSave(ds, False, True)
                        Return False
                    End If

                    Return DocSave(ds, False, True)

                Catch ex As Exception
                    Common.ReportErrors(ex, "", True)
                    azExceptionShow.Show(ex, "", "")
                    Return False
                End Try


            Case AccConfigurationValues.WarehouseDocGenerationTypes.Detailed
                Try
                    Dim DocHeaderID As Long = AddDocHeader(DocNum, ds)
                    If DocHeaderID <= 0 Then
                        DalsaTor.Show("سند شماره «" & DocNum & "» يافت نشد.", "توجه")
                        Return False
                    End If

                    Dim DocItemRow As dsPOS.AccDocItemRow = Nothing
                    Dim ItemDescription As String = "فروشگاه: بابت فروش صندوق «" & My.MySettings.Default.CashName & "» در شيفت منتهي به ساعت " & Today.ToShortTimeString & " تاريخ " & New PersianDate().Value(SharedData.AppConfig.Company.TarikhShamsi, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
                    Dim PaymentSellBuy As Decimal = 0
                    Dim mainrw As dsPOS.POSMainRow
                    ' Each non-returned line gets its own goods row, and the record's DocItemID
                    ' ends holding the row of its last line.
                    For Each drv As DataRowView In ds.POSDetail.DefaultView
                        Dim dr As dsPOS.POSDetailRow = drv.Row
                        If dr.Status = 1 Then Continue For
                        If Not dr.POSMainRow.IsDocHeaderIDNull Then
                            dr.POSMainRow.SetDocHeaderIDNull()

                        End If
                        PaymentSellBuy += dr.TotalPrice
                        Dim RelationID As Integer = GetMaxRelationID(DocHeaderID) + 1
                        With dr
                            With Common.GetCorespondAcc(Common.AccountType.Good, .OrderTotalID, .OrderControlID, .OrderDetailID1, .OrderDetailID2)
                                DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, dr.TotalPrice, 0, ItemDescription, GetDocItemCount(DocNum) + 1, RelationID, Now(), PublicValues.CurUser.ID, 0, 15, dr.ID, 0)
                                dr.POSMainRow.DocItemID = DocItemRow.ID
                            End With
                        End With
                    Next
                    Dim PayCash As Decimal = 0
                    Dim Paypos As Decimal = 0
                    Dim Paycredit As Decimal = 0
                    For Each drv As DataRowView In ds.POSMain.DefaultView
                        mainrw = drv.Row


                        PayCash += mainrw.PayCash
                        Paypos += mainrw.PayPOS
                        ' Paycredit holds the summed Discont values of the records.
                        Paycredit += mainrw.Discont
                    Next

                    If Paycredit <> 0 Then
                        With SharedData.AppConfig.POS.DiscontAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, IIf(Paycredit > 0, 0, -Paycredit), IIf(Paycredit > 0, Paycredit, 0), ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If

                    'Line Conditions
                    If PayCash > 0 Then
                        With SharedData.AppConfig.POS.CashAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, PayCash, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If

                    If Paypos > 0 Then
                        With SharedData.AppConfig.POS.BankPOSAccount
                            DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Paypos, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, 0, 0)
                        End With

                    End If
                    ' Unlike Grouped, the discount here is the recorded one, so totals can
                    ' disagree: sales of 1000 against cash 700, card 200 and discount 50 fail. A
                    ' message is shown, the rows are still saved through DocSave, and False is
                    ' returned whatever DocSave returns.
                    If PaymentSellBuy <> PayCash + Paycredit + Paypos Then
                        DalsaTor.Show("وضعيت پيش بيني نشده بوجود آمده است: سند توليد شده تراز نيست.", "خطا در توليد سند")
                        DocSave(ds, False, True)
                        Return False
                    End If
                    Return DocSave(ds, False, True)

                Catch ex As Exception
                    Common.ReportErrors(ex, "", True)
                    azExceptionShow.Show(ex, "", "")
                    Return False
                End Try


            Case AccConfigurationValues.WarehouseDocGenerationTypes.Temp2

        End Select


        Return False

    End Function
    ''' <summary>
    ''' Posts one POSCash movement as a pair of rows on DocNum: the Action selects which configured
    ''' accounts are used, and each case first requires both to have a TotalID other than 0. Both
    ''' rows carry Row.Value on opposite sides and share one RelationID, and the first row's ID goes
    ''' to Row.DocItemID. An Action outside these cases adds no rows, but DocSave still runs.
    ''' </summary>
    Public Function CreateArticle(ByVal ds As dsPOS, ByVal DocNum As Long, ByVal Row As dsPOS.POSCashRow) As Boolean
        Try
            Dim DocHeaderID As Long = AddDocHeader(DocNum, ds)
            If DocHeaderID <= 0 Then
                DalsaTor.Show("سند شماره «" & DocNum & "» يافت نشد.", "توجه")
                Return False
            End If
            ' The header ID is stored on the cash row before any item exists, so it stays set even
            ' when a later account check returns False.
            Row.DocHeaderID = DocHeaderID
            Dim DocItemRow As dsPOS.AccDocItemRow = Nothing
            Dim ItemDescription As String = "فروشگاه: بابت " & Row.ActionName
            Select Case CType(Row.Action, POSCash.CashTypes)

                ' Cash added to the register: the cash account takes Value in the second amount
                ' column and the deposit account in the first.
                Case POSCash.CashTypes.CashAdd
                    If SharedData.AppConfig.POS.CashAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.AddAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب واريز به صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.CashAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.AddAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With

                Case POSCash.CashTypes.CashMissed
                    If SharedData.AppConfig.POS.CashAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.MissedAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب كسور از صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.MissedAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.CashAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With

                ' Cash taken out: the withdrawal account takes Value in the second amount column
                ' and the cash account in the first, the reverse of CashAdd.
                Case POSCash.CashTypes.CashOut
                    If SharedData.AppConfig.POS.CashAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.OutAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب برداشت از صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.OutAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.CashAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With

                Case POSCash.CashTypes.PayCash
                    If SharedData.AppConfig.POS.CashAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب صندوق»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.SellAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب فروش»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.CashAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.SellAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With

                Case POSCash.CashTypes.PayCredit
                    If SharedData.AppConfig.POS.BankAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب فروش اعتباري(بانك)»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.OutAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب برداشت از فروش»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.BankAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.SellAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With

                Case POSCash.CashTypes.PayPOS
                    If SharedData.AppConfig.POS.BankPOSAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب كارت بانكي»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    If SharedData.AppConfig.POS.SellAccount.TotalID = 0 Then
                        DalsaTor.Show("لطفاً در بخش «كليات» تنظيمات سيستم فروش فروشگاهي <RED>«حساب فروش»</RED> را مشخص نماييد!")
                        Return False
                    End If
                    With SharedData.AppConfig.POS.BankPOSAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, 0, Row.Value, ItemDescription, GetDocItemCount(DocNum) + 1, GetMaxRelationID(DocHeaderID) + 1, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                        Row.DocItemID = DocItemRow.ID
                    End With
                    With SharedData.AppConfig.POS.SellAccount
                        DocItemRow = ds.AccDocItem.AddAccDocItemRow(ds.AccDocHeader.FindByID(DocHeaderID), .TotalID, .ControlID, .DetailID1, .DetailID2, Row.Value, 0, ItemDescription, GetDocItemCount(DocNum) + 1, DocItemRow.RelationID, Now(), PublicValues.CurUser.ID, 0, 14, Row.ID, 0)
                    End With
            End Select

            ' DocSave is called with UnLock True, so on an owned instance it commits and releases
            ' the transaction.
            Return DocSave(ds, False, True)

        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts items across every header with this number; callers add 1 to get the next ShowOrder.
    ''' </summary>
    Public Function GetDocItemCount(ByVal DocNumber As Long) As Integer
        Dim myCmd As New SqlCommand("SELECT Count(*) FROM AccDocItem WITH(NOLOCK) WHERE HeaderID IN (Select ID from AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNumber & ")", Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try

            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return 0

            Return CType(v, Integer)
        Finally

            CloseConn()

        End Try


    End Function

    ''' <summary>
    ''' An empty AccDocHeader gives Nothing, which converts to 0, so the next number becomes 1.
    ''' </summary>
    Public Function GetDocLastNumber() As Integer
        Return GetDocHeaderLast("Number")
    End Function

    ''' <summary>
    ''' Parameterised lookup that returns -1 when no header has the number; DocSave treats any ID
    ''' above 0 as the number being taken.
    ''' </summary>
    Public Function GetDocIDByNumber(ByVal Number As Integer) As Long
        Dim myCmd As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=@Number", Me.myConnection)
        myCmd.Parameters.AddWithValue("@Number", Number)

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return -1

            Return CType(v, Long)
        Finally
            CloseConn()
        End Try

    End Function

    Public Function GetDocHeaderLast(ByVal Field As String) As Object
        Return GetDocLast("AccDocHeader", Field)
    End Function

    ''' <summary>
    ''' Largest value of Field in Table, found by ordering descending and keeping the first row
    ''' while skipping rows whose ID is 0 or below; Nothing when there is none. Table and Field are
    ''' placed into the SQL as given.
    ''' </summary>
    Public Function GetDocLast(ByVal Table As String, ByVal Field As String) As Object
        Dim myCmd As New SqlCommand("SELECT Top 1 " & Field & " FROM " & Table & " WITH(NOLOCK) WHERE ID > 0 ORDER BY " & Field & " DESC", Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout

        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try

            Dim v As Object = myCmd.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing

            Return v

        Finally

            CloseConn()

        End Try

    End Function
    ''' <summary>
    ''' Finds the header for DocNum, first among rows already in ds, then in the database; a header
    ''' found there is loaded with all its items so new rows can merge with them. Returns its ID, or
    ''' 0 when no document has that number; it never creates a header.
    ''' </summary>
    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As dsPOS) As Long
        Dim myCmd As New SqlCommand("", Me.myConnection)
        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        Dim r() As dsPOS.AccDocHeaderRow

        r = ds.AccDocHeader.Select("Number=" & DocNum)
        If r.Length > 0 Then
            Return r(0).ID
        Else
            If OpenConn() Then
                myCmd.Transaction = LockTrans
            End If
            Try
                myCmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
                Dim PrevCount As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(myCmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                ' Growth of the table shows the query found a row, and the new row is the last
                ' one.
                If ds.AccDocHeader.Count > PrevCount Then
                    myCmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ds.AccDocHeader.Item(ds.AccDocHeader.Count - 1).ID
                    ds.AccDocItem.Load(myCmd.ExecuteReader(), LoadOption.OverwriteChanges)
                    Return ds.AccDocHeader.Item(ds.AccDocHeader.Count - 1).ID
                Else
                    Return 0
                End If
            Finally
                CloseConn()
            End Try
        End If
    End Function
    ''' <summary>
    ''' Highest RelationID among the saved items of this header, or 0 when it has none.
    ''' </summary>
    Public Function GetMaxRelationID(ByVal HeaderID As Long) As Integer
        Dim myCmd As New SqlCommand("SELECT Top 1 RelationID FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & HeaderID & " ORDER BY RelationID DESC", Me.myConnection)

        myCmd.CommandTimeout = myCmd.Connection.ConnectionTimeout
        If OpenConn() Then
            myCmd.Transaction = LockTrans
        End If

        Try
            Dim ob As Object = myCmd.ExecuteScalar()
            If ob Is Nothing OrElse ob Is DBNull.Value Then
                Return 0
            Else
                Return ob
            End If
        Finally
            CloseConn()
        End Try

    End Function
    ''' <summary>
    ''' Saves accounting headers and items together with the POS tables in one transaction. With
    ''' UnLock it first refuses to save while another session holds a lock on any header, then
    ''' commits and releases an owned transaction; without it the transaction stays open. A new
    ''' header whose number is already saved is renumbered and the user is told.
    ''' </summary>
    Public Function DocSave(ByVal ds As dsPOS, ByVal Deleted As Boolean, ByVal UnLock As Boolean) As Boolean
        If ds.AccDocHeader.Count <= 0 Then
            Return False

        End If
        If LockTrans Is Nothing Then
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        ElseIf myConnection.State <> ConnectionState.Open Then
            DalsaTor.Show("ارتباط با بانك اطلاعاتي وجود ندارد", "خطاي داخلي")
            Return False
        End If

        If UnLock Then
            Dim st As String = ""
            Dim stNumbers As String = ""
            Dim LockLevel As Integer = 0
            Dim DocRw As dsPOS.AccDocHeaderRow
            For Each DocRw In ds.AccDocHeader
                ' Each locked header adds its number and a separator to both strings; the trailing
                ' separator is cut off below.
                If IsLocked(DocRw.ID, "AccDocHeader") Then
                    LockLevel += 1
                    st += DocRw.Number & "</B></RED> و <RED><B>"

                    stNumbers += DocRw.Number & " و "
                End If
            Next

            If LockLevel > 0 Then
                ' The separator added to st ends with 11 characters (a space, the conjunction, a
                ' space and the opening tags), so removing 11 leaves the last number followed by
                ' its closing tags; stNumbers loses its 3-character separator the same way,
                ' turning '57 و 58 و ' into '57 و 58'.
                st = st.Substring(0, st.Length - 11)
                stNumbers = stNumbers.Substring(0, stNumbers.Length - 3)
                If LockLevel > 1 Then
                    st = "اشخاص ديگري در حال اصلاح اسناد <RED><B>" & st & " هستند." + vbCrLf + vbCrLf + " براي ذخيره بايد اسناد " & stNumbers & " آزاد شوند."
                Else
                    st = "شخـص ديگري در حال اصلاح سند <RED><B>" & st & " است." + vbCrLf + vbCrLf + "براي ذخيره بايد سند " & stNumbers & " آزاد شود."
                End If

                DalsaTor.Show(st)
                Return False
            End If


        End If


        SharedData.SetConnection(SharedData.daDocHeader, myConnection)
        SharedData.SetConnection(SharedData.daDocItem, myConnection)


        daPOSCash.Connection = myConnection
        daPOSMain.Connection = myConnection
        daPOSDetail.Connection = myConnection

        Common.SetDataAdapterTransaction(SharedData.daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daDocItem, LockTrans)
        daPOSCash.Transaction = LockTrans
        daPOSMain.Transaction = LockTrans
        daPOSDetail.Transaction = LockTrans

        Dim NewDocumentNumber As Integer = -1
        Dim CurDocumentNumber As Integer = 0
        Dim i As Integer
        ' Finds the first Added header; when none is Added the loop ends with i equal to Count,
        ' which the bounds checks below use to skip renumbering.
        For i = 0 To ds.AccDocHeader.Count - 1
            If ds.AccDocHeader.Item(i).RowState = DataRowState.Added Then
                Exit For
            End If
        Next
        If Not Deleted Then
            If i < ds.AccDocHeader.Count AndAlso ds.AccDocHeader.Item(i).RowState = DataRowState.Added Then
                CurDocumentNumber = ds.AccDocHeader.Item(i).Number

            End If
        End If
        Try
            ' Large saves show a wait message, which Finally hides using the same test.
            If ds.AccDocItem.Count > 1000 Then
                WaitMessage.Show("در حال ذخيره سند", "")
            End If

            If Deleted Then
                ' Deletion runs from the most dependent rows to the headers: lines, records, cash
                ' rows, items, then headers.
                daPOSDetail.Update(ds.POSDetail)
                daPOSMain.Update(ds.POSMain)
                daPOSCash.Update(ds.POSCash)
                SharedData.daDocItem.Update(ds.AccDocItem)
                SharedData.daDocHeader.Update(ds.AccDocHeader)
            Else
                If i < ds.AccDocHeader.Count AndAlso ds.AccDocHeader.Item(i).RowState = DataRowState.Added Then
                    ' A number already saved makes the header take the highest saved number plus
                    ' one: with 120 taken and 135 the highest, it becomes 136.
                    If GetDocIDByNumber(CurDocumentNumber) > 0 Then 'Means Saved before For same Number
                        NewDocumentNumber = GetDocLastNumber() + 1
                        ds.AccDocHeader.Item(i).Number = NewDocumentNumber
                    End If

                End If
                ' Saving runs the other way, headers and items first, so the POS rows that point
                ' at them are written after them.
                SharedData.daDocHeader.Update(ds.AccDocHeader)
                SharedData.daDocItem.Update(ds.AccDocItem)

                daPOSCash.Update(ds.POSCash)
                daPOSMain.Update(ds.POSMain)
                daPOSDetail.Update(ds.POSDetail)
            End If
            UpdateRelationTableIDs(ds)
            If UnLock AndAlso TransIsMyOwn Then
                LockTrans.Commit()
            End If

            If Not Deleted Then
                If NewDocumentNumber > 0 Then
                    DalsaTor.Show("سند شماره " & CurDocumentNumber & " قبلاً ذخيره شده بود." & vbCrLf & vbCrLf & " سند جديد شما با شماره «" & NewDocumentNumber & "» ذخيره گرديد." & vbCrLf & vbCrLf & "لطفاً كنترل نماييد تا اطلاعات تكراري يا اشتباه ذخيره نشود.", "شماره تكراري", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            Return True


        Catch exp As SqlClient.SqlException When exp.Number = -2
            Common.ReportErrors(exp, "", True)

            azExceptionShow.Show(exp, "", "سند شماره " & CurDocumentNumber & "توسط فرد ديگري اصلاح شده است." + vbCrLf + "لطفاً جهت انجام اصلاحات لازم، اين مورد را گزارش نماييد.")
            Return False
        Catch exp As Exception
            azExceptionShow.Show(exp, "خطاي ذخيره", "")
            Common.ReportErrors(exp, "", True)
            Return False
        Finally
            If ds.AccDocItem.Count > 1000 Then
                WaitMessage.Hide()
            End If
            ' Only an owned transaction is disposed here, which also rolls it back if it was never
            ' committed.
            If UnLock AndAlso TransIsMyOwn Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
            ' The shared document adapters are handed back to SharedData.SetConnection whatever
            ' the outcome.
            SharedData.SetConnection(SharedData.daDocItem)
            SharedData.SetConnection(SharedData.daDocHeader)


        End Try

    End Function


End Class
