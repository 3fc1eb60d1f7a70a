' Loads, locks, renumbers and saves factor headers (AccFactor) and their detail rows
' (AccFactorDetail, ViwAccFactorDetail), together with linked document headers and items. It also
' fills description templates, builds balanced debit/credit article rows from factor data and
' records tax submission logs. A Factor instance either owns its connection and transaction
' (parameterless constructor) or borrows the caller's. Every query method goes through
' OpenConn/CloseConn, which enlist the command in LockTrans only when the connection was already
' open and close it only if that call opened it. A typical edit path is FillByID or FillByDocID
' with Lock, which begins LockTrans and writes the header row to hold it, then Save, which writes
' through the data adapters inside that transaction, resolves temporary relation IDs and commits.
' The shared helpers ExecuteSQL, ExecuteCountSQL and ExecuteProcedure run on
' SharedData.MainConnection instead, outside LockTrans.
Imports DorraTia
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsFactor
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.AccTypes
Imports AccWinData.dsTax

''' <summary>
''' ConnIsOpen and LockTrans are per-instance state that every query method reads and rewrites, so
''' two calls interleaving on one instance would see each other's values.
''' </summary>
Public Class Factor
    Implements IDisposable
    ''' <summary>
    ''' Transaction that commands join whenever the connection is already open. It is begun by
    ''' FillByID/FillByDocID with Lock, or by Save when it is Nothing. When the instance owns it,
    ''' Save's Finally, Clear and Dispose end it; Commit is only ever called when TransIsMyOwn is
    ''' True.
    ''' </summary>
    Private LockTrans As SqlTransaction
    ''' <summary>
    ''' Connection used by all instance queries: obtained from PublicValues.GetConnection when
    ''' owned, otherwise supplied by the caller. Dispose disposes it only when owned.
    ''' </summary>
    Private myConnection As SqlConnection
    Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' True when this instance created the connection and may begin, commit, roll back and close.
    ''' False for the borrowing constructor, where the caller controls the transaction's lifetime.
    ''' </summary>
    Private TransIsMyOwn As Boolean
    ''' <summary>
    ''' Set by OpenConn. True means the connection was already open before the current call, so
    ''' CloseConn must leave it open. Because it is a single field, a nested call such as
    ''' GetIDByNumber inside Save overwrites it.
    ''' </summary>
    Private ConnIsOpen As Boolean
    ''' <summary>
    ''' Guards Dispose so that Clear and the connection disposal run only once.
    ''' </summary>
    Protected disposed As Boolean = False

    ''' <summary>
    ''' Standard dispose pattern. With disposing True it rolls back any owned pending transaction
    ''' through Clear and disposes an owned connection; a borrowed connection is left to its owner.
    ''' A second call does nothing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' Check to see if Dispose has already been called.
        If Not Me.disposed Then
            ' If disposing equals true, dispose all managed
            ' and unmanaged resources.
            If disposing Then
                ' Dispose managed resources.
                Clear()
                If TransIsMyOwn Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in
        ' Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Abandons an owned pending transaction and closes the owned connection; a borrowed
    ''' transaction and connection are untouched. The Connection check matters because a
    ''' SqlTransaction's Connection becomes Nothing once it has been committed or rolled back, and
    ''' Rollback would then throw.
    ''' </summary>
    Public Sub Clear()
        If TransIsMyOwn Then
            If Not LockTrans Is Nothing AndAlso LockTrans.Connection IsNot Nothing Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End If
    End Sub
    ''' <summary>
    ''' Owning constructor. No transaction exists until FillByID/FillByDocID with Lock, or Save,
    ''' begins one.
    ''' </summary>
    Public Sub New()
        myConnection = PublicValues.GetConnection(240)
        TransIsMyOwn = True
    End Sub
    ''' <summary>
    ''' Borrows the caller's transaction and its connection, so reads and saves happen inside the
    ''' caller's unit of work. This instance never commits them, and closes the connection only if
    ''' one of its own calls opened it.
    ''' </summary>
    Public Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
        LockTrans = Trans
        myConnection = Conn
        TransIsMyOwn = False
    End Sub
    ''' <summary>
    ''' Replacing the connection does not touch LockTrans. A new value must be the transaction's
    ''' connection, or commands that enlist in LockTrans will be rejected by SqlClient.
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
    ''' Returns True when the connection was already open, which callers take as the signal to set
    ''' com.Transaction = LockTrans. SqlClient rejects a command on a connection with a pending
    ''' local transaction unless the command carries that transaction. When it has to open the
    ''' connection it returns False, because no transaction can survive on a closed connection.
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
    ''' Pairs with OpenConn: closes only when the matching OpenConn call opened the connection, so
    ''' an already-open connection (locked or borrowed) stays open across calls.
    ''' </summary>
    Private Sub CloseConn()
        If Not ConnIsOpen Then myConnection.Close()
    End Sub
    ''' <summary>
    ''' Counts AccFactorDetail rows and sums their Request column, optionally filtered by a raw SQL
    ''' condition appended after WHERE. When nothing matches, SUM is NULL, so SumValues becomes 0.
    ''' Example: three matching rows with Request 2, 3 and 5 return 3 and set SumValues to 10.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        Dim com As New SqlCommand("SELECT Count(*) as Total, Sum(Request) as SumValues FROM AccFactorDetail WITH(NOLOCK)", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        ' Nothing or a blank string means no filter. The text is inserted verbatim, so callers
        ' must pass valid SQL.
        If Not WhereStr Is Nothing AndAlso WhereStr.Trim.Length > 0 Then
            com.CommandText &= " Where " & WhereStr
        End If
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ' SingleRow is enough because an aggregate query without GROUP BY returns exactly one
            ' row.
            Using dr As SqlDataReader = com.ExecuteReader(CommandBehavior.SingleRow)
            If dr.Read Then
                If dr.IsDBNull(1) Then
                    SumValues = 0
                Else
                    SumValues = Convert.ToDecimal(dr.GetValue(1))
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
    ''' The literal 0 is passed to the ByRef parameter, so the sum is computed and then discarded.
    ''' </summary>
    Public Function GetCount() As Integer
        Return GetCount(0)
    End Function
    ''' <summary>
    ''' Exact-day filter. The date is written as year/month/day with invariant culture and parsed
    ''' back with SQL Server style 111, so neither machine's locale affects it. A stored [Date] that
    ''' has a time part will not equal the midnight value.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        Return GetCount(SumValues, "[Date]=Convert(datetime, '" & TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function
    ''' <summary>
    ''' Same as the single-date overload, but counts every detail row on or before the given day.
    ''' </summary>
    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        Return GetCount(SumValues, "[Date]<= Convert(datetime,'" & TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function
    ''' <summary>
    ''' Selects which configured template DescText uses in the multi-row GenerateDocDescription
    ''' overload.
    ''' </summary>
    Public Enum DescriptionType
        Summary
        Maliat
        Takhfif
        Haml
        PrePayment
    End Enum

    ''' <summary>
    ''' Deletes AccWarehouse rows with fromform = 1 that point at details of headers whose Type is
    ''' in the comma-separated Types list and whose Number lies in the inclusive range.
    ''' DalsaTor.ShowUnderConstruction is called first, and the delete still runs after it, through
    ''' ExecuteSQL on the main connection and outside LockTrans.
    ''' </summary>
    Public Shared Function DeleteWares(ByVal FactorFrom As Long, ByVal FactorTo As Long, ByVal Types As String) As Integer
        DalsaTor.ShowUnderConstruction()
        Return ExecuteSQL("delete AccWarehouse where fromform = 1 and formid in (Select ID from AccFactorDetail where FactorID in (Select ID from AccFactor where Type in (" & Types & ") AND Number Between " & FactorFrom & " and " & FactorTo & " ))")
    End Function
    ''' <summary>
    ''' Loads one header, its details and its view rows into ds without clearing it first, so rows
    ''' already in ds stay. The three readers are opened one after another on the same command; each
    ''' is read to the end and closed by Load before the next ExecuteReader call.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) WHERE ID=" & ID
            ' OverwriteChanges replaces both the current and original values of rows with the same
            ' primary key, so reloaded rows lose any pending edits.
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "SELECT * FROM AccFactorDetail WITH(NOLOCK) WHERE FactorID=" & ID
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "SELECT * FROM ViwAccFactorDetail WITH(NOLOCK) WHERE FactorID=" & ID
            ds.ViwAccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Loads every header with this OrderID and all their details. Unlike FindByID, it does not
    ''' load ViwAccFactorDetail.
    ''' </summary>
    Public Sub FindByOrderID(ByVal OrderID As Long, ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) WHERE OrderID = " & OrderID
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "Select * FROM AccFactorDetail With(NOLOCK) WHERE FactorID In (Select ID FROM AccFactor With(NOLOCK) WHERE OrderID = " & OrderID & ")"
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Returns the Number, not the ID, of a header with this OrderID. When none exists the result
    ''' is 0, because Nothing converts to 0 for Long.
    ''' </summary>
    Public Function FindFactorByOrderID(OrderID As Long) As Long
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT top 1 Number FROM AccFactor WITH(NOLOCK) WHERE OrderID = " & OrderID
            Dim i As Object = com.ExecuteScalar
            If i Is Nothing OrElse i Is DBNull.Value Then
                Return Nothing
            End If
            Return CLng(i)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Starts from a single detail ID and loads its parent header plus every sibling detail and
    ''' view row of that header. An unknown DetailID loads nothing.
    ''' </summary>
    Public Sub FindByDetailID(ByVal DetailID As Long, ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "Select * FROM AccFactor With(NOLOCK) WHERE ID In (Select FactorID from AccFactorDetail where id =" & DetailID & ")"
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "Select * FROM AccFactorDetail With(NOLOCK) WHERE FactorID In (Select FactorID from AccFactorDetail where id =" & DetailID & ")"
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "Select * FROM ViwAccFactorDetail With(NOLOCK) WHERE FactorID In (Select FactorID from AccFactorDetail where id =" & DetailID & ")"
            ds.ViwAccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Writes only the ds.AccFactor changes, through the shared daFactor adapter. The adapter is
    ''' enlisted in LockTrans only if the connection was already open. The one-argument
    ''' SetConnection call runs in Finally even when Update throws.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As AccWinData.dsFactor)
        If OpenConn() Then SetDataAdapterTransaction(daFactor, LockTrans)
        SetConnection(daFactor, myConnection)
        Try
            daFactor.Update(ds.AccFactor)
        Finally
            SetConnection(daFactor)
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Earliest header date, optionally limited by a raw SQL condition. When no row matches it
    ''' returns Now(), so an empty result looks like a current record to callers.
    ''' </summary>
    Public Function GetFirstDate(Optional ByVal Filter As String = "") As Date
        Dim com As New SqlCommand("Select Top 1 [Date] FROM AccFactor With(NOLOCK) ORDER BY [Date] ASC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If Filter.Trim.Length > 0 Then
            com.CommandText = "Select Top 1 [Date] FROM AccFactor With(NOLOCK) WHERE " & Filter & " ORDER BY [Date] ASC"
        End If
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return Now()
            Return CType(tmp, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Both Type and Type + 1000 are matched. The enum is written as its number, so Type 2 produces
    ''' Type In (2,1002). Returns Now() when no header of either code exists.
    ''' </summary>
    Public Function GetFirstDate(ByVal Type As FactorType) As Date
        Dim com As New SqlCommand("Select Top 1 [Date] FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ")  ORDER BY [Date] ASC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return Now()
            Return CType(tmp, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Smallest header ID for the two type codes, or 0 when there is none. MIN returns NULL when no
    ''' rows match, which the DBNull check catches.
    ''' </summary>
    Public Function GetFirstID(ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("Select Min([ID]) FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ")", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Largest header ID for the two type codes, or 0 when there is none.
    ''' </summary>
    Public Function GetLastID(ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("Select Max([ID]) FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ")", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Smallest Number among the two type codes, or 0 when there is none.
    ''' </summary>
    Public Function GetFirstNumber(ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("Select Top 1 [Number] FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ") ORDER BY Number ASC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Latest header date over all types, or Now() when the table is empty.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim com As New SqlCommand("Select Top 1 [Date] FROM AccFactor With(NOLOCK) ORDER BY [Date] DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return Now()
            Return CType(tmp, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Latest date for the two type codes, or Now() when there is none.
    ''' </summary>
    Public Function GetLastDate(ByVal Type As FactorType) As Date
        Dim com As New SqlCommand("Select Top 1 [Date] FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ") ORDER BY [Date] DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return Now()
            Return CType(tmp, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Highest Number for the type, counting unsaved rows too. The database maximum over Type and
    ''' Type + 1000 is compared with every row of dt whose Type equals Type exactly. Example: a
    ''' database maximum of 57 and a dt row numbered 60 of the same type give 60, and Save adds 1 to
    ''' this to pick a free number. The Long is returned as text.
    ''' </summary>
    Public Function GetLastNumber(ByVal Type As FactorType, ByVal dt As AccFactorDataTable) As String
        Dim com As New SqlCommand("Select Top 1 Number FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ") ORDER BY Number DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            Dim res As Long
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then
                res = 0
            Else
                res = CType(tmp, Long)
            End If
            If dt IsNot Nothing Then
                Dim dr As AccFactorRow
                For Each dr In dt
                    If dr.Number > res AndAlso dr.Type = Type Then res = dr.Number
                Next
            End If
            Return res
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Same database lookup without the in-memory rows. Returns "0" when no header of either code
    ''' exists.
    ''' </summary>
    Public Function GetLastNumber(ByVal Type As FactorType) As String
        Dim com As New SqlCommand("Select Top 1 Number FROM AccFactor With(NOLOCK) WHERE Type In (" & Type & "," & Type + 1000 & ") ORDER BY Number DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            Dim res As Integer
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then
                res = 0
            Else
                res = CType(tmp, String)
            End If
            Return res
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Highest Number over all types, taken as TOP 1 in descending order, or "0" when the table is
    ''' empty.
    ''' </summary>
    Public Function GetLastNumber() As String
        Dim com As New SqlCommand("Select Top 1 Number FROM AccFactor With(NOLOCK) ORDER BY Number DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, String)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Highest UserNumber over all headers, or "0" when the table is empty.
    ''' </summary>
    Public Function GetLastUserNumber() As String
        Dim com As New SqlCommand("Select Top 1 UserNumber FROM AccFactor With(NOLOCK) ORDER BY UserNumber DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, String)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Date of the most recently inserted detail row, judged by the highest ID rather than by date.
    ''' Returns Now() when there are no details.
    ''' </summary>
    Public Function GetLastRecDate() As Date
        Dim com As New SqlCommand("Select Top 1 [Date] FROM AccFactorDetail With(NOLOCK) ORDER BY ID DESC", Connection)
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return Now()
            Return CType(tmp, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Number column of the detail row with the highest ID, or "0" when there are no details.
    ''' </summary>
    Public Function GetLastRecNumber() As String
        Dim com As New SqlCommand("Select Top 1 Number FROM AccFactorDetail With(NOLOCK) ORDER BY ID DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, String)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Maps a header Number to its ID within the type pair. A non-positive Number returns 0 without
    ''' querying, and no match returns -1, so Save's test for a positive result means the number is
    ''' already taken.
    ''' </summary>
    Public Function GetIDByNumber(ByVal Number As Long, ByVal Type As FactorType) As Long
        If Number <= 0 Then Return 0
        Dim com As New SqlCommand("Select ID FROM AccFactor With(NOLOCK) WHERE Number=" & Number & " And Type In (" & Type & "," & Type + 1000 & ")", myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Finds the next header carrying this UserNumber within the type pair. With CurID &gt; 0, only
    ''' IDs above CurID qualify, so calling again with the returned ID steps through duplicates;
    ''' among the qualifying rows the lowest Number wins. Returns -1 when no further match exists.
    ''' </summary>
    Public Function GetIDByUserNumber(ByVal CurID As Long, ByVal UserNumber As Long, ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("Select top 1 ID FROM AccFactor With(NOLOCK) WHERE UserNumber=" & UserNumber & " And Type In (" & Type & "," & Type + 1000 & ")", myConnection)
        If CurID > 0 Then
            com.CommandText &= " And ID > " & CurID
        End If
        com.CommandText &= " order by number"
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Long)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns 0 for a non-positive ID, -1 when the row is not found, and otherwise the Number
    ''' converted to Integer.
    ''' </summary>
    Public Function GetNumberByID(ByVal ID As Long) As Integer
        If ID <= 0 Then Return 0
        Dim com As New SqlCommand("Select Number FROM AccFactor With(NOLOCK) WHERE ID=" & ID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Integer)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Returns the default Date for a non-positive ID and AccConfigurationValues.NullDate when no
    ''' row matches, so the two cases can be told apart.
    ''' </summary>
    Public Function GetDateByID(ByVal ID As Long) As Date
        If ID <= 0 Then Return Nothing
        Dim com As New SqlCommand("Select Date FROM AccFactor With(NOLOCK) WHERE ID=" & ID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return AccTools.AccConfigurationValues.NullDate
            Return CType(res, Date)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Returns TaxID trimmed. Both a non-positive ID and a missing row or NULL column give "0".
    ''' </summary>
    Public Function GetTaxIDByID(ByVal ID As Long) As String
        If ID <= 0 Then Return "0"
        Dim com As New SqlCommand("Select TaxID FROM AccFactor With(NOLOCK) WHERE ID=" & ID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return "0"
            Return CType(res, String).Trim
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Returns TaxUID as stored. A non-positive ID, a missing row or NULL gives an empty string.
    ''' </summary>
    Public Function GetTaxUIDByID(ByVal ID As Long) As String
        If ID <= 0 Then Return String.Empty
        Dim com As New SqlCommand("Select TaxUID FROM AccFactor With(NOLOCK) WHERE ID=" & ID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return String.Empty
            Return CType(res, String)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Packs Number and Type into one value as Number*10+Type, only for headers with Type below 5,
    ''' so the last digit is the type. Example: Number 42 with Type 3 gives 423. Returns -1 when the
    ''' row is missing or its Type is 5 or more.
    ''' </summary>
    Public Function GetNumberAndTypeByID(ByVal ID As Long) As Long
        Dim com As New SqlCommand("Select Number*10+Type FROM AccFactor With(NOLOCK) WHERE Type<5 And ID=" & ID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Integer)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Parent header ID of a detail row, or -1 when the detail does not exist.
    ''' </summary>
    Public Function GetIDByDetailID(ByVal DetailID As Long) As Long
        Dim com As New SqlCommand("Select FactorID FROM AccFactorDetail With(NOLOCK) WHERE ID=" & DetailID, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Maximum of the named column over headers with Type below 5, or 0 when there is none. The
    ''' column name is pasted into the SQL as given.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim com As New SqlCommand("Select Max(" & Filed & ") FROM AccFactor With(NOLOCK) where Type<5", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return 0
            Return CType(tmp, Integer)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' ID of the header whose Number comes just before the given one within the type pair.
    ''' ExecuteScalar takes the first row, and descending order puts the nearest lower number first.
    ''' Example: with numbers 10, 12 and 15, Number 12 gives the ID of 10, and Number 10 gives -1.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Long, ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("SELECT ID FROM AccFactor WITH(NOLOCK) WHERE Type in (" & Type & "," & Type + 1000 & ") AND Number <" & Number & " ORDER BY Number DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return -1
            Return CType(tmp, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Mirror of GetPrevNumberID: ascending order returns the nearest higher number. With numbers
    ''' 10, 12 and 15, Number 12 gives the ID of 15, and Number 15 gives -1.
    ''' </summary>
    Public Function GetNextNumberID(ByVal Number As Long, ByVal Type As FactorType) As Long
        Dim com As New SqlCommand("SELECT ID FROM AccFactor WITH(NOLOCK) WHERE Type in (" & Type & "," & Type + 1000 & ") AND Number >" & Number & " ORDER BY Number ASC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then Return -1
            Return CType(tmp, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Detects a row lock held by another transaction. READPAST skips rows locked by other
    ''' transactions, while NOLOCK reads them anyway. If the row is invisible to READPAST but
    ''' visible to NOLOCK, another transaction holds it, as FillByID and FillByDocID do with Lock. A
    ''' missing row or a non-positive ID gives False. Locks held by this instance's own LockTrans do
    ''' not count when the command joins it.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long) As Boolean
        If ID <= 0 Then Return False
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT ID FROM AccFactor WITH(READPAST) WHERE ID=" & ID
            Dim tmp As Object = com.ExecuteScalar
            If tmp Is Nothing OrElse tmp Is DBNull.Value Then
                com.CommandText = "SELECT ID FROM AccFactor WITH(NOLOCK) WHERE ID=" & ID
                tmp = com.ExecuteScalar
                If tmp Is Nothing OrElse tmp Is DBNull.Value Then
                    Return False
                End If
                Return True
            End If
            Return False
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Header most recently changed by the given Updater, ordered by UpdateDate, or Nothing when
    ''' that user has no rows. The returned row belongs to a fresh table, not to any caller's
    ''' dataset.
    ''' </summary>
    Public Function GetLastFactor(ByVal UserID As Long) As AccFactorRow
        Dim com As New SqlCommand("SELECT TOP 1 * FROM AccFactor WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        Dim dt As New AccFactorDataTable
        If OpenConn() Then com.Transaction = LockTrans
        Try
            dt.Load(com.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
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
    ''' Returns the headers matching a raw SQL condition as a typed array, loaded through a
    ''' throwaway dsFactor.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As AccFactorRow()
        Dim ds As New dsFactor
        [Select](WhereStr, ds)
        Return CType(ds.AccFactor.Select(), AccFactorRow())
    End Function
    ''' <summary>
    ''' Adds the headers matching WhereStr to ds.AccFactor, overwriting rows with the same key.
    ''' Details are not loaded.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("SELECT * FROM AccFactor WITH(NOLOCK) WHERE " & WhereStr, Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try

    End Sub
    ''' <summary>
    ''' Loads every header, detail, document header and document item, then repairs detail
    ''' references before switching constraints back on. Constraints stay off while loading because
    ''' details can arrive before, or without, the rows they reference.
    ''' </summary>
    Public Sub Fill(ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ds.Clear()
            ds.EnforceConstraints = False
            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK)"
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            com.CommandText = "SELECT  * FROM AccFactorDetail WITH(NOLOCK)"
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK)"
            ds.AccDocItem.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
            ds.AccDocHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            ' Each reference (DocHeaderID, DocItemID, FactorID) that is NULL, or names a row
            ' missing from the loaded tables, is set to 0. Example: a detail with DocItemID 77 and
            ' no AccDocItem row 77 ends with DocItemID 0. The NULL checks must run first, because
            ' the typed getter throws on NULL.
            Dim dr2 As AccFactorDetailRow
            For Each dr2 In ds.AccFactorDetail
                If dr2.IsDocHeaderIDNull Then
                    dr2.DocHeaderID = 0
                End If
                If ds.AccDocHeader.FindByID(dr2.DocHeaderID) Is Nothing Then
                    dr2.DocHeaderID = 0
                End If
                If dr2.IsDocItemIDNull Then
                    dr2.DocItemID = 0
                End If
                If ds.AccDocItem.FindByID(dr2.DocItemID) Is Nothing Then
                    dr2.DocItemID = 0
                End If

                If ds.AccFactor.FindByID(dr2.FactorID) Is Nothing Then
                    dr2.FactorID = 0
                End If
            Next
            ' If any relation is still violated, setting this to True throws ConstraintException;
            ' the connection is still closed by Finally.
            ds.EnforceConstraints = True
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the headers and details in ds with those whose Number lies in the inclusive range,
    ''' optionally limited to a comma-separated Types list; an empty Types means every type.
    ''' </summary>
    Public Sub FillByNumber(ByVal ds As AccWinData.dsFactor, ByVal NumFrom As Integer, ByVal NumTo As Integer, ByVal Types As String)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ds.EnforceConstraints = False
            ds.AccFactorDetail.Clear()
            ds.AccFactor.Clear()

            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) where Number between " & NumFrom.ToString & " AND " & NumTo.ToString
            If Types.Length > 0 Then
                com.CommandText &= " AND Type in (" & Types & ")"
            End If
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            Dim s As String
            ' The GetIDList text is placed right after IN, so it must be a parenthesized list of
            ' the IDs just loaded.
            s = GetIDList(ds.AccFactor, "ID", False)
            com.CommandText = "SELECT * FROM AccFactorDetail WITH(NOLOCK) where FactorID in " & s
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            ' Only rows with ID 0 are read from the document tables, so these tables get their
            ' schema and at most that one row, not every document.
            com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) where ID=0"
            ds.AccDocHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) where ID=0"
            ds.AccDocItem.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Same as FillByNumber, but the inclusive range applies to UserNumber and the bounds are Long.
    ''' </summary>
    Public Sub FillByUserNumber(ByVal ds As AccWinData.dsFactor, ByVal NumFrom As Long, ByVal NumTo As Long, ByVal Types As String)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ds.EnforceConstraints = False
            ds.AccFactorDetail.Clear()
            ds.AccFactor.Clear()

            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) where UserNumber between " & NumFrom.ToString & " AND " & NumTo.ToString
            If Types.Length > 0 Then
                com.CommandText &= " AND Type in (" & Types & ")"
            End If
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            Dim s As String
            s = GetIDList(ds.AccFactor, "ID", False)
            com.CommandText = "SELECT * FROM AccFactorDetail WITH(NOLOCK) where FactorID in " & s
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) where ID=0"
            ds.AccDocHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

            com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) where ID=0"
            ds.AccDocItem.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Loads headers with DateFrom &lt; [Date] &lt;= DateTo, so the start day is excluded and the
    ''' end day included, plus their details. A non-blank FactorNumbers is a comma list matched
    ''' against FactorNo. Type 1 or 2 filters on stored Type 0 or 1 (Type 2 adds "AND Type =1"); any
    ''' other Type leaves the type unfiltered. The document tables are not touched.
    ''' </summary>
    Public Sub FillByDate(ByVal ds As AccWinData.dsFactor, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal FactorNumbers As String, ByVal Type As Integer)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            ds.EnforceConstraints = False
            ds.AccFactorDetail.Clear()
            ds.AccFactor.Clear()

            com.CommandText = "SELECT * FROM AccFactor WITH(NOLOCK) where [Date] >  Convert(datetime,'" & DateFrom.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) AND [Date] <=  Convert(datetime,'" & DateTo.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111) "
            If FactorNumbers.Trim.Length > 0 Then
                com.CommandText &= " AND FactorNo in (" & FactorNumbers & ")"
            End If
            If Type = 1 Or Type = 2 Then
                com.CommandText &= " AND Type =" & Type - 1
            End If
            ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            Dim s As String
            s = GetIDList(ds.AccFactor, "ID", False)
            com.CommandText = "SELECT * FROM AccFactorDetail WITH(NOLOCK) where FactorID in " & s
            ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Runs FillZeroIDs on ds through a command bound to this instance's connection, and to
    ''' LockTrans when the connection is already open.
    ''' </summary>
    Public Sub FillEmpty(ByVal ds As AccWinData.dsFactor)
        Dim com As New SqlCommand("", myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            FillZeroIDs(ds, com)
        Finally
            CloseConn()
        End Try
    End Sub
    ''' <summary>
    ''' Logs the lookup through SecLog first, then returns the ID of a document header with this
    ''' Number, or -1 when there is none.
    ''' </summary>
    Public Function GetDocIDByNumber(ByVal Number As Long) As Long
        SecLog.SaveLog("Document GetDocIDByNumber Number=" & Number, SecLog.JournalSectioID.jdDebug, SecLog.JournalType.jtNormal)
        Dim com As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number, myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return -1
            Return CType(res, Long)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Loads a header for editing. With Lock on an owning instance, it holds a database lock on the
    ''' header until Save or Clear ends the transaction. Any earlier owned transaction is rolled
    ''' back and the connection reopened, so the new transaction starts clean. On a borrowing
    ''' instance Lock has no effect, and the caller's transaction is used if the connection is open.
    ''' </summary>
    Public Sub FillByID(ByVal ID As Long, ByVal ds As AccWinData.dsFactor, ByVal Lock As Boolean, Optional ByVal CloseConnection As Boolean = False)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If (TransIsMyOwn AndAlso Lock) Then
            If Not LockTrans Is Nothing Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            com.Transaction = LockTrans
        Else
            If OpenConn() Then com.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            ' On a borrowing instance the tables are not cleared, so rows loaded earlier into ds
            ' stay and the new ones merge by key.
            If TransIsMyOwn Then
                ds.AccFactor.Clear()
                ds.AccFactorDetail.Clear()
                ds.ViwAccFactorDetail.Clear()
            End If
            If ID > 0 Then
                ' ID=0 is included in each factor query, so a row with ID 0, if present, is loaded
                ' alongside the requested one.
                com.CommandText = String.Format("SELECT * FROM AccFactor WITH(NOLOCK) WHERE ID=0 or ID={0}", ID)
                ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = String.Format("SELECT * FROM AccFactorDetail WITH(NOLOCK) WHERE ID=0 OR FactorID = {0}", ID)
                ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = String.Format("SELECT * FROM ViwAccFactorDetail WITH(NOLOCK) WHERE ID=0 OR FactorID = {0}", ID)
                ds.ViwAccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                ' Document headers are those referenced by a loaded detail's DocHeaderID, or by
                ' document items whose RelationTable is the Factor kind and whose RelationTableID
                ' is one of the loaded detail IDs. The {0:d} format writes the enum's number
                ' rather than its name, which the SQL comparison needs.
                com.CommandText = String.Format("SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable={0:d} AND RelationTableID in {1})
                                                                 or ID in (SELECT DocHeaderID FROM AccFactorDetail where ID in {2})",
                                                Document.RelatedObjectType.Factor, GetIDList(ds.AccFactorDetail, "ID", False), GetIDList(ds.AccFactorDetail, "ID", False))
                ds.AccDocHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                ' Document items are all items of those headers, plus any item pointing at a
                ' loaded detail even when its header was not loaded.
                com.CommandText = String.Format("SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID in {0} OR (RelationTable={1:d} AND RelationTableID in {2})",
                                                GetIDList(ds.AccDocHeader, "ID", False), Document.RelatedObjectType.Factor, GetIDList(ds.AccFactorDetail, "ID", False))
                ds.AccDocItem.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                ' The Update below must run inside LockTrans; the one-argument SetConnection call
                ' is made in Finally.
                SetDataAdapterTransaction(daFactor, LockTrans)
                SetConnection(daFactor, myConnection)
                ' The lock is taken by a real write. Description gets a trailing space added, or
                ' is trimmed when it already ends with one, and daFactor.Update sends the change
                ' inside LockTrans. The server keeps that row's exclusive lock until commit or
                ' rollback, which IsLocked in another session detects. Toggling the space stops
                ' the text from growing on every open.
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccFactor.DefaultView.Count > 0 Then
                    Try
                        If ds.AccFactor(0).Description.EndsWith(" ") Then
                            ds.AccFactor(0).Description = ds.AccFactor(0).Description.Trim
                        Else
                            ds.AccFactor(0).Description &= " "
                        End If

                        daFactor.Update(ds.AccFactor)
                    Finally
                        SetConnection(daFactor)
                    End Try
                End If
            End If
            ' FillZeroIDs shares the command above, and therefore its connection and transaction.
            FillZeroIDs(ds, com)

            ds.EnforceConstraints = False
        Finally

            ' By default the connection stays open. It must stay open while a lock is held,
            ' because closing it ends the transaction.
            If CloseConnection Then
                Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Like FillByID, but starts from a document header. It loads the header and its items, then
    ''' every factor that has a detail pointing at this document, either through DocHeaderID or
    ''' through a Factor-kind item of this document, followed by all details and view rows of those
    ''' factors. With Lock on an owning instance, the first factor row is written to hold the lock,
    ''' exactly as in FillByID.
    ''' </summary>
    Public Sub FillByDocID(ByVal DocID As Long, ByVal ds As AccWinData.dsFactor, ByVal Lock As Boolean, Optional ByVal CloseConnection As Boolean = False)
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If (TransIsMyOwn AndAlso Lock) Then
            If Not LockTrans Is Nothing Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            com.Transaction = LockTrans
        Else
            If OpenConn() Then com.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            If TransIsMyOwn Then
                ds.AccFactor.Clear()
                ds.AccFactorDetail.Clear()
                ds.ViwAccFactorDetail.Clear()
            End If
            If DocID > 0 Then
                com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID = " & DocID

                ds.AccDocHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID = " & DocID
                ds.AccDocItem.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = String.Format("SELECT * FROM AccFactor WITH(NOLOCK) WHERE ID IN (SELECT FactorID FROM AccFactorDetail WITH(NOLOCK) WHERE DocHeaderID = {0} OR ID IN (SELECT RelationTableID FROM AccDocItem WITH(NOLOCK) WHERE HeaderID = {0} AND RelationTable = {1:d}))",
                                                DocID, Document.RelatedObjectType.Factor)
                ds.AccFactor.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = String.Format("SELECT * FROM AccFactorDetail WITH(NOLOCK) WHERE FactorID IN {0}", GetIDList(ds.AccFactor, "ID", False))
                ds.AccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                com.CommandText = String.Format("SELECT * FROM ViwAccFactorDetail WITH(NOLOCK) WHERE FactorID IN {0}", GetIDList(ds.AccFactor, "ID", False))
                ds.ViwAccFactorDetail.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)

                SetDataAdapterTransaction(daFactor, LockTrans)
                SetConnection(daFactor, myConnection)
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccFactor.DefaultView.Count > 0 Then
                    Try
                        If ds.AccFactor(0).Description.EndsWith(" ") Then
                            ds.AccFactor(0).Description = ds.AccFactor(0).Description.Trim
                        Else
                            ds.AccFactor(0).Description &= " "
                        End If

                        daFactor.Update(ds.AccFactor)
                    Finally
                        SetConnection(daFactor)
                    End Try
                End If
            End If
            FillZeroIDs(ds, com)

            ds.EnforceConstraints = False
        Finally

            If CloseConnection Then
                Connection.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' True when at least one header's DocItemID is in the list. DocItemIDs is pasted after IN and
    ''' must be a parenthesized list.
    ''' </summary>
    Public Function IsDocItemForAccFactor(ByVal DocItemIDs As String) As Boolean
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT Count(*) FROM AccFactor WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then Return False
            Return CType(res, Integer) > 0
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' After the factor rows are saved, replaces temporary relation IDs on document items
    ''' (RelationTableID of 10000000 or more) with real ones. For the Factor kind the replacement is
    ''' the linked detail row's ID; for the FactorBreif kind it is that detail's parent header ID.
    ''' Other kinds get 0. The changed items are then written with daDocItem.Update.
    ''' </summary>
    Private Shared Sub UpdateRelationTableIDs(ByVal ds As AccWinData.dsFactor)
        ds.AccDocItem.DefaultView.RowFilter = "RelationTableID>=10000000"
        ' Each pass assigns a new RelationTableID to the item at index 0 and to every item sharing
        ' its temporary value. Once they hold a value below the threshold, they leave the filtered
        ' view.
        While ds.AccDocItem.DefaultView.Count > 0
            Dim dr As AccDocItemRow = ds.AccDocItem.DefaultView(0).Row
            Dim dr1 As AccDocItemRow
            Select Case CType(dr.RelationTable, Document.RelatedObjectType)
                Case Document.RelatedObjectType.Factor
                    Dim FactorID As Long = -1
                    Dim OldVal As Long = dr.RelationTableID
                    Dim i As Integer
                    ' All items sharing the temporary value are scanned, and the last one with a
                    ' linked detail row supplies the ID. Example: temporary value 10000005 shared
                    ' by two items, the second linked to detail 431, gives 431.
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        dr1 = ds.AccDocItem.DefaultView(i).Row
                        If dr1.RelationTableID = OldVal AndAlso dr1.RelationTable = Document.RelatedObjectType.Factor Then
                            If dr1.GetAccFactorDetailRows.Length > 0 Then
                                FactorID = dr1.GetAccFactorDetailRows(0).ID
                            End If
                        End If
                    Next
                    i = ds.AccDocItem.DefaultView.Count
                    ' No linked detail was found, so a message is shown and 0 is used, letting the
                    ' loop still move on.
                    If FactorID = -1 Then
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند فاکتور فروش شما با مشکل مواجه شود" & vbNewLine & vbNewLine & "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        FactorID = 0
                    End If
                    ' Walks backward because each rewrite removes that row from the filtered view
                    ' and shifts the rows after it; going from the end keeps every remaining index
                    ' valid.
                    i = ds.AccDocItem.DefaultView.Count
                    Do While i > 0
                        i -= 1
                        dr1 = ds.AccDocItem.DefaultView(i).Row
                        If dr1.RelationTableID = OldVal AndAlso dr1.RelationTable = Document.RelatedObjectType.Factor Then
                            dr1.RelationTableID = FactorID
                        End If
                    Loop
                ' Same grouping as the Factor case, but the value written is the parent header's
                ' ID, so every item with this temporary value points at the whole factor.
                Case Document.RelatedObjectType.FactorBreif
                    Dim BreifID As Long = -1
                    Dim OldVal As Long = dr.RelationTableID
                    Dim i As Integer
                    For i = 0 To ds.AccDocItem.DefaultView.Count - 1
                        dr1 = ds.AccDocItem.DefaultView(i).Row
                        If dr1.RelationTableID = OldVal AndAlso dr1.RelationTable = Document.RelatedObjectType.FactorBreif Then
                            If dr1.GetAccFactorDetailRows.Length > 0 Then
                                BreifID = dr1.GetAccFactorDetailRows(0).AccFactorRow.ID
                            End If
                        End If
                    Next
                    i = ds.AccDocItem.DefaultView.Count
                    If BreifID = -1 Then
                        DalsaTor.Show("به دلیل وضعیت پیش بینی نشده، ممکن است یک یا چند فاکتور فروش شما با مشکل مواجه شود" & vbNewLine & vbNewLine & "ضمن عذرخواهی از مشکل پیش آمده، خواهشمندیم جهت انجام اصلاحات لازم،این مورد را گزارش نمایید.", "خطای داخلی")
                        BreifID = 0
                    End If
                    Do While i > 0
                        i -= 1
                        dr1 = ds.AccDocItem.DefaultView(i).Row
                        If dr1.RelationTableID = OldVal AndAlso dr1.RelationTable = Document.RelatedObjectType.FactorBreif Then
                            dr1.RelationTableID = BreifID
                        End If
                    Loop
                ' Unknown relation kinds lose their temporary link and are set to 0.
                Case Else
                    dr.RelationTableID = 0
            End Select
        End While
        daDocItem.Update(ds.AccDocItem)
    End Sub
    ''' <summary>
    ''' Saves ds inside LockTrans and reports whether it succeeded. Header rows whose Type fails
    ''' SaveableFactorType are deleted first, and False is returned if ds.AccFactor is then empty.
    ''' With no transaction, one is begun; with one, a closed connection is reported and False
    ''' returned. The factor adapters, and with SaveDoc the document adapters, are enlisted and
    ''' written in dependency order, temporary relation IDs are resolved, and an owning instance
    ''' commits.
    ''' </summary>
    Public Function Save(ByVal ds As AccWinData.dsFactor, ByVal Deleted As Boolean, ByVal SaveDoc As Boolean, Optional ByVal CloseTrans As Boolean = False) As Boolean
        Dim dr As AccFactorRow
        For Each dr In ds.AccFactor
            ' Deleted rows must be skipped, because reading Type from a deleted row throws.
            If dr.RowState = DataRowState.Deleted OrElse dr.RowState = DataRowState.Detached Then
                Continue For
            End If
            If Not AccTypes.SaveableFactorType(dr.Type) Then
                dr.Delete()
            End If
        Next
        If ds.AccFactor.Count <= 0 Then Return False
        If LockTrans Is Nothing Then
            If Not myConnection.State = ConnectionState.Open Then myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
        Else
            If Not myConnection.State = ConnectionState.Open Then
                DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
                Return False
            End If
        End If
        SetDataAdapterTransaction(daFactor, LockTrans)
        SetDataAdapterTransaction(daFactorDetail, LockTrans)
        If SaveDoc Then
            SetDataAdapterTransaction(daDocHeader, LockTrans)
            SetDataAdapterTransaction(daDocItem, LockTrans)
        End If
        SetConnection(daFactor, myConnection)
        SetConnection(daFactorDetail, myConnection)
        If SaveDoc Then
            SetConnection(daDocHeader, myConnection)
            SetConnection(daDocItem, myConnection)
        End If

        ' MainNumber becomes the Number of the last non-deleted header row. NewNumber stays -1
        ' unless the first header is new, which keeps the number message from showing when an
        ' existing row is edited.
        Dim NewNumber As Long = -1
        Dim MainNumber As Long = 0
        If Not Deleted Then
            For Each dr In ds.AccFactor
                If dr.RowState <> DataRowState.Deleted AndAlso dr.RowState <> DataRowState.Detached Then
                    MainNumber = dr.Number
                End If
            Next
        End If
        Try
            ' Deleting writes details before headers, so child rows are gone before their parents,
            ' then writes the document tables.
            If Deleted Then
                daFactorDetail.Update(ds.AccFactorDetail)
                daFactor.Update(ds.AccFactor)
                If SaveDoc Then
                    daDocHeader.Update(ds.AccDocHeader)
                    daDocItem.Update(ds.AccDocItem)
                End If

            Else
                ' A new header keeps its number if it is free. If GetIDByNumber finds it already
                ' used, the number becomes the highest known number plus 1, counting unsaved rows
                ' in ds. Example: a requested 120 that is taken, with 130 as the highest, gives
                ' 131. These lookups run on the open connection inside LockTrans.
                If ds.AccFactor(0).RowState = DataRowState.Added Then
                    If GetIDByNumber(MainNumber, ds.AccFactor(0).Type) > 0 Then
                        NewNumber = GetLastNumber(ds.AccFactor(0).Type, ds.AccFactor) + 1
                        ds.AccFactor(0).Number = NewNumber
                    Else
                        NewNumber = MainNumber
                    End If
                End If
                ' Saving writes the document tables first, then the header, then the details, so
                ' parents exist before the rows that reference them.
                If SaveDoc Then
                    daDocHeader.Update(ds.AccDocHeader)
                    daDocItem.Update(ds.AccDocItem)
                End If
                daFactor.Update(ds.AccFactor)
                daFactorDetail.Update(ds.AccFactorDetail)
            End If
            UpdateRelationTableIDs(ds)
            ' The view table is only marked unchanged; no adapter writes it.
            ds.ViwAccFactorDetail.AcceptChanges()
            ' A borrowed transaction is left for its owner to commit.
            If TransIsMyOwn Then LockTrans.Commit()
            If Not Deleted Then
                ' Shows the resulting number: the requested one when it was free, or both numbers
                ' when a replacement was chosen.
                Dim tm As New TimeMessage
                If NewNumber = MainNumber Then
                    tm.Show(AccToolsSettings.WaitMessageTime, "شماره جدید: <RED>" & MainNumber & "</RED>")
                ElseIf NewNumber > 0 Then
                    tm.Show(AccToolsSettings.WaitMessageTime, "شماره " & MainNumber & " وجود داشت." & vbNewLine & " شماره «<RED> " & NewNumber & "</RED> » ایجاد گردید.")
                End If
            End If

            Return True
        Catch ex As SqlClient.SqlException When ex.Number = -2
            ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "", "این فاکتور توسط فرد دیگری اصلاح شده است." & vbNewLine & "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
            Return False
        Catch ex As Exception
            LockTrans.Rollback()
            azExceptionShow.Show(ex, "خطای ذخیره", "")
            ReportErrors(ex, "", True)
            Return False
        Finally
            ' Once the Try block is entered, an owning instance always ends its transaction and
            ' closes the connection here. This releases the lock taken by FillByID or FillByDocID
            ' whether or not the save succeeded.
            If TransIsMyOwn Then
                LockTrans.Dispose()
                LockTrans = Nothing
                myConnection.Close()
            End If
            SetConnection(daFactor)
            SetConnection(daFactorDetail)
        End Try
    End Function
    ''' <summary>
    ''' Fills the single-line template for one detail row, taken from DetailText by the header's
    ''' type. Each «...» placeholder is replaced, most of them in both raw form and
    ''' Language.StandardText form, so templates stored either way get filled. The result is cut to
    ''' 2000 characters before the final StandardText pass. It reads GetViwAccFactorDetailRows(0),
    ''' so each detail row needs a loaded view row.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal dr As AccFactorDetailRow) As String
        Dim s As String = DetailText(CType(dr.AccFactorRow.Type, AccTypes.FactorType))
        ' Templates may write placeholders with doubled angle brackets; these become guillemets so
        ' the replacements below match.
        s = s.Replace("<<", "«")
        s = s.Replace(">>", "»")
        Dim sFormat As String = AccTools.Common.NumberFormat(AccTools.SharedData.AppConfig.Factor.Decimals)
        Dim Value As Decimal
        Value = dr.Request
        ' With a non-zero Oft, the quantity is shown as the net value followed by the original in
        ' parentheses, where net is Request*(100-Oft)/100. Example: Request 50 with Oft 10 gives
        ' 45(50). The net part uses plain ToString, the original uses sFormat.
        If dr.Oft <> 0 Then
            Dim SafValue As Decimal = Value * (100 - dr.Oft) / 100
            s = s.Replace(Language.StandardText("«مقدار»"), Math.Round(SafValue, ActualPrecision(SafValue, SharedData.AppConfig.Factor.Decimals)).ToString & "(" & Math.Round(Value, ActualPrecision(Value, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat) & ")")
        Else
            s = s.Replace(Language.StandardText("«مقدار»"), Math.Round(Value, ActualPrecision(Value, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        End If
        If Not dr.GetViwAccFactorDetailRows(0).IsUnitNameNull Then
            s = s.Replace(Language.StandardText("«واحد»"), dr.GetViwAccFactorDetailRows(0).UnitName)
        Else
            s = s.Replace(Language.StandardText("«واحد»"), "")
        End If

        ' The StandardText(..., True) form of each second-value placeholder is replaced before the
        ' plain form.
        s = s.Replace(Language.StandardText("«مقدار2»", True), Math.Round(dr.Value2, ActualPrecision(dr.Value2, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«مقدار2»"), Math.Round(dr.Value2, ActualPrecision(dr.Value2, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        If Not dr.GetViwAccFactorDetailRows(0).IsUnit2NameNull Then
            s = s.Replace(Language.StandardText("«واحد2»", True), dr.GetViwAccFactorDetailRows(0).Unit2Name)
            s = s.Replace(Language.StandardText("«واحد2»"), dr.GetViwAccFactorDetailRows(0).Unit2Name)
        Else
            s = s.Replace(Language.StandardText("«واحد2»", True), "")
            s = s.Replace(Language.StandardText("«واحد2»"), "")
        End If

        s = s.Replace("«کالا-»", dr.GetViwAccFactorDetailRows(0).OrderTitle)
        s = s.Replace(Language.StandardText("«کالا-»"), dr.GetViwAccFactorDetailRows(0).OrderTitle)
        s = s.Replace("«کالا»", Common.GetShortAccountName(dr.GetViwAccFactorDetailRows(0).OrderTitle))
        s = s.Replace(Language.StandardText("«کالا»"), Common.GetShortAccountName(dr.GetViwAccFactorDetailRows(0).OrderTitle))
        s = s.Replace("«فی»", Math.Round(dr.NetPrice, ActualPrecision(dr.NetPrice, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«فی»"), Math.Round(dr.NetPrice, ActualPrecision(dr.NetPrice, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«نوع فرم»"), FactorFormName(dr.AccFactorRow.Type, dr.AccFactorRow.TaxIns))

        s = s.Replace(Language.StandardText("«شماره»"), CStr(dr.AccFactorRow.Number))
        s = s.Replace("«شماره دستی»", CStr(dr.AccFactorRow.UserNumber))
        s = s.Replace(Language.StandardText("«شماره دستي»"), CStr(dr.AccFactorRow.UserNumber))

        ' The header date is rendered through PersianDate using the company's calendar and digit
        ' settings, with '-' as separator. p is reused below for the due date.
        Dim p As PersianDate = New PersianDate(dr.AccFactorRow._Date)
        Dim DescDate As String = p.Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "-")
        s = s.Replace("«تاریخ»", DescDate)
        s = s.Replace("«تاریخ»", DescDate)
        s = s.Replace(Language.StandardText("«تاریخ»"), DescDate)
        s = s.Replace("«توضیحات»", dr.AccFactorRow.Description.Trim)
        s = s.Replace(Language.StandardText("«توضیحات»"), dr.AccFactorRow.Description.Trim)
        s = s.Replace(Language.StandardText("«تعداد»"), CStr(1))
        If dr.AccFactorRow.IsPersonNameNull Then
            s = s.Replace(Language.StandardText("«خریدار»"), "")
            s = s.Replace(Language.StandardText("«فروشنده»"), "")
        Else
            s = s.Replace(Language.StandardText("«خریدار»"), dr.AccFactorRow.PersonName)
            s = s.Replace(Language.StandardText("«فروشنده»"), dr.AccFactorRow.PersonName)
        End If
        ' Payment condition: PayType True gives the first literal. Otherwise a positive PayTime
        ' gives that number followed by a fixed suffix (30 gives "30 " plus the suffix), and
        ' anything else gives the third literal.
        s = s.Replace(Language.StandardText("«شرایط فروش»"), IIf(dr.AccFactorRow.PayType, "نقدی", IIf(dr.AccFactorRow.PayTime > 0, dr.AccFactorRow.PayTime & " روزه", "غیر نقدی")))
        ' SellType 2 selects the first literal; every other value selects the second.
        s = s.Replace(Language.StandardText("«نوع فروش»"), IIf(dr.AccFactorRow.SellType = 2, "صادراتی", "داخلی"))

        ' The due-date placeholder is empty when PayType is True. Otherwise p is advanced by
        ' PayTime days and written with '/' separators after a fixed prefix.
        If dr.AccFactorRow.PayType Then
            DescDate = ""
        Else
            p.Add("D", dr.AccFactorRow.PayTime)
            DescDate = String.Format(" سررسید {0}", p.Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        End If
        s = s.Replace("«سررسید»", DescDate)
        s = s.Replace("«سررسيد»", DescDate)
        ' Longer texts are truncated to their first 2000 characters.
        Dim len As Integer = s.Length
        If len > 2000 Then
            len = 2000
        End If
        Return Language.StandardText(s.Substring(0, len), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function
    ''' <summary>
    ''' Builds a summary text for a whole header from the template chosen by DescType and Type.
    ''' Quantities, second values and unit names are aggregated over the header's view detail rows,
    ''' skipping rows whose warehouse info Description starts with a particular marker token. Each
    ''' skipped row also lowers Number, which fills the count placeholders. Example: Number 5 with
    ''' two such rows prints 3.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal DescType As DescriptionType, ByVal Number As Long, ByVal fa As AccFactorRow, ByVal Name As String, ByVal Type As FactorType) As String
        Dim s As String = DescText(DescType, Type)
        Dim sFormat As String = AccTools.Common.NumberFormat(AccTools.SharedData.AppConfig.Factor.Decimals)
        Dim Value As Decimal = 0
        Dim Value2 As Decimal = 0
        Dim Unit As String = ""
        Dim Unit2 As String = ""
        Dim dr As ViwAccFactorDetailRow
        For Each dr In fa.GetViwAccFactorDetailRows
            Dim Servic As Boolean = False
            Dim Ware As dsAccounts.AccListRow
            ' The account row for the ordered item is looked up, and its warehouse info decides
            ' whether the row is excluded.
            Ware = FindAccListRow(dr.OrderTotalID, dr.OrderControlID, dr.OrderDetailID1, dr.OrderDetailID2, False, False)
            If Not Ware Is Nothing Then
                Dim Inf As dsAccounts.AccWarehouseInfoRow
                Inf = GetWarehouseInfo(Ware)
                If Not Inf Is Nothing AndAlso Not Inf.IsDescriptionNull Then
                    If Inf.Description.StartsWith("«خدمات»") Then
                        Number -= 1
                        Servic = True
                    End If
                End If
            End If
            If Not Servic Then
                Value += dr.Request
                If Not dr.IsValue2Null Then
                    Value2 += dr.Value2
                End If
                ' Unit keeps the first unit name seen. A later, different name replaces it with a
                ' fixed mixed-units literal, which then stays because every later name differs
                ' from it. Unit2 follows the same rule.
                If Not dr.IsUnitNameNull Then
                    If Unit = String.Empty Then
                        Unit = dr.UnitName
                    ElseIf Unit <> dr.UnitName Then
                        Unit = "چند واحد"
                    End If
                End If
                If Not dr.IsUnit2NameNull Then
                    If Unit2 = String.Empty Then
                        Unit2 = dr.Unit2Name
                    ElseIf Unit2 <> dr.Unit2Name Then
                        Unit2 = "چند واحد"
                    End If
                End If
            End If
        Next
        s = s.Replace(Language.StandardText("«مقدار»"), Math.Round(Value, ActualPrecision(Value, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«واحد»"), Unit)
        s = s.Replace(Language.StandardText("«مقدار2»", True), Math.Round(Value2, ActualPrecision(Value2, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«مقدار2»"), Math.Round(Value2, ActualPrecision(Value2, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        s = s.Replace(Language.StandardText("«واحد2»", True), Unit2)
        s = s.Replace(Language.StandardText("«واحد2»"), Unit2)
        s = s.Replace(Language.StandardText("«نوع فرم»"), FactorFormName(fa.Type, fa.TaxIns))

        s = s.Replace(Language.StandardText("«شماره»"), CStr(fa.Number))
        s = s.Replace(Language.StandardText("«شماره دستی»"), CStr(fa.UserNumber))
        s = s.Replace(Language.StandardText("«شماره دستي»"), CStr(fa.UserNumber))
        s = s.Replace(Language.StandardText("«تاریخ»"), New PersianDate(fa._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "-"))
        s = s.Replace(Language.StandardText("«تاريخ»"), New PersianDate(fa._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "-"))
        s = s.Replace(Language.StandardText("«خریدار»"), Name)
        s = s.Replace(Language.StandardText("«خريدار»"), Name)
        s = s.Replace(Language.StandardText("«فروشنده»"), Name)
        s = s.Replace(Language.StandardText("«توضیحات»"), fa.Description.Trim)
        s = s.Replace(Language.StandardText("«توضيحات»"), fa.Description.Trim)
        s = s.Replace(Language.StandardText("«تعداد»"), CStr(Number))
        s = s.Replace(Language.StandardText("«تعداد بحروف»"), DorraTia.Tools.Num2Alphabet(CDec(Number)))
        s = s.Replace(Language.StandardText("«شرایط فروش»"), IIf(fa.PayType, "نقدی", IIf(fa.PayTime > 0, fa.PayTime & " روزه", "غیر نقدی")))
        s = s.Replace(Language.StandardText("«شرايط فروش»"), IIf(fa.PayType, "نقدی", IIf(fa.PayTime > 0, fa.PayTime & " روزه", "غیر نقدی")))
        s = s.Replace(Language.StandardText("«نوع فروش»"), IIf(fa.SellType = 2, "صادراتی", "داخلی"))

        Dim len As Integer = s.Length
        If len > 2000 Then
            len = 2000
        End If
        Return Language.StandardText(s.Substring(0, len), False, SharedData.AppConfig.Global.ChangeDigitShapes)
    End Function
    ''' <summary>
    ''' Shortcut to the overload above with the Summary template.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal Number As Long, ByVal fa As AccFactorRow, ByVal Name As String, ByVal Type As FactorType) As String
        Return GenerateDocDescription(DescriptionType.Summary, Number, fa, Name, Type)
    End Function
    ''' <summary>
    ''' The three Buy types take the Buy template from AppConfig.Factor; every other type takes the
    ''' general one. The five helpers below apply the same rule to their own templates.
    ''' </summary>
    Private Shared Function DetailText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuyDetailText
        End If
        Return AppConfig.Factor.DetailText
    End Function
    Private Shared Function DiscontText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuyDiscontText
        End If
        Return AppConfig.Factor.DiscontText
    End Function
    Private Shared Function MaliatText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuyMaliatText
        End If
        Return AppConfig.Factor.MaliatText
    End Function
    Private Shared Function PrePayText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuyPrePayText
        End If
        Return AppConfig.Factor.PrePayText
    End Function
    Private Shared Function HamlText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuyHamlText
        End If
        Return AppConfig.Factor.HamlText
    End Function
    Private Shared Function SumBuyerText(ByVal FormType As FactorType) As String
        If FormType = FactorType.BuyBargasht OrElse FormType = FactorType.BuyFactor OrElse FormType = FactorType.BuyEstelahi Then
            Return AppConfig.Factor.BuySumBuyerText
        End If
        Return AppConfig.Factor.SumBuyerText
    End Function
    ''' <summary>
    ''' Maps DescType to its template helper. A value outside the enum falls back to DetailText.
    ''' </summary>
    Private Shared Function DescText(ByVal DescType As DescriptionType, ByVal FormType As FactorType) As String
        Select Case DescType
            Case DescriptionType.Summary
                Return SumBuyerText(FormType)
            Case DescriptionType.Haml
                Return HamlText(FormType)
            Case DescriptionType.Maliat
                Return MaliatText(FormType)
            Case DescriptionType.Takhfif
                Return DiscontText(FormType)
            Case DescriptionType.PrePayment
                Return PrePayText(FormType)
            Case Else
                Return DetailText(FormType)
        End Select
    End Function
    ''' <summary>
    ''' Builds a one-line text for a whole header from the detail template, and adds the sum of its
    ''' details' TotalPrice to Totalprice. Totalprice is ByRef and is not reset, so callers start it
    ''' at 0. Unit name, item title and net price each keep the first value seen and switch to a
    ''' mixed marker when a later row differs; for price the marker is -1, printed as a literal
    ''' placeholder.
    ''' </summary>
    Public Function GenerateDocDescription(ByVal MainRow As AccFactorRow, ByRef Totalprice As Decimal) As String
        Dim s As String = DetailText(CType(MainRow.Type, AccTypes.FactorType))
        Dim Unit As String = ""
        Dim Order As String = ""
        Dim FirstPrice As Decimal = 0
        Dim Val As Decimal = 0
        Dim OftRate As Decimal = 0
        For Each dr As AccFactorDetailRow In MainRow.GetAccFactorDetailRows
            ' Each detail row must have a loaded view row, since index 0 is read directly.
            Dim tr As ViwAccFactorDetailRow = dr.GetViwAccFactorDetailRows(0)
            If Unit <> tr.UnitName Then
                If Unit = String.Empty Then
                    Unit = tr.UnitName
                Else
                    Unit = "«واحدهای مختلف»"
                End If
            End If
            If Order <> tr.OrderTitle Then
                If Order = String.Empty Then
                    Order = tr.OrderTitle
                Else
                    Order = "«کالاهای مختلف»"
                End If
            End If
            ' FirstPrice uses 0 for unset and -1 for mixed. Example: net prices 100 and 100 keep
            ' 100; 100 then 120 give -1.
            If FirstPrice <> tr.NetPrice Then
                If FirstPrice = 0 Then
                    FirstPrice = tr.NetPrice
                Else
                    FirstPrice = -1
                End If
            End If
            Totalprice += dr.TotalPrice
            Val += dr.Request
            ' OftRate accumulates the discounted part of the quantity. Example: Request 10 at Oft
            ' 20 plus Request 5 at Oft 0 give Val 15 and OftRate 2, printed as 13(15).
            OftRate += dr.Request * dr.Oft / 100
        Next
        Dim sFormat As String = AccTools.Common.NumberFormat(AccTools.SharedData.AppConfig.Factor.Decimals)
        If OftRate <> 0 Then
            s = s.Replace(Language.StandardText("«مقدار»"), Math.Round(Val - OftRate, ActualPrecision((Val - OftRate), SharedData.AppConfig.Factor.Decimals)).ToString & "(" & Math.Round(Val, ActualPrecision(Val, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat) & ")")
        Else
            s = s.Replace(Language.StandardText("«مقدار»"), Math.Round(Val, ActualPrecision(Val, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat))
        End If
        s = s.Replace(Language.StandardText("«واحد»"), Unit)

        s = s.Replace("«کالا-»", Order)
        s = s.Replace(Language.StandardText("«کالا-»"), Order)
        s = s.Replace("«کالا»", Common.GetShortAccountName(Order))
        s = s.Replace(Language.StandardText("«کالا»"), Common.GetShortAccountName(Order))
        s = s.Replace("«فی»", IIf(FirstPrice >= 0, Math.Round(FirstPrice, ActualPrecision(FirstPrice, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat), "«چند فی»"))
        s = s.Replace(Language.StandardText("«فی»"), IIf(FirstPrice >= 0, Math.Round(FirstPrice, ActualPrecision(FirstPrice, SharedData.AppConfig.Factor.Decimals)).ToString(sFormat), "«چند فی»"))
        s = s.Replace(Language.StandardText("«نوع فرم»"), FactorFormName(MainRow.Type, MainRow.TaxIns))
        s = s.Replace(Language.StandardText("«شماره»"), CStr(MainRow.Number))
        s = s.Replace(Language.StandardText("«شماره دستی»"), CStr(MainRow.UserNumber))
        s = s.Replace(Language.StandardText("«شماره دستي»"), CStr(MainRow.UserNumber))
        s = s.Replace("«تاریخ»", New PersianDate(MainRow._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "-"))
        s = s.Replace(Language.StandardText("«تاریخ»"), New PersianDate(MainRow._Date).Value(SharedData.AppConfig.Company.TarikhShamsi, IIf(SharedData.AppConfig.Global.ChangeDigitShapes, SharedData.AppConfig.Global.RevDate, Not SharedData.AppConfig.Global.RevDate), Not SharedData.AppConfig.Company.TarikhBaGharn, "-"))

        If MainRow.IsPersonNameNull Then
            s = s.Replace(Language.StandardText("«خریدار»"), "")
            s = s.Replace(Language.StandardText("«فروشنده»"), "")
        Else
            s = s.Replace(Language.StandardText("«خریدار»"), MainRow.PersonName)
            s = s.Replace(Language.StandardText("«فروشنده»"), MainRow.PersonName)
        End If
        s = s.Replace(Language.StandardText("«توضیحات»"), MainRow.Description.Trim)
        s = s.Replace(Language.StandardText("«توضیحات»"), MainRow.Description.Trim)
        s = s.Replace(Language.StandardText("«تعداد»"), CStr(1))
        s = s.Replace(Language.StandardText("«شرایط فروش»"), IIf(MainRow.PayType, "نقدی", IIf(MainRow.PayTime > 0, MainRow.PayTime & " روزه", "غیر نقدی")))
        s = s.Replace(Language.StandardText("«نوع فروش»"), IIf(MainRow.SellType = 2, "صادراتی", "داخلی"))

        Dim len As Integer = s.Length
        If len > 2000 Then
            len = 2000
        End If
        Return Language.StandardText(s.Substring(0, len), False, SharedData.AppConfig.Global.ChangeDigitShapes)

    End Function
    ''' <summary>
    ''' Builds two balancing article rows for one detail, both carrying the detail's text: a debit
    ''' of TotalPrice and a credit of the same amount to the header's person account. The debit goes
    ''' to the SoodVaZiyan account that GetCorespondAcc returns for the ordered item, or to the
    ''' item's own account when none is found. Example: TotalPrice 1000 gives a debit of 1000 and a
    ''' credit of 1000. The rows sit in a new standalone table with HeaderID and RelationID 0.
    ''' </summary>
    Public Function GenerateDetailedArticle(ByVal tr As AccFactorDetailRow) As dsFactor.AccDocItemDataTable
        Dim dt As New dsFactor.AccDocItemDataTable
        Dim desc As String = GenerateDocDescription(tr)
        Dim newRow As dsFactor.AccDocItemRow
        newRow = dt.NewAccDocItemRow()
        Dim FindAcc As dsAccounts.AccListRow
        FindAcc = GetCorespondAcc(AccountType.SoodVaZiyan, tr.OrderTotalID, tr.OrderControlID, tr.OrderDetailID1, tr.OrderDetailID2)
        If FindAcc Is Nothing Then
            newRow.TotalID = tr.OrderTotalID
            newRow.ControlID = tr.OrderControlID
            newRow.DetailID1 = tr.OrderDetailID1
            newRow.DetailID2 = tr.OrderDetailID2
        Else
            newRow.TotalID = FindAcc.TotalID
            newRow.ControlID = FindAcc.ControlID
            newRow.DetailID1 = FindAcc.DetailID1
            newRow.DetailID2 = FindAcc.DetailID2
        End If
        newRow.Credit = 0
        newRow.Debit = tr.TotalPrice
        newRow.Description = desc
        newRow.RelationID = 0
        newRow.HeaderID = 0
        newRow.ShowOrder = 0
        newRow.UpdateDate = Now()
        newRow.Updater = 0
        dt.AddAccDocItemRow(newRow)


        newRow = dt.NewAccDocItemRow()
        newRow.TotalID = tr.AccFactorRow.PersonTotalID
        newRow.ControlID = tr.AccFactorRow.PersonControlID
        newRow.DetailID1 = tr.AccFactorRow.PersonDetailID1
        newRow.DetailID2 = tr.AccFactorRow.PersonDetailID2
        newRow.Credit = tr.TotalPrice
        newRow.Debit = 0
        newRow.Description = desc
        newRow.RelationID = 0
        newRow.HeaderID = 0
        newRow.ShowOrder = 0
        newRow.UpdateDate = Now()
        newRow.Updater = 0
        dt.AddAccDocItemRow(newRow)
        Return dt
    End Function
    ''' <summary>
    ''' Builds one debit row per detail, choosing accounts as GenerateDetailedArticle does, and one
    ''' credit row to the person account for the header total, so debits and credits balance. Each
    ''' detail's DocItemID is set to the ID its new row holds when created, linking detail and
    ''' article before either is saved.
    ''' </summary>
    Public Function GenerateBriefArticle(ByVal Row As AccFactorRow) As dsFactor.AccDocItemDataTable
        Dim dtArticle As New dsFactor.AccDocItemDataTable
        Dim desc As String
        Dim Desc2 As String
        Dim Receive As dsFactor.AccDocItemRow
        Dim TotalPrice As Decimal = 0
        ' TotalPrice is accumulated by the header-level GenerateDocDescription through its ByRef
        ' parameter.
        desc = GenerateDocDescription(Row, TotalPrice)

        For Each dr As AccFactorDetailRow In Row.GetAccFactorDetailRows
            Desc2 = GenerateDocDescription(dr)
            Receive = dtArticle.NewAccDocItemRow
            dr.DocItemID = Receive.ID
            Dim FindAcc As dsAccounts.AccListRow
            FindAcc = GetCorespondAcc(AccountType.SoodVaZiyan, dr.OrderTotalID, dr.OrderControlID, dr.OrderDetailID1, dr.OrderDetailID2)
            If FindAcc Is Nothing Then
                Receive.TotalID = dr.OrderTotalID
                Receive.ControlID = dr.OrderControlID
                Receive.DetailID1 = dr.OrderDetailID1
                Receive.DetailID2 = dr.OrderDetailID2
            Else
                Receive.TotalID = FindAcc.TotalID
                Receive.ControlID = FindAcc.ControlID
                Receive.DetailID1 = FindAcc.DetailID1
                Receive.DetailID2 = FindAcc.DetailID2
            End If
            Receive.Debit = dr.TotalPrice
            Receive.Credit = 0
            Receive.Description = Desc2
            Receive.RelationID = 0
            Receive.HeaderID = 0
            Receive.ShowOrder = 0
            Receive.UpdateDate = Now()
            Receive.Updater = 0
            dtArticle.AddAccDocItemRow(Receive)
        Next
        Receive = dtArticle.NewAccDocItemRow
        Receive.TotalID = Row.PersonTotalID
        Receive.ControlID = Row.PersonControlID
        Receive.DetailID1 = Row.PersonDetailID1
        Receive.DetailID2 = Row.PersonDetailID2
        Receive.Debit = 0
        Receive.Credit = TotalPrice
        Receive.Description = desc
        Receive.RelationID = 0
        Receive.HeaderID = 0
        Receive.ShowOrder = 0
        Receive.UpdateDate = Now()
        Receive.Updater = 0
        dtArticle.AddAccDocItemRow(Receive)
        Return dtArticle
    End Function
    ''' <summary>
    ''' Sums TotalPrice over the first Number detail rows. It creates one debit row to the first
    ''' row's Other account and one matching credit row to the header's person account, both with
    ''' the summary text. trs must hold at least Number rows, and trs(0) is read even when Number is
    ''' 0. Example: Number 2 with prices 300 and 200 gives a debit and a credit of 500.
    ''' </summary>
    Public Function GenerateTemp2Article(ByVal Number As Long, ByVal trs() As AccFactorDetailRow) As dsFactor.AccDocItemDataTable
        Dim dtArticle As New dsFactor.AccDocItemDataTable
        Dim desc As String
        Dim Receive As dsFactor.AccDocItemRow
        Dim TotalPrice As Decimal = 0
        For i As Integer = 1 To Number
            TotalPrice += trs(i - 1).TotalPrice
        Next
        desc = GenerateDocDescription(Number, trs(0).AccFactorRow, "", trs(0).AccFactorRow.Type)

        Receive = dtArticle.NewAccDocItemRow
        Receive.TotalID = trs(0).OtherTotalID
        Receive.ControlID = trs(0).OtherControlID
        Receive.DetailID1 = trs(0).OtherDetailID1
        Receive.DetailID2 = trs(0).OtherDetailID2
        Receive.Credit = 0
        Receive.Debit = TotalPrice
        Receive.Description = desc
        Receive.RelationID = 0
        Receive.HeaderID = 0
        Receive.ShowOrder = 0
        Receive.UpdateDate = Now()
        Receive.Updater = 0
        dtArticle.AddAccDocItemRow(Receive)


        Receive = dtArticle.NewAccDocItemRow
        Receive.TotalID = trs(0).AccFactorRow.PersonTotalID
        Receive.ControlID = trs(0).AccFactorRow.PersonControlID
        Receive.DetailID1 = trs(0).AccFactorRow.PersonDetailID1
        Receive.DetailID2 = trs(0).AccFactorRow.PersonDetailID2
        Receive.Credit = TotalPrice
        Receive.Debit = 0
        Receive.Description = desc
        Receive.RelationID = 0
        Receive.HeaderID = 0
        Receive.ShowOrder = 0
        Receive.UpdateDate = Now()
        Receive.Updater = 0
        dtArticle.AddAccDocItemRow(Receive)
        Return dtArticle
    End Function
    ''' <summary>
    ''' Returns the ID of the document header with this Number, loading it and its items into ds if
    ''' needed, or 0 when no such header exists. A header already in ds is returned at once, without
    ''' a query.
    ''' </summary>
    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As AccWinData.dsFactor) As Long
        Dim com As New SqlCommand("", myConnection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        Dim drs() As AccDocHeaderRow
        drs = ds.AccDocHeader.Select("Number=" & DocNum)
        If drs.Length > 0 Then Return drs(0).ID
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
            ' Whether Load added a row is judged by comparing the row count before and after; the
            ' new header is then the last row of the table.
            Dim i As Integer = ds.AccDocHeader.Count
            ds.AccDocHeader.Load(com.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
            If ds.AccDocHeader.Count <= i Then
                Return 0
            Else
                com.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                ds.AccDocItem.Load(com.ExecuteReader(CommandBehavior.Default), LoadOption.OverwriteChanges)
                Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
            End If
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Delegates to the ReorderFactorNumbers stored procedure through ExecuteProcedure, which runs
    ''' outside this instance's transaction.
    ''' </summary>
    Public Function RearrangeFactorNumbers(ByVal TheType As FactorType, ByVal StartNumber As Long, ByVal FromNumber As Long, ByVal ToNumber As Long) As Integer
        Return ExecuteProcedure("ReorderFactorNumbers", TheType, StartNumber, FromNumber, ToNumber)
    End Function
    ''' <summary>
    ''' Runs a stored procedure on SharedData.MainConnection with four Int parameters and returns
    ''' its first result column converted to Integer. The connection is opened only if it was
    ''' closed, and closed again only in that case.
    ''' </summary>
    Public Shared Function ExecuteProcedure(ByVal ProcedureName As String, ByVal TheType As FactorType, ByVal StartNumber As Long, ByVal FromNumber As Long, ByVal ToNumber As Long) As Integer
        Dim cmd As New SqlCommand(ProcedureName, SharedData.MainConnection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Dim OpenConnection As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            OpenConnection = True
        End If
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@FormType", SqlDbType.Int)
            cmd.Parameters("@FormType").Value = TheType
            cmd.Parameters.Add("@StartNumber", SqlDbType.Int)
            cmd.Parameters("@StartNumber").Value = StartNumber
            cmd.Parameters.Add("@FromNumber", SqlDbType.Int)
            cmd.Parameters("@FromNumber").Value = FromNumber
            cmd.Parameters.Add("@ToNumber", SqlDbType.Int)
            cmd.Parameters("@ToNumber").Value = ToNumber
            Return cmd.ExecuteScalar()
        Finally
            If OpenConnection Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal by doubling each quote, so it's becomes it''s.
    ''' Nothing becomes an empty literal.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        If Value Is Nothing Then Return String.Empty
        Return Value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Runs a statement on SharedData.MainConnection and returns the affected-row count. On an
    ''' exception it reports through ReportErrors and returns 0 (False converted to Integer), so
    ''' callers cannot tell a failure from zero affected rows.
    ''' </summary>
    Private Shared Function ExecuteSQL(ByVal SQLCmd As String) As Integer
        Dim cmd As New SqlCommand(SQLCmd, SharedData.MainConnection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Dim OpenConnection As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            OpenConnection = True
        End If
        Try
            Return cmd.ExecuteNonQuery()
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return False
        Finally
            If OpenConnection Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Like ExecuteSQL, but returns the first column of the first row as Integer; errors also give
    ''' 0. SaveLog uses it to read SCOPE_IDENTITY after an insert in the same batch.
    ''' </summary>
    Private Shared Function ExecuteCountSQL(ByVal SQLCmd As String) As Integer
        Dim cmd As New SqlCommand(SQLCmd, SharedData.MainConnection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Dim OpenConnection As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            OpenConnection = True
        End If
        Try
            Return CInt(cmd.ExecuteScalar)
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return False
        Finally
            If OpenConnection Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Removes document items with RelationTable 12 or 13 that point at details of the chosen
    ''' headers, then clears DocItemID and DocItemRelationID on those details. The two statements
    ''' run separately on the main connection, and only the first one's count is returned.
    ''' </summary>
    Public Shared Function DeleteDocs(ByVal FactorFrom As Long, ByVal FactorTo As Long, ByVal Types As String) As Integer
        Dim res As Integer = ExecuteSQL("delete AccDocItem where RelationTable in (12,13) and RelationTableID in (Select ID from AccFactorDetail where FactorID in (Select ID from AccFactor where Type in (" & Types & ") AND Number Between " & FactorFrom & " and " & FactorTo & " ))")
        ExecuteSQL("update AccFactorDetail set DocItemID=0,DocItemRelationID=0 where (DocItemID<>0 or DocItemRelationID<>0) and FactorID in (Select ID from AccFactor where Type in (" & Types & ") AND Number Between " & FactorFrom & " and " & FactorTo & " )")
        Return res
    End Function
    Public Function DeleteFull(ByVal FactorID As Long, Optional ByVal OnlyRelation As Boolean = False, Optional ByVal Deleteware As Boolean = True, Optional ByVal DeleteSellFactor As Boolean = True) As Boolean
        Dim cmd As New SqlCommand("DeleteFactorAndRelations", SharedData.MainConnection)
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
        Dim OpenConnection As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            OpenConnection = True
        End If
        Try
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@FactorID", SqlDbType.BigInt)
            cmd.Parameters("@FactorID").Value = FactorID
            cmd.Parameters.Add("@OnlyRelation", SqlDbType.Bit)
            cmd.Parameters("@OnlyRelation").Value = IIf(OnlyRelation, 1, 0)
            cmd.Parameters.Add("@fNotWare", SqlDbType.Bit)
            cmd.Parameters("@fNotWare").Value = IIf(Deleteware, 0, 1)
            cmd.Parameters.Add("@fNotSellFactor", SqlDbType.Bit)
            cmd.Parameters("@fNotSellFactor").Value = IIf(DeleteSellFactor, 0, 1)
            Return cmd.ExecuteScalar()
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return False
        Finally
            If OpenConnection Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Stores the tax identifiers on one header. Returns True only when exactly one row was
    ''' updated, so a missing ID or an ExecuteSQL failure (0) gives False.
    ''' </summary>
    Public Function UpdateUID(ByVal FactorID As Long, UID As Guid, TaxUID As String, Ins As Integer, Taxid As String, Irtaxid As String) As Boolean
        Dim Result As Integer = ExecuteSQL("update AccFactor set UID='" & UID.ToString & "', TaxUID='" & SqlText(TaxUID) & "', TaxIns=" & Ins.ToString & ",Taxid='" & SqlText(Taxid) & "',Irtaxid='" & SqlText(Irtaxid) & "' where ID=" & FactorID)
        Return IIf(Result = 1, True, False)
    End Function
    ''' <summary>
    ''' Writes UID and TaxUID only when the header exists and its TaxUID is still blank: NULL, an
    ''' empty string, or equal to the text of the uniqueidentifier cast in the query. Each check and
    ''' the update are separate statements, with no transaction around them.
    ''' </summary>
    Public Function UpdateUIDIfEmpty(ByVal FactorID As Long, UID As Guid, TaxUID As String) As Boolean
        Dim Result As Integer = ExecuteCountSQL("select Count(*) from AccFactor where ID=" & FactorID)
        If Result = 1 Then
            Result = ExecuteCountSQL("select Count(*) from AccFactor where ID=" & FactorID & " AND (TaxUID = Cast(CAST(0x0 AS UNIQUEIDENTIFIER) as Nvarchar(100)) or TaxUID='' or TaxUID is null)")
            If Result = 1 Then
                Result = ExecuteSQL("update AccFactor set UID='" & UID.ToString & "', TaxUID='" & SqlText(TaxUID) & "' where ID=" & FactorID)
                Return IIf(Result = 1, True, False)
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Loads a header's tax log into ds: the TaxFactorHeader row, its TaxFactorBody rows, and the
    ''' TaxResults rows sharing the header's ReferenceNumber. The results get a constant HeaderID
    ''' column equal to ID so they can relate to the header. Constraints stay off after loading.
    ''' Errors are shown and reported, and give False.
    ''' </summary>
    Public Function LoadLog(ByVal ds As dsTax, ByVal ID As Long) As Boolean
        Dim com As New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans

        Try
            ds.EnforceConstraints = False
            com.CommandText = "Select * from TaxFactorHeader where ID=" & ID
            ds.TaxFactorHeader.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            com.CommandText = "Select * from TaxFactorBody where HeaderID=" & ID
            ds.TaxFactorBody.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            com.CommandText = "Select " & ID & " as HeaderID, * from TaxResults where ReferenceNumber IN (select ReferenceNumber  from TaxFactorHeader where ID=" & ID & ")"
            ds.TaxResults.Load(com.ExecuteReader(), LoadOption.OverwriteChanges)
            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "خطای بازخوانی اطلاعات مرتبط با فاکتور" & ID, "")
            ReportErrors(ex, "", True)
            Return False
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Appends a tax log in three steps. One TaxFactorHeader insert returns its new identity as
    ''' HeaderLogID, then one TaxFactorBody row is inserted per body row, then the matching
    ''' TaxResults rows from the same dataset. Each statement runs on its own through ExecuteSQL, so
    ''' rows inserted before a later failure stay. Text values go through SqlText, and dates are
    ''' written as invariant year/month/day with time. Returns False when the header insert yields
    ''' 0.
    ''' </summary>
    Public Function SaveLog(ByVal HeaderRow As FactorHeaderRow) As Boolean
        Try
            Dim QueryStr As String
            With HeaderRow
                QueryStr = "INSERT INTO [dbo].[TaxFactorHeader] " & _
                     "([ID],[Number],[UserNumber],[Taxid],[Date],[DatePer],[Indatim],[CreateDate]," & _
                     "[CreateDatePer],[Indati2m],[Inty],[Inno],[Irtaxid],[Inp],[Ins],[Tins],[Description],[UpdateDate]," & _
                     "[Updater],[Tob],[Bid],[Tinb],[Sbc],[Bpc],[Bbc],[Ft],[Bpn],[Scln]," & _
                     "[Scc],[Crn],[Billid],[PersonTitle],[TprdisTotalPrice],[TdisDiscont],[Tadis],[TvamMaliatAfzodeh],[TodamSayerMaliat],[TbillPaid]," & _
                     "[Setm],[CapNaghdi],[InspNesieh],[TvopPaiedTax],[Tax17],[Cdcn],[Cdcd],[Tonw],[Torv],[Tocv]" & _
                     ",[UID],[ReferenceNumber],[InsertDate],[Inserter]) " & _
                     "VALUES " & _
                     " (" & .ID & "," & .Number.ToString & "," & .UserNumber.ToString & ",'" & SqlText(.Taxid) & "',Convert(datetime, '" & ._Date.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111),'" & SqlText(.DatePer) & "'," & .Indatim.ToString & "," & _
                     "Convert(datetime, '" & .CreateDate.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111),'" & SqlText(.CreateDatePer) & "'," & .Indati2m.ToString & "," & .Inty.ToString & ",'" & SqlText(.Inno) & "','" & SqlText(.Irtaxid) & "'," & .Inp.ToString & "," & .Ins.ToString & ",'" & SqlText(.Tins) & "','" & SqlText(.Description) & "'," & _
                     "Convert(datetime, '" & .UpdateDate.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111)," & .Updater.ToString & "," & .Tob.ToString & ",'" & SqlText(.Bid) & "','" & SqlText(.Tinb) & "','" & SqlText(.Sbc) & "','" & SqlText(.Bpc) & "','" & SqlText(.Bbc) & "'," & .Ft.ToString & ",'" & SqlText(.Bpn) & "','" & SqlText(.Scln) & "'," & _
                     "'" & SqlText(.Scc) & "','" & SqlText(.Crn) & "','" & SqlText(.Billid) & "',N'" & SqlText(.PersonTitle) & "'," & .TprdisTotalPrice.ToString & "," & .TdisDiscont.ToString & "," & .Tadis.ToString & "," & .TvamMaliatAfzodeh.ToString & "," & .TodamSayerMaliat.ToString & "," & .TbillPaid.ToString & "," & _
                     "" & .Setm.ToString & "," & .CapNaghdi.ToString & "," & .InspNesieh.ToString & "," & .TvopPaiedTax.ToString & "," & .Tax17.ToString & ",'" & SqlText(.Cdcn) & "'," & .Cdcd.ToString & "," & .Tonw.ToString & "," & .Torv.ToString & "," & .Tocv.ToString & "," & _
                     "'" & .UID.ToString & "','" & SqlText(.ReferenceNumber.ToString) & "',Convert(datetime, '" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111)," & PublicValues.CurUser.ID & ")"

                ' Batching the insert with SELECT SCOPE_IDENTITY() returns the identity created by
                ' this insert rather than one from a trigger. A failure reported by
                ' ExecuteCountSQL gives 0.
                Dim HeaderLogID As Integer = ExecuteCountSQL(QueryStr & "; SELECT SCOPE_IDENTITY()")
                Dim UpdatedRows As Integer = IIf(HeaderLogID = 0, 0, 1)
                If UpdatedRows > 0 Then
                    Dim BodyRow As FactorBodyRow
                    For Each BodyRow In HeaderRow.GetFactorBodyRows
                        With BodyRow
                            QueryStr = "INSERT INTO [dbo].[TaxFactorBody] " & _
                                 "([HeaderLogID]," & _
                                 " [HeaderID], " & _
                                 " [Sstid]," & _
                                 "[Sstt],[Mu],[Am],[Fee],[Cfee],[Cut],[Exr],[Prdis],[Dis],[Adis]," & _
                                 "[Vra],[Vam],[Odt],[Odr],[Odam],[Olt],[Olr],[Olam],[Consfee]," & _
                                 "[Spro],[Bros],[Tcpbs],[Cop],[Vop],[Bsrn],[Tsstam],[Nw],[Ssrv]," & _
                                 "[Sscv],[InsertDate],[Inserter]) " & _
                     "VALUES " & _
                     " (" & HeaderLogID.ToString & "," & .HeaderID & ",'" & SqlText(.Sstid) & "',N'" & SqlText(.Sstt) & "','" & SqlText(.Mu) & "'," & .Am.ToString & "," & .Fee.ToString & "," & .Cfee.ToString & ",'" & SqlText(.Cut) & "'," & .Exr.ToString & "," & .Prdis.ToString & "," & .Dis.ToString & "," & .Adis.ToString & "," & _
                     "" & .Vra.ToString & "," & .Vam.ToString & ",'" & SqlText(.Odt) & "'," & .Odr.ToString & "," & .Odam.ToString & ",'" & SqlText(.Olt) & "'," & .Olr.ToString & "," & .Olam.ToString & "," & .Consfee.ToString & "," & _
                     "" & .Spro.ToString & "," & .Bros.ToString & "," & .Tcpbs.ToString & "," & .Cop.ToString & "," & .Vop.ToString & ",'" & SqlText(.Bsrn) & "'," & .Tsstam.ToString & "," & .Nw.ToString & "," & .Ssrv.ToString & "," & _
                     "" & .Sscv.ToString & ",Convert(datetime,'" & Date.Now.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111)," & PublicValues.CurUser.ID & ")"
                            UpdatedRows = ExecuteSQL(QueryStr)
                        End With
                    Next
                    If Not HeaderRow.Table.DataSet Is Nothing Then
                        Dim Rows() As DataRow
                        ' Matches ReferenceNumber both with and without one leading space, the
                        ' same pair that TaxSetSuccess updates.
                        Rows = CType(HeaderRow.Table.DataSet, dsTax).Results.Select("ReferenceNumber=' " & HeaderRow.ReferenceNumber.Trim.ToString & "' OR ReferenceNumber='" & HeaderRow.ReferenceNumber.Trim.ToString & "'")
                        For Each dr As dsTax.ResultsRow In Rows
                            With dr
                                ' FAILED is stored inverted: True writes 0 and False writes 1.
                                QueryStr = "INSERT INTO [dbo].[TaxResults] ([UID],[ReferenceNumber],[Status],[FAILED],[ConfirmationReferenceId],[Type],[code],[msg],[detail],[InsertDate],[Inserter]) VALUES  ('" & .UID.ToString & "','" & SqlText(.ReferenceNumber.ToString) & "','" & SqlText(.Status) & "'," & IIf(.FAILED, 0, 1) & ",'" & SqlText(.ConfirmationReferenceId.ToString) & "','" & SqlText(.Type) & "','" & SqlText(.code) & "',N'" & SqlText(.msg) & "','" & SqlText(.Detail.ToString) & "',Convert(datetime,'" & DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "', 111)," & PublicValues.CurUser.ID & ")"
                                UpdatedRows = ExecuteSQL(QueryStr)
                            End With
                        Next
                    End If
                Else
                    Return False
                End If
            End With

            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "خطای ذخیره", "")
            ReportErrors(ex, "", True)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Describes which headers refer to FactorID through IrID, based on TaxIns. Values 2, 3 and 4
    ''' each add a label with that header's Number, other values and NULL add nothing, and entries
    ''' are joined by " - ". Example: rows with TaxIns 2/Number 15 and TaxIns 4/Number 18 give
    ''' label2 15 - label4 18. Errors return a prefixed message text instead of throwing.
    ''' </summary>
    Public Function GetStatus(ByVal FactorID As Long) As String
        Dim res As String = ""
        Dim com As New SqlCommand("Select ID, Number, TaxIns from AccFactor WITH(NOLOCK) where IrID = " & FactorID, Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            Dim reader As SqlClient.SqlDataReader = com.ExecuteReader(CommandBehavior.Default)
            Do While reader.Read
                If Not reader.IsDBNull(2) Then
                    If res.Length > 0 Then
                        res &= " - "
                    End If
                    ' GetInt32 and GetInt64 require TaxIns to be stored as int and Number as
                    ' bigint.
                    Select Case reader.GetInt32(2)
                        Case 2
                            res &= "اصلاح با " & reader.GetInt64(1)
                        Case 3
                            res &= "ابطال با " & reader.GetInt64(1)
                        Case 4
                            res &= "برگشت با " & reader.GetInt64(1)
                    End Select
                End If

            Loop
            reader.Close()
            Return res
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return "خطا:" & ex.Message
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' True when any TaxResults row sharing the header's ReferenceNumber has Status 'SUCCESS' after
    ''' LTRIM, so a stored leading space still counts. Non-positive IDs and errors give False.
    ''' </summary>
    Public Function TaxSendSuccess(ByVal factorID As Long) As Boolean
        If factorID <= 0 Then Return False
        Dim com As SqlCommand = New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "Select Count(*) from TaxResults where ReferenceNumber in (select ReferenceNumber from TaxFactorHeader where id=" & factorID & ") and LTRIM(Status) = 'SUCCESS'"
            Dim res As Object = com.ExecuteScalar
            If res Is Nothing OrElse res Is DBNull.Value Then
                Return False
            Else
                Return CInt(res) > 0
            End If
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return False
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Marks every result for the ReferenceNumber as 'SUCCESS', matching values stored with or
    ''' without one leading space, and returns True when at least one row changed. An empty
    ''' ReferenceNumber returns False without a query.
    ''' </summary>
    Public Function TaxSetSuccess(ByVal ReferenceNumber As String) As Boolean
        If ReferenceNumber.Length <= 0 Then Return False
        Dim com As SqlCommand = New SqlCommand("", Connection)
        com.CommandTimeout = com.Connection.ConnectionTimeout
        If OpenConn() Then com.Transaction = LockTrans
        Try
            com.CommandText = "UPDATE TaxResults SET Status = 'SUCCESS' where ReferenceNumber=' " & SqlText(ReferenceNumber) & "' OR ReferenceNumber='" & SqlText(ReferenceNumber) & "'"
            Dim res As Object = com.ExecuteNonQuery
            If res Is Nothing OrElse res Is DBNull.Value Then
                Return False
            Else
                Return CInt(res) > 0
            End If
        Catch ex As Exception
            ReportErrors(ex, "", True)
            Return False
        Finally
            CloseConn()
        End Try
    End Function
End Class
