' Reads and saves incoming cheques in AccChequeIn and its AccChequeInCredit and AccChequeInOwner
' child tables, loading them into a dsDoc dataset and writing them back through the shared
' adapters in SharedData. Query methods pair OpenConn with CloseConn in a Finally, so they only
' close a connection they opened themselves, and they attach LockTrans whenever the connection was
' already open. FillByID begins an edit session: it opens a transaction in LockTrans and writes
' the loaded cheque under it, so the row stays write-locked until Save commits or Clear, Dispose
' or a later FillByID rolls back. IsLocked, run on another connection, detects that lock by
' comparing a READPAST read with a NOLOCK read.
Imports AccWinData
Imports AccWin.AccTools
Imports DorraTia
Imports System.Data.SqlClient

Public Class ChequeIn
    Implements IDisposable

    ''' <summary>
    ''' Transaction opened by FillByID or Save and shared by every command while the connection
    ''' stays open; Nothing outside an edit session.
    ''' </summary>
    Private LockTrans As SqlTransaction = Nothing
    ''' <summary>
    ''' Isolation level for every transaction this class begins.
    ''' </summary>
    Private Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' True only when a constructor obtained the connection itself; Dispose disposes the connection
    ''' only in that case, while a connection handed in stays with the caller.
    ''' </summary>
    Private ConnIsMine As Boolean = False
    Protected disposed As Boolean = False
    ''' <summary>
    ''' When disposing, Clear runs first so an open transaction is rolled back and the connection is
    ''' closed before an owned connection is disposed; the flag is set on every call, so later calls
    ''' do nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Clear()
                If ConnIsMine Then Me.myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Rolls back any uncommitted edit session, including the description write made by FillByID,
    ''' which releases its row locks, and then closes the connection whoever owns it. The rollback
    ''' must come before the close, since the transaction belongs to that connection.
    ''' </summary>
    Public Sub Clear()
        If LockTrans IsNot Nothing Then
            LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If Me.myConnection.State = ConnectionState.Open Then
            Me.myConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' The connection comes from PublicValues.GetConnection and is owned by this instance.
    ''' </summary>
    Public Sub New()
        ConnIsMine = True
        myConnection = PublicValues.GetConnection(240)
    End Sub

    Public Sub New(ByVal DataBaseName As String)
        ConnIsMine = True
        myConnection = PublicValues.GetConnection(DataBaseName, 240)
    End Sub

    ''' <summary>
    ''' A supplied connection is not disposed here, but Clear, Dispose, FillByID and Save still open
    ''' and close it.
    ''' </summary>
    Public Sub New(ByVal Conn As SqlConnection)
        ConnIsMine = False
        myConnection = Conn
    End Sub

    Private myConnection As SqlConnection
    ''' <summary>
    ''' The setter swaps the connection without changing ConnIsMine, so Dispose treats the new
    ''' connection as the constructor's choice.
    ''' </summary>
    Public Property Connection() As SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal value As SqlConnection)
            myConnection = value
        End Set
    End Property
    ''' <summary>
    ''' Set by the latest OpenConn call and read by CloseConn; one field shared by all methods, so
    ''' each OpenConn/CloseConn pair must complete before the next begins.
    ''' </summary>
    Private ConnIsOpen As Boolean
    ''' <summary>
    ''' Returns True when the connection was already open, which is the only case where a
    ''' transaction in LockTrans can be active on it, so callers then set the command's transaction;
    ''' returns False after opening it here.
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
    ''' <summary>
    ''' Closes only a connection the last OpenConn opened, so a connection left open by the caller
    ''' or by an edit session stays open.
    ''' </summary>
    Private Sub CloseConn()
        If ConnIsOpen = False Then Me.Connection.Close()
    End Sub

    ''' <summary>
    ''' Returns the number of matching cheques and puts the sum of ChequeValue into SumValues.
    ''' WhereStr is appended as raw SQL after WHERE. The CAST names no precision or scale, so SQL
    ''' Server returns DECIMAL(18,0).
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        Dim Cmd As New SqlCommand("SELECT Count(*) as Total, CAST(Sum(ChequeValue) as DECIMAL) as SumValues FROM AccChequeIn WITH(NOLOCK)", Connection)
        ' Both timeouts are in seconds, so a query may run as long as a connection attempt is
        ' allowed to take.
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        ' A Nothing, empty or all-blank WhereStr leaves the query unfiltered.
        If WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0 Then Cmd.CommandText &= " Where " & WhereStr
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Using rdr As SqlDataReader = Cmd.ExecuteReader(CommandBehavior.SingleRow)
            ' An aggregate query without GROUP BY returns one row even when nothing matches; in
            ' that case Sum is NULL, which the IsDBNull check turns into 0, and Count(*) gives 0.
            If rdr.Read Then
                If rdr.IsDBNull(1) Then
                    SumValues = 0
                Else
                    SumValues = rdr.GetDecimal(1)
                End If
                If rdr.IsDBNull(0) Then
                    Return 0
                Else
                    Return rdr.GetInt32(0)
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
    ''' Count of every cheque; the sum is computed and then discarded.
    ''' </summary>
    Public Function GetCount() As Integer
        Dim Empty As Decimal
        Return GetCount(Empty)
    End Function
    ''' <summary>
    ''' Matches one cheque date. The date is written as yyyy/MM/dd under the en-US culture, so
    ''' digits and separators stay Latin whatever the current culture is, and SQL Convert style 111
    ''' reads that same layout back as midnight of that day. With UnCashed True, only rows with
    ''' Status 0 are counted.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal ChequeDate As Date, Optional ByVal UnCashed As Boolean = False) As Integer
        If UnCashed = False Then Return GetCount(SumValues, "ChequeDate= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.GetCultureInfo("en-us", "en")) & "', 111)") _
        Else Return GetCount(SumValues, "ChequeDate= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.GetCultureInfo("en-us", "en")) & "', 111) AND Status=" & 0)
    End Function
    ''' <summary>
    ''' Same as the overload above but matches cheque dates on or before the given day, so it gives
    ''' a running total up to that date.
    ''' </summary>
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal ChequeDate As Date, Optional ByVal UnCashed As Boolean = False) As Integer
        If UnCashed = False Then Return GetCount(SumValues, "ChequeDate<= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.GetCultureInfo("en-us", "en")) & "', 111)") _
        Else Return GetCount(SumValues, "ChequeDate<= Convert(datetime,'" & ChequeDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.GetCultureInfo("en-us", "en")) & "', 111) AND Status=" & 0)
    End Function

    ''' <summary>
    ''' Replaces only the AccChequeIn table with the rows that have a non-negative ID and match
    ''' Filter. Filter is joined with AND and cannot be empty; the other tables keep their rows.
    ''' </summary>
    Public Sub FillByFilter(ByVal ds As dsDoc, ByVal Filter As String)
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            ds.AccChequeIn.Clear()
            Cmd.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE ID>=0 AND " & Filter
            ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
#Region "Fill Cheque In and Related Parameters"
    ''' <summary>
    ''' Does not clear the table first. The loaded row is merged, and LoadOption.OverwriteChanges
    ''' replaces both current and original values of any row already present with the same key.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As dsDoc)
        Dim Cmd As New SqlCommand("", Connection)
        If OpenConn() Then Cmd.Transaction = LockTrans
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Try
            Cmd.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE ID=" & ID
            ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Writes pending AccChequeIn changes only. The adapter is pointed at this connection for the
    ''' call and reset afterwards with the one-argument SetConnection; it joins LockTrans only when
    ''' the connection was already open.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As dsDoc)
        If OpenConn() Then Common.SetDataAdapterTransaction(SharedData.daChequeIn, LockTrans)
        SharedData.SetConnection(SharedData.daChequeIn, Me.myConnection)
        Try
            SharedData.daChequeIn.Update(ds.AccChequeIn)
        Finally
            SharedData.SetConnection(SharedData.daChequeIn)
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Earliest cheque date across AccChequeIn and AccChequeFree: each query returns the first date
    ''' in its table, or nothing when the table is empty. If both tables are empty the result is
    ''' Now; if one is empty the other's date is returned.
    ''' </summary>
    Public Function GetFirstDate() As Date
        Dim Cmd As New SqlCommand("SELECT Top 1 ChequeDate FROM AccChequeIn WITH(NOLOCK) ORDER BY ChequeDate ASC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Dim DateObj1, DateObj2 As Object
            DateObj1 = Cmd.ExecuteScalar
            Cmd.CommandText = "SELECT Top 1 ChequeDate FROM AccChequeFree WITH(NOLOCK) ORDER BY ChequeDate ASC"
            DateObj2 = Cmd.ExecuteScalar
            If DateObj1 Is Nothing OrElse DateObj1 Is DBNull.Value Then
                If DateObj2 Is Nothing OrElse DateObj2 Is DBNull.Value Then Return Now
                Return DateObj2
            End If
            If DateObj2 Is Nothing OrElse DateObj2 Is DBNull.Value Then
                Return DateObj1
            End If
            ' A positive day difference means the AccChequeIn date is on an earlier day, so it
            ' wins; on the same day or a later one, the AccChequeFree value is returned.
            If DateDiff(DateInterval.Day, DateObj1.date, DateObj2.date) > 0 Then
                Return DateObj1
            Else : Return DateObj2
            End If
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Latest cheque date across AccChequeIn and AccChequeFree, falling back to Now when both
    ''' tables are empty, in the same way as GetFirstDate.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim Cmd As New SqlCommand("SELECT Top 1 ChequeDate FROM AccChequeIn WITH(NOLOCK) ORDER BY ChequeDate DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Dim DateObj1, DateObj2 As Object
            DateObj1 = Cmd.ExecuteScalar
            Cmd.CommandText = "SELECT Top 1 ChequeDate FROM AccChequeFree WITH(NOLOCK) ORDER BY ChequeDate DESC"
            DateObj2 = Cmd.ExecuteScalar
            If DateObj1 Is Nothing OrElse DateObj1 Is DBNull.Value Then
                If DateObj2 Is Nothing OrElse DateObj2 Is DBNull.Value Then Return Now
                Return DateObj2
            End If
            If DateObj2 Is Nothing OrElse DateObj2 Is DBNull.Value Then
                Return DateObj1
            End If
            ' A positive difference means the AccChequeFree date falls on a later day; when both
            ' fall on the same day, the AccChequeIn value is returned.
            If DateDiff(DateInterval.Day, DateObj1.date, DateObj2.date) > 0 Then
                Return DateObj2
            Else : Return DateObj1
            End If
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Maximum of the named column, inserted into the SQL as given; 0 when the table has no
    ''' non-null values.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim Cmd As New SqlCommand("SELECT Max(" & Filed & ") FROM AccChequeIn WITH(NOLOCK)", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Dim Obj As Object = Cmd.ExecuteScalar()
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then Return 0
            Return CType(Obj, Integer)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' ExecuteScalar reads only the first column of the first row, so the descending order yields
    ''' the ID of the cheque with the largest Number below the one given. For example, with Numbers
    ''' 5, 7 and 9 and Number 8, it returns the ID of the row numbered 7; it returns -1 when there
    ''' is none.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Long) As Long
        Dim Cmd As New SqlCommand("SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE Number <" & Number & " ORDER BY Number DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Dim Obj As Object = Cmd.ExecuteScalar()
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then Return -1
            Return CType(Obj, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Mirror of GetPrevNumberID: the ID of the smallest Number above the one given, or -1 at the
    ''' end.
    ''' </summary>
    Public Function GetNextNumberID(ByVal Number As Long) As Long
        Dim Cmd As New SqlCommand("SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE Number >" & Number & " ORDER BY Number ASC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Dim Obj As Object = Cmd.ExecuteScalar()
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then Return -1
            Return CType(Obj, Long)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' READPAST skips rows that another transaction has locked. The ID is therefore absent from the
    ''' first read but found by the NOLOCK read only when the row exists and is locked, which gives
    ''' True. A missing row gives False, and so does a row that can be read normally.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long) As Boolean
        Dim Cmd As New SqlCommand("", Connection), Obj As Object
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Cmd.CommandText = "SELECT ID FROM AccChequeIn WITH(READPAST) WHERE ID=" & ID
            Obj = Cmd.ExecuteScalar
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then
                Cmd.CommandText = "SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE ID=" & ID
                Obj = Cmd.ExecuteScalar
                If Obj Is Nothing OrElse Obj Is DBNull.Value Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return False
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Most recently updated cheque, loaded into a new standalone table, or Nothing when
    ''' AccChequeIn is empty.
    ''' </summary>
    Public Function GetLastCheque() As dsDoc.AccChequeInRow
        Dim Cmd As New SqlCommand("SELECT TOP 1 * FROM AccChequeIn WITH(NOLOCK) ORDER BY UpdateDate DESC", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Dim dsTemp As New dsDoc.AccChequeInDataTable
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            dsTemp.Load(Cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
            If dsTemp.Count > 0 Then Return dsTemp(0) Else Return Nothing
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Builds a new dsDoc on every call and returns all AccChequeIn rows it loaded as an array.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As dsDoc.AccChequeInRow()
        Dim ds As New dsDoc
        [Select](WhereStr, ds)
        Return ds.AccChequeIn.Select()
    End Function

    ''' <summary>
    ''' WhereStr is required and is appended as raw SQL; rows are merged into the dsDoc passed in,
    ''' which is not cleared.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As dsDoc)
        Dim Cmd As New SqlCommand("SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE " & WhereStr, Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Starts an edit session for one cheque. Any earlier session is rolled back, and the
    ''' connection is closed and reopened even when the caller opened it. The new transaction stays
    ''' open after return, for Save to commit or Clear to roll back.
    ''' </summary>
    Public Sub FillByID(ByVal ID As Long, ByVal ds As dsDoc)
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If LockTrans IsNot Nothing Then
            LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If Connection.State = ConnectionState.Open Then
            Connection.Close()
        End If
        Connection.Open()
        LockTrans = Connection.BeginTransaction(MyIsolation)
        Cmd.Transaction = LockTrans
        Try
            ' Empties every table of the dataset before loading; each query also brings in the
            ' rows whose ID is 0.
            ds.Clear()
            'Fill ChequeIn
            Cmd.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE ID=0 or ID=" & ID
            ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
            'Fill Cheque Credit
            Cmd.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ID=0 OR ChequeInID = " & ID
            ds.AccChequeInCredit.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
            'Fill Cheque Owner
            Cmd.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ID=0 OR ChequeInID = " & ID
            ds.AccChequeInOwner.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)

            Common.SetDataAdapterTransaction(SharedData.daChequeIn, LockTrans)
            SharedData.SetConnection(SharedData.daChequeIn, Me.myConnection)
            ' Toggles a trailing space on the first cheque row's Description, so the row always
            ' differs from its loaded value and the adapter issues a real UPDATE inside LockTrans.
            ' That write lock holds the row until the transaction ends, which lets IsLocked on
            ' other connections see it as being edited. Trim also strips leading blanks.
            If ds.AccChequeIn.Count > 0 Then
                Try
                    If ds.AccChequeIn(0).Description.EndsWith(" ") Then
                        ds.AccChequeIn(0).Description = ds.AccChequeIn(0).Description.Trim
                    Else : ds.AccChequeIn(0).Description &= " "
                    End If
                    SharedData.daChequeIn.Update(ds.AccChequeIn)
                Finally
                    SharedData.SetConnection(SharedData.daChequeIn)
                End Try
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Loads cheques with their credit and owner rows. By default the whole dataset is cleared
    ''' first; with Clear False, rows are merged in. Filter, when not blank, is raw SQL applied to
    ''' AccChequeIn, and its child tables are loaded through the same filter as a subquery.
    ''' </summary>
    Public Sub Fill(ByVal ds As dsDoc, Optional ByVal Status As AccTypes.ChequeStatus = AccTypes.ChequeStatus.All, Optional ByVal Filter As String = "", Optional ByVal LoadDocs As Boolean = False, Optional ByVal Clear As Boolean = True)
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            If Clear Then ds.Clear()
            ' Document headers and items are fetched only while AccDocHeader is empty, so repeated
            ' calls with Clear False reuse them. Items are limited to two fixed description
            ' patterns plus the row with ID 0.
            If LoadDocs Then
                If ds.AccDocHeader.Count <= 0 Then
                    Cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
                    ds.AccDocHeader.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    Cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE Description Like N'%چك%' OR Description Like N'%در جریان وصول%' OR ID=0"
                    ds.AccDocItem.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If
            If Status = AccTypes.ChequeStatus.All Then
                If Filter.Trim = String.Empty Then
                    ' Constraints are off while the three full tables load, so their order cannot
                    ' trip relations; turning them back on revalidates everything and throws if
                    ' any row breaks a constraint.
                    ds.EnforceConstraints = False
                    'Fill ChequeIn
                    Cmd.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK)"
                    ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Credit
                    Cmd.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK)"
                    ds.AccChequeInCredit.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Owner
                    Cmd.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK)"
                    ds.AccChequeInOwner.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    ds.EnforceConstraints = True
                Else
                    'Fill ChequeIn
                    Cmd.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE " & Filter
                    ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Credit
                    Cmd.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE " & Filter & ")"
                    ds.AccChequeInCredit.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Owner
                    Cmd.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE " & Filter & ")"
                    ds.AccChequeInOwner.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            Else
                ' Status is written as its numeric value; Register also takes in
                ' RegisterUnConfirm, giving a parenthesised OR clause so that it joins safely with
                ' AND.
                Dim eStatus As String = "Status=" & Status.ToString("d")
                If Status = AccTypes.ChequeStatus.Register Then eStatus = "(" & eStatus & " OR Status=" & AccTypes.ChequeStatus.RegisterUnConfirm.ToString("d") & ")"
                If Filter.Trim = String.Empty Then
                    'Fill ChequeIn
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE {0}", eStatus)
                    ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Credit
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE {0})", eStatus)
                    ds.AccChequeInCredit.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Owner
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE {0})", eStatus)
                    ds.AccChequeInOwner.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                Else
                    'Fill ChequeIn
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE {0} AND {1}", Filter, eStatus)
                    ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    ' Also loads the parent cheques of the matching rows (ParentID greater than
                    ' 0), whatever their own status or filter match. Credit and owner rows are
                    ' selected only for the matching cheques, since the second part of the union
                    ' picks IDs already picked by the first.
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE ID in (SELECT ParentID FROM AccChequeIn WITH(NOLOCK) WHERE ParentID>0 AND {0} AND {1})", Filter, eStatus)
                    ds.AccChequeIn.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Credit
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE {0} AND {1} union SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE ParentID>0 AND {2} AND {3})", Filter, eStatus, Filter, eStatus)
                    ds.AccChequeInCredit.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    'Fill Cheque Owner
                    Cmd.CommandText = String.Format("SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID in (SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE {0} AND {1} union SELECT ID FROM AccChequeIn WITH(NOLOCK) WHERE ParentID>0 AND {2} AND {3})", Filter, eStatus, Filter, eStatus)
                    ds.AccChequeInOwner.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Builds ds.ChequeList from ViewChequeFreeReport rows whose CashDocItemID is 1, plus the
    ''' optional raw Filter. Constraints are switched off and are not switched back on here. Holding
    ''' Shift while this runs drops rows whose debit account is not found or is not Real.
    ''' </summary>
    Public Sub FillChequeFree(ByVal ds As dsDoc, Optional ByVal Filter As String = "", Optional Status As AccTypes.ChequeStatus = AccTypes.ChequeStatus.All)
        Dim Cmd As New SqlCommand("SELECT * FROM ViewChequeFreeReport WITH(NOLOCK) WHERE CashDocItemID=1", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            ds.EnforceConstraints = False
            ds.ChequeList.Clear()
            Dim dsTemp As New dsReports.AccChequeReportDataTable
            Dim t As Long = Now.Ticks
            If Filter.Trim <> "" Then Cmd.CommandText &= " AND " & Filter
            dsTemp.Load(Cmd.ExecuteReader, LoadOption.OverwriteChanges)
            dsTemp.DefaultView.Sort = String.Empty
            Dim i = 0 'Remove Dupkicate Chques and cashed lists
            If My.Computer.Keyboard.ShiftKeyDown Then
                ' Delete marks the row Deleted, and the default view shows only current rows, so a
                ' deleted row leaves the view and i already points at the next row; i advances
                ' only for rows that are kept.
                While i < dsTemp.DefaultView.Count
                    Dim row As dsReports.AccChequeReportRow = dsTemp.DefaultView(i).Row
                    With row
                        Dim acc = SharedData.FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                        If acc IsNot Nothing AndAlso acc.Type = AccTypes.AccListType.Real Then
                            i += 1
                        Else : row.Delete()
                        End If
                    End With
                End While
            End If
            ' Sorting puts a cheque and its cashing entry next to each other, so only adjacent
            ' rows are compared.
            dsTemp.DefaultView.Sort = "ChequeDate, ChequeNo, ID"
            i = 0
            While i < dsTemp.DefaultView.Count
                Dim row As dsReports.AccChequeReportRow = dsTemp.DefaultView(i).Row, nextrow As dsReports.AccChequeReportRow = Nothing
                i += 1
                If i < dsTemp.DefaultView.Count Then
                    nextrow = dsTemp.DefaultView(i).Row
                    ' When two neighbours match on Persian date, number and value, the second is
                    ' taken as the cashing entry. Its document item, number, description and debit
                    ' account become the first row's cash and credit fields, the first row is
                    ' marked Passed, and the second is deleted, leaving i on the row after it. For
                    ' example, with A, B, C and D where A matches B, A absorbs B and C is next
                    ' compared with D.
                    If row.ChequeDatePer = nextrow.ChequeDatePer AndAlso row.ChequeNo = nextrow.ChequeNo AndAlso row.ChequeValue = nextrow.ChequeValue Then
                        row.CashDocItemID = nextrow.DocItemID
                        row.CashDocNumber = nextrow.DocNumber
                        row.CashItemDescription = nextrow.ItemDescription
                        row.CreditTotalID = nextrow.DebitTotalID
                        row.CreditControlID = nextrow.DebitControlID
                        row.CreditDetailID1 = nextrow.DebitDetailID1
                        row.CreditDetailID2 = nextrow.DebitDetailID2
                        row.Status = CShort(AccTypes.ChequeStatus.Passed)
                        nextrow.Delete()
                    End If
                End If
                With row
                    Dim acc = SharedData.FindAccListRow(.DebitTotalID, .DebitControlID, .DebitDetailID1, .DebitDetailID2, True, False)
                    ' Each surviving row becomes one ChequeList row whose ID is the report ID plus
                    ' a fixed offset; its title is the debit account's title, or empty when the
                    ' account is not found.
                    Dim newrow = ds.ChequeList.AddChequeListRow(row.ID + 10000000, row.DebitTotalID, row.DebitControlID, .DebitDetailID1, .DebitDetailID2, row.CreditTotalID, row.CreditControlID, .CreditDetailID1, .CreditDetailID2, 0, 0, 0, 0, If(acc IsNot Nothing, acc.Title, ""), "", "", row.ChequeNo, row.ChequeDatePer, row.ChequeValue, 0, 0, False, row.Description, row.ChequeDatePer, row.Status, .ChequeDate, .CostCenter, .Project, .CostCenterTitle, .ProjectTitle, "")
                    newrow.SetBackColorNull()
                    newrow.SetForeColorNull()
                End With
            End While
            If Status = AccTypes.ChequeStatus.All Then

            End If
            ' Debug.Print is compiled only into debug builds; it prints the elapsed ticks, in
            ' 100-nanosecond units.
            Debug.Print("TimeFilled:" & (Now.Ticks - t).ToString)
        Finally
            CloseConn()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' DocItemIDs must be a complete parenthesised SQL list such as "(12,15)", since it follows IN
    ''' directly; the result is True when any cheque was registered by one of those document items.
    ''' </summary>
    Public Function IsDocItemForAccChequeIn(ByVal DocItemIDs As String) As Boolean
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Cmd.CommandText = "SELECT Count(*) FROM AccChequeIn WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
            Dim Obj As Object = Cmd.ExecuteScalar
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then
                Return False
            Else
                Return CType(Obj, Integer) > 0
            End If
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Same test against CashDocItemID, that is, whether any of the items cashed a cheque.
    ''' </summary>
    Public Function IsDocItemForCashedAccChequeIn(ByVal DocItemIDs As String) As Boolean
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Cmd.CommandText = "SELECT Count(*) FROM AccChequeIn WITH(NOLOCK) WHERE CashDocItemID in " & DocItemIDs
            Dim Obj As Object = Cmd.ExecuteScalar
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then
                Return False
            Else
                Return CType(Obj, Integer) > 0
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the ID of the document header with the given number. The rows already in the dataset
    ''' are checked first, then the database is queried and the row appended to AccDocHeader. A
    ''' grown row count means the new row is last, so its ID is returned; 0 means no header has that
    ''' number.
    ''' </summary>
    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As dsDoc) As Long
        Dim Cmd As New SqlCommand("", Connection)
        Cmd.CommandTimeout = Cmd.Connection.ConnectionTimeout
        Dim newRs As dsDoc.AccDocHeaderRow() = ds.AccDocHeader.Select("Number=" & DocNum)
        If newRs.Length <= 0 Then
            If OpenConn() Then Cmd.Transaction = LockTrans
            Try
                Cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
                Dim StartCount As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(Cmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                If ds.AccDocHeader.Count > StartCount Then
                    Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                Else : Return 0
                End If
            Finally
                CloseConn()
            End Try
        Else : Return newRs(0).ID
        End If
    End Function

    Public Sub Save(ByVal ds As dsDoc, ByVal Deleted As Boolean)
#Region "Preparing Connection and Transaction"
        ' Nothing to save when there is no cheque row.
        If ds.AccChequeIn.Count <= 0 Then Exit Sub
        ' Without an edit session the connection is opened and a transaction started here, so the
        ' connection must be closed beforehand. With a session whose connection has since closed,
        ' a message is shown and the method returns, leaving LockTrans set.
        If LockTrans Is Nothing Then
            Connection.Open()
            LockTrans = Connection.BeginTransaction(MyIsolation)
        ElseIf Connection.State <> ConnectionState.Open Then
            DalsaTor.Show("ارتباط با بانك اطلاعاتی وجود ندارد", "خطای داخلی")
            Exit Sub
        End If
        Common.SetDataAdapterTransaction(SharedData.daChequeIn, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daChequeInCredit, LockTrans)
        Common.SetDataAdapterTransaction(SharedData.daChequeInOwner, LockTrans)
        SharedData.SetConnection(SharedData.daChequeIn, Me.myConnection)
        SharedData.SetConnection(SharedData.daChequeInCredit, Me.myConnection)
        SharedData.SetConnection(SharedData.daChequeInOwner, Me.myConnection)
#End Region
        Try

            Try
                ' Deletions go to child tables before AccChequeIn, so the parent rows are deleted
                ' last. Inserts and updates write AccChequeIn first, so child rows can refer to
                ' their cheque.
                If Deleted Then
                    'Delete ChequeInOwner Row, ChequeInCredit Row, ChequeIn Row
                    SharedData.daChequeInOwner.Update(ds.AccChequeInOwner)
                    SharedData.daChequeInCredit.Update(ds.AccChequeInCredit)
                    SharedData.daChequeIn.Update(ds.AccChequeIn)
                Else

                    SharedData.daChequeIn.Update(ds.AccChequeIn)
                    SharedData.daChequeInCredit.Update(ds.AccChequeInCredit)
                    SharedData.daChequeInOwner.Update(ds.AccChequeInOwner)
                End If
                LockTrans.Commit()
            Catch SqlE As SqlException When SqlE.Number = -2 'Timeout
                Common.ReportErrors(SqlE, "", True)
                azExceptionShow.Show(SqlE, "", " چك شماره" & ds.AccChequeIn(0).ChequeNo & "توسط فرد دیگری اصلاح شده است." & vbCrLf & "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
            Catch ex As Exception
                ' Any other failure is rolled back and shown. No exception is rethrown, so the
                ' caller cannot tell whether the save succeeded.
                LockTrans.Rollback()
                azExceptionShow.Show(ex, "خطای ذخیره", "")
                Common.ReportErrors(ex, "", True)
            End Try
        Finally
            ' Every path ends the edit session: the transaction is released, the connection is
            ' closed whoever owns it, and the three adapters get their default connection back.
            LockTrans.Dispose()
            LockTrans = Nothing
            Connection.Close()
            SharedData.SetConnection(SharedData.daChequeIn)
            SharedData.SetConnection(SharedData.daChequeInCredit)
            SharedData.SetConnection(SharedData.daChequeInOwner)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes owner rows whose cheque has Status 0 and returns the number of rows the DELETE
    ''' affected. The 3-second timeout applies to both commands; any exception is caught, and the
    ''' function then returns 0.
    ''' </summary>
    Public Function ClearErrors() As Integer
        Dim Cmd As New SqlCommand("select id From AccChequeInOwner WITH(NoLock) WHERE ChequeInID IN (Select ID from AccChequeIn WITH(NoLock) where status=0)", Me.Connection), Obj As Object
        Cmd.CommandTimeout = 3
        If OpenConn() Then Cmd.Transaction = LockTrans
        Try
            Obj = Cmd.ExecuteNonQuery
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then Return 0
            If CType(Obj, Integer) = 0 Then Return 0
            Cmd.CommandText = "DELETE AccChequeInOwner where id in (select id From AccChequeInOwner WITH(NoLock) WHERE ChequeInID IN (Select ID from AccChequeIn WITH(NoLock) where status=0))"
            Obj = Cmd.ExecuteNonQuery
            If Obj Is Nothing OrElse Obj Is DBNull.Value Then Return 0
            Return CType(Obj, Integer)
        Catch ex As Exception

        Finally
            CloseConn()
        End Try
    End Function
End Class
