' Reads cash in/out rows from the ViwCashinoutList view into the dsDoc typed dataset, counts and
' sums them, finds their first and last dates, and issues the next number for each cash type. Most
' query methods open the connection with OpenConn and close it with CloseConn, so a connection the
' caller already had open stays open and one opened here is closed again. When the connection was
' already open, their commands join LockTrans, the transaction that FillByID starts and leaves
' open until Clear or Dispose rolls it back. Filters arrive as raw SQL text that is joined into
' the command text.
Imports AccWinData.dsDoc
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports System.Data.SqlClient

Public Class CashInOut
    Implements IDisposable

#Region "initializes lock"
    ''' <summary>
    ''' Transaction started by FillByID and kept open across calls. Other methods attach their
    ''' commands to it only when OpenConn finds the connection already open, and Clear rolls it
    ''' back.
    ''' </summary>
    Private LockTrans As SqlTransaction

    ''' <summary>
    ''' Cleanup runs once. Clear rolls back LockTrans and closes the connection. The connection is
    ''' then disposed only when a constructor without a connection argument created it.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Me.Clear()
                If Me.ConnIsMine Then
                    Me.myConnection.Dispose()
                End If
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Rollback discards any work done under LockTrans. The field is reset to Nothing so later
    ''' calls do not attach commands to a finished transaction. An open connection is closed whoever
    ''' owns it.
    ''' </summary>
    Public Sub Clear()
        If Not LockTrans Is Nothing Then
            Me.LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If Me.myConnection.State = ConnectionState.Open Then
            Me.myConnection.Close()
        End If
    End Sub

    Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted

    ''' <summary>
    ''' Builds its own connection through PublicValues.GetConnection and so owns it, which means
    ''' Dispose will dispose it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ConnIsMine = True
        Me.myConnection = AccWin.AccTools.PublicValues.GetConnection(240)

    End Sub

    Public Sub New(ByVal DataBaseName As String)
        MyBase.New
        ConnIsMine = True
        Me.myConnection = AccWin.AccTools.PublicValues.GetConnection(DataBaseName, 240)
    End Sub

    ''' <summary>
    ''' Uses the caller's connection without taking ownership. Dispose still closes it through Clear
    ''' if it is open, but does not dispose it.
    ''' </summary>
    Public Sub New(ByVal Conn As SqlClient.SqlConnection)
        MyBase.New()
        ConnIsMine = False
        Me.myConnection = Conn
    End Sub

    ''' <summary>
    ''' Setting a new connection leaves ConnIsMine unchanged, so ownership still follows the
    ''' constructor that was used.
    ''' </summary>
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return Me.myConnection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            Me.myConnection = Value
        End Set
    End Property

    ''' <summary>
    ''' Records whether the connection was already open at the last OpenConn call. CloseConn reads
    ''' it so that it closes only a connection OpenConn itself opened.
    ''' </summary>
    Private ConnIsOpen As Boolean

    Dim ConnIsMine As Boolean = False
    Protected disposed As Boolean = False
    Private myConnection As SqlClient.SqlConnection

    ''' <summary>
    ''' Returns True only when the connection was already open, and callers treat that as the signal
    ''' to enlist in LockTrans. When it has to open the connection itself, it returns False and the
    ''' command runs without a transaction.
    ''' </summary>
    Private Function OpenConn() As Boolean
        If Me.Connection.State = ConnectionState.Open Then
            ConnIsOpen = True
            Return True
        Else
            ConnIsOpen = False
            Me.Connection.Open()
            Return False
        End If
    End Function

    Private Sub CloseConn()
        If Not ConnIsOpen Then Me.Connection.Close()
    End Sub

#End Region
#Region "Report"


#Region "GetCount"

    ''' <summary>
    ''' Returns the row count and, through SumValues, the summed Value. Both are zero when the
    ''' reader yields no row, and the sum is also zero when it comes back null.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal CashIn As Boolean, ByVal CashOut As Boolean, Optional ByVal WhereStr As String = Nothing) As Integer
        Dim cmd As New SqlCommand("SELECT Count(*) as Total, CAST(Sum(Value) as DECIMAL) as SumValues " & _
        "FROM ViwCashinoutList WITH(NOLOCK)", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout

        ' The Type filter is added only when a flag is set. For example, CashIn alone with
        ' WhereStr "X=1" gives "X=1 AND Type In(0,1)", and both flags give "Type In(0,1,2)". The
        ' leading 0 lets each flag append ",n" without tracking the first item, and it also counts
        ' Type 0 rows. With neither flag set, no Type filter is added at all.
        If CashIn Or CashOut Then
            If Not WhereStr Is Nothing AndAlso WhereStr.Trim.Length > 0 Then
                WhereStr = WhereStr & " AND "
            Else
                WhereStr = String.Empty
            End If
            WhereStr = WhereStr & "Type In(0"
            If CashIn Then WhereStr = WhereStr & ",1"
            If CashOut Then WhereStr = WhereStr & ",2"
            WhereStr = WhereStr & ")"
        End If

        If Not WhereStr Is Nothing AndAlso WhereStr.Trim.Length > 0 Then
            cmd.CommandText = cmd.CommandText & " Where " & WhereStr
        End If
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            Using Dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            If Dr.Read Then
                ' Sum returns NULL when no rows match, so SumValues falls back to 0.
                If Dr.IsDBNull(1) Then
                    SumValues = 0
                Else
                    SumValues = Dr.GetDecimal(1)
                End If
                If Dr.IsDBNull(0) Then Return 0 Else Return Dr.GetInt32(0)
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
    ''' Counts Types 0, 1 and 2 with no other filter and throws the sum away.
    ''' </summary>
    Public Function GetCount() As Integer
        Dim SumValues As Decimal
        Return Me.GetCount(SumValues, True, True)
    End Function
    Public Function GetCount(ByVal CashIn As Boolean, ByVal CashOut As Boolean) As Integer
        Dim SumValues As Decimal
        Return Me.GetCount(SumValues, CashIn, CashOut)
    End Function

    ''' <summary>
    ''' Compares FormDate for equality with CashDate at midnight. The invariant culture keeps the
    ''' yyyy/MM/dd text fixed whatever the thread culture, and that matches SQL Server style 111.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal CashDate As Date, ByVal CashIn As Boolean, ByVal CashOut As Boolean) As Integer
        Return Me.GetCount(SumValues, CashIn, CashOut, "FormDate= Convert(datetime,'" & CashDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function

    ''' <summary>
    ''' Same as the overload above but with &lt;=, giving totals up to and including midnight at the
    ''' start of CashDate.
    ''' </summary>
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal CashDate As Date, ByVal CashIn As Boolean, ByVal CashOut As Boolean) As Integer
        Return Me.GetCount(SumValues, CashIn, CashOut, "FormDate<= Convert(datetime,'" & CashDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function

#End Region

#Region "Fill"

    ''' <summary>
    ''' Clears only viwCashInOutList before loading. Filter is appended after AND, so it must be a
    ''' non-empty SQL condition.
    ''' </summary>
    Public Sub FillByFilter(ByVal ds As AccWinData.dsDoc, ByVal Filter As String)
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            ds.viwCashInOutList.Clear()
            cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE ID>=0 AND " & Filter
            ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Does not clear the table first, so the found row is added to the rows already there. With a
    ''' primary key, OverwriteChanges replaces a row that has the same key.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Dim cmd As New SqlCommand("", Me.Connection)
        If OpenConn() Then cmd.Transaction = LockTrans
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Try
            cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE ID=" & ID
            ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

#Region "GetNumber"
    ''' <summary>
    ''' Falls back to the current time when the view is empty or the earliest FormDate is null.
    ''' </summary>
    Public Function GetFirstDate() As Date
        Dim cmd As New SqlCommand("SELECT Top 1 FormDate FROM ViwCashinoutList WITH(NOLOCK) ORDER BY FormDate ASC", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            Dim Value As Object = cmd.ExecuteScalar
            If Value Is Nothing OrElse Value Is DBNull.Value Then
                Return Now
            Else
                Return CType(Value, Date)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Mirrors GetFirstDate with descending order, and also returns the current time when no date
    ''' exists.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim cmd As New SqlCommand("SELECT Top 1 FormDate FROM ViwCashinoutList WITH(NOLOCK) ORDER BY FormDate DESC", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            Dim Value As Object = cmd.ExecuteScalar
            If Value Is Nothing OrElse Value Is DBNull.Value Then
                Return Now
            Else
                Return CType(Value, Date)
            End If
        Finally
            CloseConn()
        End Try
    End Function


    ''' <summary>
    ''' Filed is placed as a column expression inside Max. The result is 0 when the view is empty or
    ''' holds only nulls.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim cmd As New SqlCommand("SELECT Max(" & Filed & ") FROM ViwCashinoutList WITH(NOLOCK)", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            Dim Value As Object = cmd.ExecuteScalar
            If Value Is Nothing OrElse Value Is DBNull.Value Then
                Return 0
            Else
                Return CType(Value, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Loads into a fresh dataset and returns all of its view rows as a typed array.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As viwCashInOutListRow()
        Dim ds As New AccWinData.dsDoc
        [Select](WhereStr, ds)
        Return CType(ds.viwCashInOutList.Select, viwCashInOutListRow())
    End Function

    ''' <summary>
    ''' Appends to ds.viwCashInOutList without clearing it, and WhereStr must be a complete SQL
    ''' condition.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As AccWinData.dsDoc)
        Dim cmd As New SqlCommand("SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE " & WhereStr, Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other readers, it drops any earlier LockTrans, reopens the connection and starts
    ''' a fresh ReadCommitted transaction. That transaction stays open after the method returns, so
    ''' later calls on this instance find the connection open and enlist in it until Clear or
    ''' Dispose. The query also returns the row with ID 0 together with the requested one.
    ''' </summary>
    Public Sub FillByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc)
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If Not LockTrans Is Nothing Then
            Me.LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If Me.Connection.State = ConnectionState.Open Then Me.Connection.Close()
        Me.Connection.Open()
        LockTrans = Me.Connection.BeginTransaction(IsolationLevel.ReadCommitted)
        cmd.Transaction = LockTrans
        Try
            ' Clears every table in ds, not only the view table.
            ds.Clear()
            cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE ID=0 or ID=" & ID
            ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
        End Try
    End Sub

#Region "GetInvoice"

    ''' <summary>
    ''' Status 255, the default, means no status filter. The whole dataset is cleared first. With
    ''' LoadDocs set, it also loads every AccDocHeader row and the AccDocItem rows whose FormData
    ''' starts with Cash, plus ID 0.
    ''' </summary>
    Public Sub Fill(ByVal ds As AccWinData.dsDoc, Optional ByVal Status As ChequeStatus = 255, Optional ByVal Filter As String = "", Optional ByVal LoadDocs As Boolean = False)
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            ds.Clear()
            If LoadDocs Then
                If ds.AccDocHeader.Count <= 0 Then
                    cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
                    ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0 OR Left(FormData,4)='Cash'"
                    ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If
            If Status = 255 Then
                If Filter.Trim = String.Empty Then
                    ' Constraints are suspended only for the unfiltered load, so rows that break
                    ' dataset constraints do not fail inside Load. Turning them back on checks the
                    ' rows and can throw at that point.
                    ds.EnforceConstraints = False
                    cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK)"
                    ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    ds.EnforceConstraints = True
                Else
                    cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE " & Filter
                    ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            Else
                Dim StatusStr As String = "Status=" & Status
                ' ChequeStatus.havale widens the condition to "(Status=… OR Status=…)" so that
                ' ChequeStatus.varizShodeh rows match too.
                If Status = ChequeStatus.havale Then
                    StatusStr = "(" & StatusStr & " OR Status=" & AccTypes.ChequeStatus.varizShodeh & ")"
                End If
                If Filter.Trim = String.Empty Then
                    cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE " & StatusStr
                    ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                Else
                    cmd.CommandText = "SELECT * FROM ViwCashinoutList WITH(NOLOCK) WHERE " & Filter & " AND " & StatusStr
                    ds.viwCashInOutList.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Sub

#End Region

#Region "FillChequeList"
    ''' <summary>
    ''' DocItemIDs follows IN directly, so it must be a parenthesized list such as "(3,7)". Returns
    ''' True when at least one of those IDs is in the view.
    ''' </summary>
    Public Function IsDocItemForViwCashinoutList(ByVal DocItemIDs As String) As Boolean
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            cmd.CommandText = "SELECT Count(*) FROM ViwCashinoutList WITH(NOLOCK) WHERE ID in " & DocItemIDs
            Dim Value As Object = cmd.ExecuteScalar
            If Value Is Nothing OrElse Value Is DBNull.Value Then
                Return False
            Else
                Return CType(Value, Integer) > 0
            End If
        Finally
            CloseConn()
        End Try
    End Function
#End Region

#End Region

#Region "AccDoc"
    ''' <summary>
    ''' Returns the ID of the AccDocHeader whose Number is DocNum. It looks in rows already in ds
    ''' first, then loads from the database, and returns 0 when none is found. A database load
    ''' counts only if the row count grew, and the last row is taken as the loaded one.
    ''' </summary>
    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As AccWinData.dsDoc) As Long
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Dim Rs() As AccWinData.dsDoc.AccDocHeaderRow = CType(ds.AccDocHeader.Select("Number=" & DocNum), AccWinData.dsDoc.AccDocHeaderRow())
        If Rs.Length <= 0 Then
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
                Dim Count As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(cmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                If ds.AccDocHeader.Count > Count Then
                    Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                Else
                    Return 0
                End If
            Finally
                CloseConn()
            End Try
        Else
            Return Rs(0).ID
        End If
    End Function

    ''' <summary>
    ''' Takes the text after the last semicolon, so "a;b;42" gives 42 and a string without
    ''' semicolons is parsed whole. A non-numeric part returns Nothing, which is 0 for Long.
    ''' </summary>
    Public Shared Function GetNumber(ByVal value As String) As Long
        Dim Da() As String = value.Split(";"c)
        Dim MyD As Long
        If Long.TryParse(Da(Da.Length - 1), MyD) Then
            Return MyD
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Shared by all instances: the largest number seen so far for CashType 1 and for all other
    ''' types, tied to the server and database named in MaxDatabase.
    ''' </summary>
    Private Shared MaxNumber1 As Integer = 0
    Private Shared MaxNumber2 As Integer = 0
    Private Shared MaxDatabase As String = Nothing

    ''' <summary>
    ''' Reads the largest number stored in FormData of AccDocItem rows whose first five characters
    ''' are 'Cash' plus CashType, and returns it plus one, so 41 gives 42. Returns 1 when nothing
    ''' matches. Only five characters are compared, so a CashType with two digits matches no row.
    ''' The shared maximum stops the result from dropping below an earlier value on the same
    ''' database. It is not incremented here, so two calls without saving return the same number.
    ''' </summary>
    Public Function GetNewNumber(ByVal CashType As Integer) As Long
        Dim cmd As New SqlCommand("", Me.Connection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            cmd.CommandText = "Select max(cast(dbo.GetFormdataItem(FormData, 11) as int)) from AccDocItem with(nolock) where Left(FormData,5) = 'Cash" & CashType & "'"
            Dim Value As Object = cmd.ExecuteScalar
            If Value Is Nothing OrElse Value Is DBNull.Value Then
                Return 1
            Else
                ' Switching to another server or database resets both shared maximums before they
                ' are compared.
                If MaxDatabase <> Me.Connection.DataSource & "|" & Me.Connection.Database Then
                    MaxNumber1 = 0
                    MaxNumber2 = 0
                    MaxDatabase = Me.Connection.DataSource & "|" & Me.Connection.Database
                End If
                ' CashType 1 uses MaxNumber1, and every other value shares MaxNumber2.
                If CashType = 1 Then
                    If MaxNumber1 < CType(Value, Long) Then MaxNumber1 = CLng(Value)
                    Return MaxNumber1 + 1
                Else
                    If MaxNumber2 < CType(Value, Long) Then MaxNumber2 = CLng(Value)
                    Return MaxNumber2 + 1
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Function

#End Region

#End Region
End Class
