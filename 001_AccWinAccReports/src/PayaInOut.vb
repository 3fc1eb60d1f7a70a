' Reads rows of the ViwPayainoutList view into a dsDoc dataset, counts and sums them, finds their
' date bounds, and hands out new numbers for AccDocItem rows whose FormData starts with Paya.
' Every query method except FillByID goes through OpenConn and CloseConn, so a connection that was
' already open stays open and one that was closed is opened only for that one command. FillByID
' starts a transaction in LockTrans and leaves the connection open. Later queries then enlist in
' that transaction and leave the connection open, until Clear or Dispose rolls it back and closes
' it. Callers pass filters as raw SQL condition text.
Imports AccWinData.dsDoc
Imports AccWinData.dsDoc.AccDocHeaderRow
Imports AccWinData.dsDoc.AccDocItemRow
Imports System.Data.SqlClient
Imports AccWin.AccTools.PublicValues
Imports AccWin.AccTools.AccTypes
Imports AccWin.AccTools


Public Class PayaInOut
    Implements IDisposable

    ''' <summary>
    ''' Set only by FillByID and cleared by Clear or the next FillByID; while it is set, queries on
    ''' the still-open connection run inside it.
    ''' </summary>
    Private LockTrans As SqlClient.SqlTransaction
    Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' ConnIsMine decides whether Dispose also disposes the connection. ConnIsOpen records, per
    ''' call, whether OpenConn found the connection already open.
    ''' </summary>
    Dim ConnIsMine As Boolean = False, ConnIsOpen As Boolean
    Protected disposed As Boolean = False
    Private myConnection As SqlClient.SqlConnection

    ' This code added to correctly implement the disposable pattern.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Clear rolls back any pending transaction before an owned connection is disposed; a
        ' caller-supplied connection is only closed, never disposed.
        If Not Me.disposed Then
            If disposing Then
                Clear()
                If ConnIsMine Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    ' This code added to correctly implement the disposable pattern.
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Rollback All changes, dispose transaction, close conn
    ''' </summary>
    Public Sub Clear()
        ' Rolling back rather than committing means nothing done under the FillByID transaction is
        ' kept.
        If Not LockTrans Is Nothing Then
            LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        ' This closes the connection even if it was supplied by the caller and was open
        ' beforehand.
        If myConnection.State = ConnectionState.Open Then myConnection.Close()
    End Sub

    ''' <summary>
    ''' The connections come from GetConnection, and this instance owns them.
    ''' </summary>
    Public Sub New()
        ConnIsMine = True
        myConnection = GetConnection(240)
    End Sub
    Public Sub New(ByVal DataBaseName As String)
        ConnIsMine = True
        myConnection = GetConnection(DataBaseName, 240)
    End Sub
    Public Sub New(ByVal Conn As SqlConnection)
        ConnIsMine = False
        myConnection = Conn
    End Sub
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            ' Replacing the connection does not change ConnIsMine, so Dispose acts on whichever
            ' connection is current.
            myConnection = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True when the connection was already open. Callers use that to attach LockTrans,
    ''' which may be Nothing, and CloseConn then leaves the connection open.
    ''' </summary>
    Private Function OpenConn() As Boolean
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

#Region "Query Part"
    ''' <summary>
    ''' Builds a Type filter from the flags. For example, PayaIn only with WhereStr "X=1" gives "X=1
    ''' AND Type In(0,1)". With neither flag there is no Type filter, and the leading 0 keeps the
    ''' list valid when only one flag is set.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal PayaIn As Boolean, ByVal PayaOut As Boolean, Optional ByVal WhereStr As String = Nothing) As Integer
        ' CAST to DECIMAL with no precision uses SQL Server's default scale of 0, so SumValues
        ' comes back as a whole number.
        Dim Command As New SqlClient.SqlCommand("SELECT Count(*) as Total, CAST(Sum(Value) as DECIMAL) as SumValues FROM ViwPayainoutList WITH(NOLOCK)", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If PayaIn Or PayaOut = True Then
            If WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0 Then WhereStr &= " AND " Else WhereStr = String.Empty
            WhereStr &= "Type In(0"
            If PayaIn Then WhereStr &= ",1"
            If PayaOut Then WhereStr &= ",2"
            WhereStr &= ")"
        End If
        If WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0 Then Command.CommandText &= " Where " & WhereStr

        If OpenConn() Then Command.Transaction = LockTrans
        Try
            Using Red As SqlClient.SqlDataReader = Command.ExecuteReader(CommandBehavior.SingleRow)
            If Red.Read Then
                ' Column 1 is the sum, which is NULL when no rows match; column 0 is the count.
                If Red.IsDBNull(1) Then SumValues = 0 Else SumValues = Red.GetDecimal(1)
                If Red.IsDBNull(0) Then Return 0
                Return Red.GetInt32(0)
            Else
                SumValues = 0
                Return 0
            End If
            End Using
        Finally
            CloseConn()
        End Try
    End Function
    Public Function GetCount() As Integer
        Dim Dummy As Decimal
        Return GetCount(Dummy, True, True)
    End Function
    Public Function GetCount(ByVal PayaIn As Boolean, ByVal PayaOut As Boolean) As Integer
        Dim Dummy As Decimal
        Return GetCount(Dummy, PayaIn, PayaOut)
    End Function
    Public Function GetCount(ByRef SumValues As Decimal, ByVal PayaDate As Date, ByVal PayaIn As Boolean, ByVal PayaOut As Boolean) As Integer
        ' The invariant culture always writes yyyy/MM/dd with Gregorian digits, which matches SQL
        ' Server style 111 whatever the current culture is.
        Return GetCount(SumValues, PayaIn, PayaOut, "FormDate= Convert(datetime,'" & PayaDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal PayaDate As Date, ByVal PayaIn As Boolean, ByVal PayaOut As Boolean) As Integer
        ' Same as the date overload, but it counts everything on or before the date, giving a
        ' running total.
        Return GetCount(SumValues, PayaIn, PayaOut, "FormDate<= Convert(datetime,'" & PayaDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function

    Public Sub FillByFilter(ByVal ds As AccWinData.dsDoc, ByVal Filter As String)
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            ' Only the list table is cleared here. The filter must be a non-empty condition,
            ' because it follows a fixed "AND".
            ds.viwPayaInOutList.Clear()
            Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE ID>=0 AND " & Filter
            ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    Public Sub FindByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Dim Command As New SqlCommand("", Connection)
        If OpenConn() Then Command.Transaction = LockTrans
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Try
            ' The table is not cleared first, so the loaded row is merged with whatever the table
            ' already holds.
            Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE ID=" & ID
            ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    Public Function GetFirstDate() As Date
        Dim Command As New SqlClient.SqlCommand("SELECT Top 1 FormDate FROM ViwPayainoutList WITH(NOLOCK) ORDER BY FormDate ASC", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            Dim ResultObj As Object = Command.ExecuteScalar
            ' An empty view gives the current time, not a sentinel, so callers cannot tell "no
            ' rows" from a real date.
            If ResultObj Is Nothing OrElse ResultObj Is DBNull.Value Then Return Now
            Return ResultObj
        Finally
            CloseConn()
        End Try
    End Function
    Public Function GetLastDate() As Date
        Dim Command As New SqlClient.SqlCommand("SELECT Top 1 FormDate FROM ViwPayainoutList WITH(NOLOCK) ORDER BY FormDate DESC", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            Dim ResultObj As Object = Command.ExecuteScalar
            If ResultObj Is Nothing OrElse ResultObj Is DBNull.Value Then Return Now
            Return ResultObj
        Finally
            CloseConn()
        End Try
    End Function
    Private Function GetMax(ByVal Filed As String) As Integer
        ' The column name is inserted as SQL text. A NULL maximum from an empty view becomes 0.
        Dim Command As New SqlClient.SqlCommand("SELECT Max(" & Filed & ") FROM ViwPayainoutList WITH(NOLOCK)", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            Dim ResultObj As Object = Command.ExecuteScalar
            If ResultObj Is Nothing OrElse ResultObj Is DBNull.Value Then Return 0
            Return CType(ResultObj, Integer)
        Finally
            CloseConn()
        End Try
    End Function
    Public Overloads Function [Select](ByVal WhereStr As String) As AccWinData.dsDoc.viwPayaInOutListRow()
        Dim ds As New AccWinData.dsDoc
        [Select](WhereStr, ds)
        ' Returns every row of a fresh dataset, so only the rows loaded by this query appear.
        Return ds.viwPayaInOutList.Select
    End Function

    ''' <summary>
    ''' Loads into the caller's dataset without clearing it, so results accumulate across calls.
    ''' </summary>
    Public Overloads Sub [Select](ByVal WhereStr As String, ByVal ds As AccWinData.dsDoc)
        Dim Command As New SqlClient.SqlCommand("SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE " & WhereStr, Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    Public Sub FillByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        ' Any earlier transaction is rolled back, and the connection is reopened so the new
        ' transaction starts on a fresh open.
        If Not LockTrans Is Nothing Then
            LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If Connection.State = ConnectionState.Open Then Connection.Close()
        Connection.Open()
        LockTrans = Connection.BeginTransaction(MyIsolation)

        Command.Transaction = LockTrans
        Try
            ds.Clear()
            ' The ID=0 row is loaded along with the requested one. The connection and transaction
            ' stay open after this, because the Finally block does nothing.
            Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE ID=0 or ID=" & ID
            ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
        End Try
    End Sub

    Public Sub Fill(ByVal ds As AccWinData.dsDoc, Optional ByVal Status As ChequeStatus = 255, Optional ByVal Filter As String = "", Optional ByVal LoadDocs As Boolean = False)
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            ' Clearing all tables first means the header-count check below passes whenever
            ' LoadDocs is True.
            ds.Clear()

            If LoadDocs AndAlso ds.AccDocHeader.Count <= 0 Then
                Command.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
                ds.AccDocHeader.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
                ' Only items with ID 0 or FormData beginning with "Paya" are loaded, next to all
                ' headers.
                Command.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0 OR Left(FormData,4)='Paya'"
                ds.AccDocItem.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
            End If

            ' 255 means no status filter.
            If Status = 255 Then
                If Filter.Trim = String.Empty Then
                    ' Constraints are off during the unfiltered load. Turning them back on throws
                    ' a ConstraintException if the loaded rows break any dataset constraint.
                    ds.EnforceConstraints = False
                    Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK)"
                    ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
                    ds.EnforceConstraints = True
                Else
                    Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE " & Filter
                    ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            Else
                Dim StatusStr As String = "Status=" & Status
                ' Status 0 also takes returned cheques. For example, Status 0 with Filter "Type=1"
                ' gives "Type=1 AND (Status=0 OR Status=n)", where n is the numeric value of
                ' ChequeStatus.ReturnedCheque.
                If Status = 0 Then StatusStr = "(" & StatusStr & " OR Status=" & ChequeStatus.ReturnedCheque & ")"
                If Filter.Trim = String.Empty Then
                    Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE " & StatusStr
                    ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
                Else
                    Command.CommandText = "SELECT * FROM ViwPayainoutList WITH(NOLOCK) WHERE " & Filter & " AND " & StatusStr
                    ds.viwPayaInOutList.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Sub

    Public Function [IsDocItemForViwPayainoutList](ByVal DocItemIDs As String) As Boolean
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            ' DocItemIDs must already be a parenthesised SQL list such as "(3,7)".
            Command.CommandText = "SELECT Count(*) FROM ViwPayainoutList WITH(NOLOCK) WHERE ID in " & DocItemIDs
            Dim ResultObj As Object = Command.ExecuteScalar
            If ResultObj Is Nothing OrElse ResultObj Is DBNull.Value Then Return False
            Return CInt(ResultObj) > 0
        Finally
            CloseConn()
        End Try
    End Function
#End Region

#Region "Addition"
    Public Function [AddDocHeader](ByVal DocNum As Long, ByVal ds As AccWinData.dsDoc) As Long
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        ' The local dataset is checked first, so a header already loaded is returned without a
        ' database query.
        Dim rows() As AccDocHeaderRow = ds.AccDocHeader.Select("Number=" & DocNum)
        If rows.Length > 0 Then Return rows(0).ID
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            Command.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & CStr(DocNum)
            Dim Old As Integer = ds.AccDocHeader.Count
            ds.AccDocHeader.Load(Command.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
            ' The ID is taken from the last row only when the load added a row. If no header has
            ' that Number, the result is 0.
            If ds.AccDocHeader.Count > Old Then
                Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
            Else
                Return 0
            End If
        Finally
            CloseConn()
        End Try
    End Function
#End Region

    Public Shared Function [GetNumber](ByVal value As String) As Long
        ' Takes the text after the last semicolon. "a;b;42" gives 42, while "a;b;" or non-numeric
        ' text gives 0.
        Dim Nums() As String = value.Split(";")
        Dim Ret As Long
        If Long.TryParse(Nums(Nums.Length - 1), Ret) Then
            Return Ret
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Shared by all instances and all threads. The counters only rise to the database maximum and
    ''' never advance on their own.
    ''' </summary>
    Private Shared MaxNumber1 As Integer = 0, MaxNumber2 As Integer = 0
    Public Function GetNewNumber(PayaType As Integer) As Long
        Dim Command As New SqlClient.SqlCommand("", Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        If OpenConn() Then Command.Transaction = LockTrans
        Try
            ' PayaType is appended to "Paya" to match the first five FormData characters. The
            ' number read is item 11 as returned by dbo.GetFormdataItem.
            Command.CommandText = "Select max(cast(dbo.GetFormdataItem(FormData, 11) as int)) from AccDocItem with(nolock) where Left(FormData,5) = 'Paya" & PayaType & "'"
            Dim ResultObj As Object = Command.ExecuteScalar
            ' When no item matches, this returns 1 without consulting the shared counters.
            If ResultObj Is Nothing OrElse ResultObj Is DBNull.Value Then Return 1
            If PayaType = 1 Then
                ' Type 1 uses MaxNumber1 and every other type uses MaxNumber2. For example, a
                ' database maximum of 41 with MaxNumber1 at 0 sets MaxNumber1 to 41 and returns
                ' 42.
                If MaxNumber1 < CLng(ResultObj) Then MaxNumber1 = CInt(CLng(ResultObj))
                Return MaxNumber1 + 1
            Else
                If MaxNumber2 < CLng(ResultObj) Then MaxNumber2 = CInt(CLng(ResultObj))
                Return MaxNumber2 + 1
            End If
        Finally
            CloseConn()
        End Try
    End Function

End Class
