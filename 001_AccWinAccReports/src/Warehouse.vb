' The Warehouse class reads and saves warehouse documents in SQL Server and computes stock
' remainders and value totals for an account. Its instance members use a connection that is either
' obtained in the parameterless constructor, where the object owns it, or borrowed together with a
' caller's transaction. Instance queries other than GetRemainder wrap their work in OpenConn and
' CloseConn, so a connection that was already open stays open and the held transaction is attached
' to it. Shared members run on SharedData.MainConnection or a given connection instead, and name
' lookups read AppConfig.Warehouse. Dispose or Clear ends an owned object by rolling back any live
' transaction and closing the connection.
Option Explicit On

Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports AccWin.AccTools.SharedData
Imports AccWinData
Imports System.Data.SqlClient
<CLSCompliant(True)>
Partial Public Class Warehouse
    Implements IDisposable

    ''' <summary>
    ''' Transaction given to commands whenever OpenConn finds the connection already open; with the
    ''' parameterless constructor it stays Nothing unless set elsewhere.
    ''' </summary>
    Private LockTrans As SqlTransaction
    Private myConnection As SqlConnection
    Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' True when the parameterless constructor made the connection, so Clear and Dispose may roll
    ''' back, close and dispose it; False means the caller owns both the connection and the
    ''' transaction.
    ''' </summary>
    Private TransIsMyOwn As Boolean
    ''' <summary>
    ''' One flag shared by every OpenConn/CloseConn pair, so each OpenConn must be followed by its
    ''' CloseConn before the next OpenConn, or the first call's state is lost.
    ''' </summary>
    Private ConnIsOpen As Boolean

    Protected disposed As Boolean = False
    ''' <summary>
    ''' Returns the configured name for a warehouse number, trimmed. Index 0 and numbers at or past
    ''' the array's length get a generated label that wraps the number, so the result is never
    ''' Nothing for a number outside the array.
    ''' </summary>
    Public Shared ReadOnly Property WareNames(WareNum As Long) As String
        Get
            ' And evaluates both sides, but the indexer only runs inside the branch, so an
            ' out-of-range number cannot fault here. With 11 configured names, 3 gives
            ' WareNames(3) and both 0 and 11 fall to the label.
            If WareNum > 0 And WareNum < AppConfig.Warehouse.WareNames.Length Then
                Return AppConfig.Warehouse.WareNames(WareNum).Trim
            Else
                Return "(انبار " & WareNum.ToString & ")"
            End If
        End Get
    End Property
    Private Shared WareFormNames As String() = New String() {
       "رسید انبار", "حواله انبار", "موجودی اول دوره", "برگشت از خرید", "برگشت از مصرف", "امانی ما نزد دیگران", "برگشت از امانی ما نزد دیگران", "امانی دیگران نزد ما", "برگشت از امانی دیگران نزد ما", "دریافت از تولید", "برگشت به تولید", "حواله فروش", "انتقال بین انبارها", "برگشت فروش", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' True when WareName is one of three default forms for number i: the number in parentheses,
    ''' the same label WareNames builds for an unnamed number, or the bare digits. For i = 4 that is
    ''' "(4)", the label, or "4".
    ''' </summary>
    Private Shared Function IsDefaultWareName(WareName As String, i As Integer) As Boolean
        Return WareName = String.Format("({0})", i) OrElse WareName = String.Format("(انبار {0})", i) OrElse WareName = i.ToString
    End Function

    ''' <summary>
    ''' Maps a name back to its number by scanning slots 0 through MaxWarehouseCount inclusive, so
    ''' WareNames needs at least MaxWarehouseCount + 1 entries. A Nothing name throws at Trim.
    ''' </summary>
    Public Shared ReadOnly Property WareNumber(WareName As String) As Long
        Get
            WareName = WareName.Trim
            ' The first slot that matches wins, scanning from 0 upward.
            For i As Integer = 0 To AppConfig.Warehouse.MaxWarehouseCount
                If AppConfig.Warehouse.WareNames(i).Trim = WareName Then
                    Return i
                ElseIf AppConfig.Warehouse.WareNames(i).Trim = String.Format("({0})", i) AndAlso IsDefaultWareName(WareName, i) Then
                    Return i
                ElseIf AppConfig.Warehouse.WareNames(i).Trim = String.Format("(انبار {0})", i) AndAlso IsDefaultWareName(WareName, i) Then
                    Return i
                ElseIf AppConfig.Warehouse.WareNames(i).Trim = i.ToString AndAlso IsDefaultWareName(WareName, i) Then
                    Return i
                End If
            Next
            ' No match returns 0, the same value a match on slot 0 gives.
            Return 0
        End Get
    End Property
 

    ''' <summary>
    ''' Only an explicit Dispose call releases resources; the finalizer path (disposing False) just
    ''' marks the object. A second call does nothing because disposed is already True.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Me.Clear()
                ' A borrowed connection is left for its owner to dispose.
                If TransIsMyOwn Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Dispose of the resource.
        Dispose(True)
        ' Suppress finalization.
        GC.SuppressFinalize(Me)
    End Sub


    ''' <summary>
    ''' Does nothing for a borrowed connection. For an owned one, it rolls back a transaction that
    ''' is still live and closes the connection. A committed or rolled-back SqlTransaction reports a
    ''' Nothing Connection, which is why the check skips it.
    ''' </summary>
    Public Sub Clear()
        If TransIsMyOwn Then
            If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            ' Closing leaves the connection object usable, so the instance can still run queries
            ' after Clear.
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Owning constructor: the connection is not opened here; OpenConn opens it on first use.
    ''' </summary>
    Public Sub New()
        myConnection = AccTools.PublicValues.GetConnection(240)
        TransIsMyOwn = True
    End Sub

    ''' <summary>
    ''' Borrowing constructor: the caller's transaction is attached whenever Conn is already open,
    ''' and Clear and Dispose leave both untouched.
    ''' </summary>
    Public Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
        LockTrans = Trans
        myConnection = Conn
        TransIsMyOwn = False
    End Sub


    ''' <summary>
    ''' Replacing the connection keeps TransIsMyOwn, so an owning instance will close and dispose
    ''' the new connection too.
    ''' </summary>
    Public Property Connection As SqlConnection
        Get
            Return myConnection
        End Get
        Set(ByVal value As SqlConnection)
            myConnection = value
        End Set
    End Property

    Public ReadOnly Property Transaction As SqlTransaction
        Get
            Return LockTrans
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the connection was already open, which tells the caller it is inside the
    ''' owner's session and must attach LockTrans. Returns False after opening it here, and then
    ''' CloseConn closes it again.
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
    ''' Closes only what OpenConn opened, using the flag from the most recent OpenConn.
    ''' </summary>
    Private Sub CloseConn()
        If Not ConnIsOpen Then myConnection.Close()
    End Sub

    ''' <summary>
    ''' Asks the AccWarehouseGetInOut procedure for an account's in and out quantities in one
    ''' warehouse. It returns in minus out in the main unit and writes the same difference for the
    ''' second unit to RemainderUnit2.
    ''' </summary>
    Public Function GetRemainder(ByVal WarehouseNo As Integer, ByVal ac As dsAccounts.AccListRow, Optional ByRef RemainderUnit2 As Decimal = 0) As Decimal
        ' Runs on SharedData.MainConnection with no transaction, not on this instance's
        ' connection. The shared connection is closed again only if this method opened it.
        Dim Conn As SqlConnection = SharedData.MainConnection
        Dim cmd As SqlCommand = New SqlCommand("AccWarehouseGetInOut", Conn)
        cmd.CommandTimeout = Conn.ConnectionTimeout
        Dim OpenedHere As Boolean = False
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
            OpenedHere = True
        End If
        Dim rVal As Decimal = 0
        Try
            Dim reader As SqlDataReader

            cmd.CommandType = CommandType.StoredProcedure

            cmd.Parameters.Add("@TotalID", SqlDbType.BigInt)
            cmd.Parameters("@TotalID").Value = ac.TotalID

            cmd.Parameters.Add("@ControlID", SqlDbType.BigInt)
            cmd.Parameters("@ControlID").Value = ac.ControlID

            cmd.Parameters.Add("@DetailID1", SqlDbType.BigInt)
            cmd.Parameters("@DetailID1").Value = ac.DetailID1

            cmd.Parameters.Add("@DetailID2", SqlDbType.BigInt)
            cmd.Parameters("@DetailID2").Value = ac.DetailID2

            cmd.Parameters.Add("@WarehouseNo", SqlDbType.BigInt)
            cmd.Parameters("@WarehouseNo").Value = WarehouseNo

            reader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            ' With no row, the result is 0 and RemainderUnit2 keeps whatever value the caller
            ' passed in.
            If reader.Read Then
                Dim ReqIn As Decimal
                Dim ReqOut As Decimal
                If reader.IsDBNull(reader.GetOrdinal("RequestIn")) Then
                    ReqIn = 0
                Else

                    ReqIn = CDec(reader("RequestIn"))
                End If
                If reader.IsDBNull(reader.GetOrdinal("RequestOut")) Then
                    ReqOut = 0
                Else

                    ReqOut = CDec(reader("RequestOut"))
                End If

                ' Each NULL column counts as 0. RequestIn 120 and RequestOut 45 give 75; a NULL
                ' RequestOut would give 120.
                rVal = ReqIn - ReqOut

                If reader.IsDBNull(reader.GetOrdinal("RequestIn2")) Then
                    ReqIn = 0
                Else

                    ReqIn = CDec(reader("RequestIn2"))
                End If
                If reader.IsDBNull(reader.GetOrdinal("RequestOut2")) Then
                    ReqOut = 0
                Else

                    ReqOut = CDec(reader("RequestOut2"))
                End If
                RemainderUnit2 = ReqIn - ReqOut
            End If

            reader.Close()
        Finally
            If OpenedHere Then Conn.Close()
        End Try

        Return rVal

    End Function

    ''' <summary>
    ''' Returns the number of detail rows and, through SumValues, their summed Request. WhereStr is
    ''' appended as raw SQL after WHERE, so it must be a valid condition on AccWarehouseDetails
    ''' columns.
    ''' </summary>
    Public Function GetCount(ByRef SumValues As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        ' SumValues keeps the quantities' decimals. Count(*) always yields one row, and Sum is
        ' NULL when no row matches.
        Dim mySelectCommand As New SqlCommand("SELECT Count(*) as Total, Sum(Request) as SumValues FROM AccWarehouseDetails WITH(NOLOCK)", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        ' Nothing, empty or blank WhereStr counts every row.
        If WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0 Then mySelectCommand.CommandText &= String.Format(" Where {0}", WhereStr)

        ' The transaction is attached only when the connection was already open, because a
        ' connection opened here carries no transaction.
        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Using myReader As SqlDataReader = mySelectCommand.ExecuteReader(CommandBehavior.SingleRow)
                If myReader.Read Then
                    ' Column 1 is the sum and column 0 the count, read by position from the SELECT
                    ' above.
                    If myReader.IsDBNull(1) Then SumValues = 0 Else SumValues = Convert.ToDecimal(myReader.GetValue(1))
                    If myReader.IsDBNull(0) Then
                        Return 0
                    Else
                        Return myReader.GetInt32(0)
                    End If
                End If
            End Using
            ' Reached only if no row is read; both outputs fall back to 0.
            SumValues = 0
            Return 0
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Count of all detail rows, with the sum discarded.
    ''' </summary>
    Public Function GetCount() As Integer
        Dim d As Decimal
        Return GetCount(d)
    End Function

    Public Function GetCount(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        ' The date is written in the invariant culture, so style 111 reads it whatever the
        ' current culture is. Equality matches only rows stored at midnight.
        Return GetCount(SumValues, "[Date]=Convert(datetime, '" & TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function

    Public Function GetCountUpto(ByRef SumValues As Decimal, ByVal TheDate As Date) As Integer
        ' Rows later than midnight on TheDate are left out.
        Return GetCount(SumValues, "[Date]<=Convert(datetime, '" & TheDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture) & "', 111)")
    End Function

    ''' <summary>
    ''' Loads one document's header, detail rows and detail view rows into ds. Nothing is loaded
    ''' when the header ID is already in ds.AccWarehouse, so rows held there, edited or not, are
    ''' kept.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As dsDoc)
        Dim mySelectCommand As New SqlCommand("", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        If OpenConn() Then mySelectCommand.Transaction = LockTrans
        Try
            ' Constraints are turned off so the three tables can load one after another without
            ' relation checks failing midway; this method does not turn them back on.
            ds.EnforceConstraints = False
            If ds.AccWarehouse.FindByID(ID) Is Nothing Then
                mySelectCommand.CommandText = String.Format("SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID={0}", ID)
                ds.AccWarehouse.Load(mySelectCommand.ExecuteReader, LoadOption.OverwriteChanges)

                mySelectCommand.CommandText = String.Format("SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE WarehouseID={0}", ID)
                ds.AccWarehouseDetails.Load(mySelectCommand.ExecuteReader, LoadOption.OverwriteChanges)

                mySelectCommand.CommandText = String.Format("SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE WarehouseID={0}", ID)
                ds.ViwAccWarehouseDetails.Load(mySelectCommand.ExecuteReader, LoadOption.OverwriteChanges)
            End If

        Finally
            CloseConn()
        End Try

    End Sub

    ''' <summary>
    ''' Stock balance of an account up to a date, from three sums over detail rows whose header is
    ''' dated on or before UptoDate with InOrOut below 1000. It returns the input-form sum, minus
    ''' the other forms' sum, plus transfers that name a target warehouse.
    ''' </summary>
    Public Shared Function GetRemainder(ByVal ac As dsAccounts.AccListRow, ByVal UptoDate As Date, ByVal WarehouseNo As Long, Optional ByVal Conn As SqlConnection = Nothing) As Decimal
        If Conn Is Nothing Then Conn = SharedData.MainConnection
        ' The header subquery is left open here so the filters below land inside it; they test
        ' AccWarehouse columns, including the Order account IDs. sqlCmd is an Object holding a
        ' string, and &= keeps concatenating it.
        Dim sqlCmd As Object = String.Format(" WarehouseID in (Select ID from dbo.AccWarehouse WITH(NOLOCK) where InOrOut < 1000 and (not InOrOut in {0}) and [Date] <= Convert(datetime, '{1}', 111)", WareTypeInputs, UptoDate.ToString("yyyy/MM/dd", System.Globalization.CultureInfo.InvariantCulture))
        If WarehouseNo > 0 Then sqlCmd &= String.Format(" AND WarehouseID={0}", WarehouseNo)
        ' An account level of 0 or less adds no filter, so a row with only TotalID set totals
        ' every account below it.
        If ac.TotalID > 0 Then sqlCmd &= String.Format(" AND OrderTotalID={0}", ac.TotalID)
        If ac.ControlID > 0 Then sqlCmd &= String.Format(" AND OrderControlID={0}", ac.ControlID)
        If ac.DetailID1 > 0 Then sqlCmd &= String.Format(" AND OrderDetailID1={0}", ac.DetailID1)
        If ac.DetailID2 > 0 Then sqlCmd &= String.Format(" AND OrderDetailID2={0}", ac.DetailID2)
        ' Closes the subquery. The third query later relies on this closing parenthesis being the
        ' last character of the text.
        sqlCmd &= ")"
        Dim myCommand As New SqlCommand(String.Format("Select COALESCE(Sum(Request),0) from dbo.AccWarehouseDetails WITH(NOLOCK) where {0}", sqlCmd), Conn)
        myCommand.CommandTimeout = Conn.ConnectionTimeout
        Dim OpenedHere As Boolean = False
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
            OpenedHere = True
        End If
        Dim rVal As Decimal
        Try
            Dim v As Object
            myCommand.CommandType = CommandType.Text

            v = myCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                rVal = 0
            Else
                rVal = CDec(v)
            End If
            ' Flips the form filter from non-input to input types by text replacement. Running
            ' total: inputs minus the first sum.
            myCommand.CommandText = myCommand.CommandText.Replace(String.Format("not InOrOut in {0}", WareTypeInputs), String.Format("InOrOut in {0}", WareTypeInputs))

            ' Example: outputs 30 and inputs 100 give 70 so far.
            v = myCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                rVal = -rVal
            Else
                rVal = CDec(v) - rVal
            End If

            ' Back to non-input forms; the next edit limits this third sum to rows whose target
            ' warehouse is set.
            myCommand.CommandText = myCommand.CommandText.Replace(String.Format("InOrOut in {0}", WareTypeInputs), String.Format("not InOrOut in {0}", WareTypeInputs))
            ' When WarehouseNo > 0 has added the WarehouseID filter, it becomes a WarehouseIDTo filter.
            ' "WarehouseID in" has no "=" and is left alone. For all warehouses, any target counts.
            If WarehouseNo > 0 Then
                myCommand.CommandText = myCommand.CommandText.Replace("WarehouseID=", "WarehouseIDTo=")
            Else
                ' Inserts before the final ")", so the condition joins the header subquery.
                myCommand.CommandText = myCommand.CommandText.Insert(myCommand.CommandText.Length - 1, " AND WarehouseIDTo>0")
            End If

            v = myCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                rVal = 0 + rVal
            Else
                ' Continuing the example, 20 transferred in gives 100 - 30 + 20 = 90.
                rVal = CDec(v) + rVal

            End If
            Return rVal

        Finally
            If OpenedHere Then Conn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Sums TotalPrice of detail rows whose header has InOrOut equal to FormType, with no date
    ''' limit. Here the account filters test the detail table itself, after the subquery is closed.
    ''' </summary>
    Public Shared Function GetFormTypeValues(ByVal ac As dsAccounts.AccListRow, ByVal WarehouseNo As Long, ByVal FormType As Integer, Optional ByVal Conn As SqlConnection = Nothing) As Decimal
        If Conn Is Nothing Then Conn = SharedData.MainConnection
        ' {0:D} writes FormType as plain decimal digits, for example 3 becomes "3".
        Dim sqlCmd As Object = String.Format(" WarehouseID in (Select ID from dbo.AccWarehouse WITH(NOLOCK) where InOrOut={0:D}", FormType)
        If WarehouseNo > 0 Then sqlCmd &= String.Format(" AND WarehouseID={0}", WarehouseNo)
        sqlCmd &= ")"
        If ac.TotalID > 0 Then sqlCmd &= String.Format(" AND OrderTotalID={0}", ac.TotalID)
        If ac.ControlID > 0 Then sqlCmd &= String.Format(" AND OrderControlID={0}", ac.ControlID)
        If ac.DetailID1 > 0 Then sqlCmd &= String.Format(" AND OrderDetailID1={0}", ac.DetailID1)
        If ac.DetailID2 > 0 Then sqlCmd &= String.Format(" AND OrderDetailID2={0}", ac.DetailID2)
        Dim myCommand As New SqlCommand(String.Format("Select COALESCE(Sum(TotalPrice),0) from dbo.AccWarehouseDetails WITH(NOLOCK) where {0}", sqlCmd), Conn)
        myCommand.CommandTimeout = Conn.ConnectionTimeout
        Dim OpenedHere As Boolean = False
        If Conn.State = ConnectionState.Closed Then
            Conn.Open()
            OpenedHere = True
        End If
        Dim rVal As Decimal
        Try
            Dim v As Object
            myCommand.CommandType = CommandType.Text

            v = myCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                rVal = 0
            Else
                rVal = CDec(v)
            End If
            Return rVal

        Finally
            If OpenedHere Then Conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Value total for the Initial form type.
    ''' </summary>
    Public Shared Function GetFirstValues(ByVal ac As dsAccounts.AccListRow, ByVal WarehouseNo As Long, Optional Conn As SqlConnection = Nothing) As Decimal
        Return GetFormTypeValues(ac, WarehouseNo, WarehouseType.Initial, Conn)
    End Function
    ''' <summary>
    ''' Value total for the Input form type.
    ''' </summary>
    Public Shared Function GetInputValues(ByVal ac As dsAccounts.AccListRow, ByVal WarehouseNo As Long, Optional Conn As SqlConnection = Nothing) As Decimal
        Return GetFormTypeValues(ac, WarehouseNo, WarehouseType.Input, Conn)
    End Function


    ''' <summary>
    ''' Runs the WareComputeNetPrice procedure and returns SumPrice, SumNum and Mean from its single
    ''' row. All three are 0 when the row is missing or a column is NULL.
    ''' </summary>
    Public Shared Sub ComputeNetPrice(ByVal ac As dsAccounts.AccListRow, ByVal UptoDate As Date, ByRef SumPrice As Decimal,
                                      ByRef SumNum As Decimal, ByRef Mean As Decimal,
                                      ByVal MeanType As AccConfigurationValues.WarehouseMeanTypes,
                                       ByVal WarehouseID As Long, ByVal WarehouseNo As Long, ByVal Request As Decimal,
                                      Optional pConn As SqlConnection = Nothing)
        Dim Conn As SqlConnection = pConn
        ' A connection made here is closed and disposed on exit. A passed pConn is opened below
        ' and closed on exit but not disposed, so it must arrive closed, or Open throws.
        If Conn Is Nothing Then Conn = PublicValues.GetConnection(60)
        Dim cmd As SqlCommand = New SqlCommand("WareComputeNetPrice", Conn)
        cmd.CommandTimeout = Conn.ConnectionTimeout
        ' The outputs are reset before any call that could throw, so a failure never leaves caller
        ' values in them.
        SumPrice = 0
        SumNum = 0
        Mean = 0
        Conn.Open()

        Try
            Dim reader As SqlDataReader

            cmd.CommandType = CommandType.StoredProcedure

            cmd.Parameters.Add("@TotalID", SqlDbType.BigInt)
            cmd.Parameters("@TotalID").Value = ac.TotalID

            cmd.Parameters.Add("@ControlID", SqlDbType.BigInt)
            cmd.Parameters("@ControlID").Value = ac.ControlID

            cmd.Parameters.Add("@DetailID1", SqlDbType.BigInt)
            cmd.Parameters("@DetailID1").Value = ac.DetailID1

            cmd.Parameters.Add("@DetailID2", SqlDbType.BigInt)
            cmd.Parameters("@DetailID2").Value = ac.DetailID2

            cmd.Parameters.Add("@UptoDate", SqlDbType.DateTime)
            cmd.Parameters("@UptoDate").Value = UptoDate.ToString("yyyy/MM/dd")

            cmd.Parameters.Add("@MeanType", SqlDbType.Int)
            cmd.Parameters("@MeanType").Value = MeanType

            cmd.Parameters.Add("@WarehouseID", SqlDbType.BigInt)
            cmd.Parameters("@WarehouseID").Value = WarehouseID

            cmd.Parameters.Add("@WarehouseNo", SqlDbType.BigInt)
            ' With NotUseWarehouseNo set, 0 is sent instead of WarehouseNo.
            If AppConfig.Warehouse.NotUseWarehouseNo Then
                cmd.Parameters("@WarehouseNo").Value = 0
            Else
                cmd.Parameters("@WarehouseNo").Value = WarehouseNo
            End If

            cmd.Parameters.Add("@MeanOnly", SqlDbType.Bit)
            cmd.Parameters("@MeanOnly").Value = 0

            cmd.Parameters.Add("@TheMean", SqlDbType.Decimal)
            cmd.Parameters("@TheMean").Direction = ParameterDirection.Output
            cmd.Parameters("@TheMean").Value = 0

            cmd.Parameters.Add("@UseHaml", SqlDbType.Bit)
            ' Each bit is the inverse of its configuration flag; IIf yields 0 or 1.
            cmd.Parameters("@UseHaml").Value = IIf(AppConfig.Warehouse.WareNetPriceNotUseHaml, 0, 1)

            cmd.Parameters.Add("@UseTakhfif", SqlDbType.Bit)
            cmd.Parameters("@UseTakhfif").Value = IIf(AppConfig.Warehouse.WareNetPriceNotUseTakhfif, 0, 1)

            cmd.Parameters.Add("@ReqValue", SqlDbType.Decimal)
            cmd.Parameters("@ReqValue").Value = Request

            reader = cmd.ExecuteReader(CommandBehavior.SingleRow)
            If reader.Read Then
                If reader.IsDBNull(reader.GetOrdinal("SumPrice")) Then
                    SumPrice = 0
                Else
                    SumPrice = CDec(reader("SumPrice"))
                End If
                If reader.IsDBNull(reader.GetOrdinal("SumNum")) Then
                    SumNum = 0
                Else
                    SumNum = CDec(reader("SumNum"))
                End If
                If reader.IsDBNull(reader.GetOrdinal("Mean")) Then
                    Mean = 0
                Else
                    Mean = CDec(reader("Mean"))
                End If
            End If
            reader.Close()
        Finally
            Conn.Close()
            If pConn Is Nothing Then Conn.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Saves only the header table through the shared daWarehouse adapter, on this instance's
    ''' connection.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As dsDoc)
        If OpenConn() Then
            ' The adapter's commands join LockTrans only when the connection was already open.
            Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
        End If
        ' Points the shared adapter at this connection for the save. The Finally block restores
        ' its default connection even when Update throws, so later users of the adapter are not
        ' left on this one.
        SharedData.SetConnection(SharedData.daWarehouse, myConnection)
        Try
            SharedData.daWarehouse.Update(ds.AccWarehouse)
        Finally
            SharedData.SetConnection(SharedData.daWarehouse)
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Saves header, detail and delivery tables through the three shared adapters, with the same
    ''' transaction and connection handling as UpdateMain.
    ''' </summary>
    Public Sub UpdateDetail(ByVal ds As dsDoc)
        If OpenConn() Then
            Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
            Common.SetDataAdapterTransaction(SharedData.daWarehouseDetails, LockTrans)
            Common.SetDataAdapterTransaction(SharedData.daWarehouseDelivery, LockTrans)
        End If
        SharedData.SetConnection(SharedData.daWarehouse, myConnection)
        SharedData.SetConnection(SharedData.daWarehouseDetails, myConnection)
        SharedData.SetConnection(SharedData.daWarehouseDelivery, myConnection)
        Try
            ' Headers are written before details and deliveries, so rows referring to a header's
            ' ID are written after it.
            SharedData.daWarehouse.Update(ds.AccWarehouse)
            SharedData.daWarehouseDetails.Update(ds.AccWarehouseDetails)
            SharedData.daWarehouseDelivery.Update(ds.AccWarehouseDelivery)
        Finally
            SharedData.SetConnection(SharedData.daWarehouse)
            SharedData.SetConnection(SharedData.daWarehouseDetails)
            SharedData.SetConnection(SharedData.daWarehouseDelivery)
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Earliest date across warehouse headers and accounting document headers with ID &gt; 0.
    ''' Filter is raw SQL that limits only the AccWarehouse part; Nothing throws at Trim.
    ''' </summary>
    Public Function GetFirstDate(Optional ByVal Filter As String = "") As Date
        ' UNION of the two minima, then the minimum of those; a NULL from an empty table is
        ' ignored by min.
        Dim mySelectCommand As New SqlCommand("select min([Date]) as Date FROM (SELECT min([Date]) as Date FROM AccWarehouse WITH(NOLOCK) UNION select min([DocDate]) as Date FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout
        If Filter.Trim.Length > 0 Then mySelectCommand.CommandText = "select min([Date]) as Date FROM (SELECT min([Date]) as Date FROM AccWarehouse WITH(NOLOCK) WHERE " & Filter & " UNION select min([DocDate]) as Date FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t"

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            ' With no rows in either table, the current time is returned.
            If v Is Nothing OrElse v Is DBNull.Value Then Return Now
            Return CDate(v)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Latest date, built the same way as GetFirstDate; returns the current time when both tables
    ''' are empty.
    ''' </summary>
    Public Function GetLastDate(Optional ByVal Filter As String = "") As Date
        Dim mySelectCommand As New SqlCommand("select max([Date]) as Date FROM (SELECT max([Date]) as Date FROM AccWarehouse WITH(NOLOCK) UNION select max([DocDate]) as Date FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout
        If Filter.Trim.Length > 0 Then mySelectCommand.CommandText = "select max([Date]) as Date FROM (SELECT max([Date]) as Date FROM AccWarehouse WITH(NOLOCK) WHERE " & Filter & " UNION select max([DocDate]) as Date FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t"

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return Now
            Else
                Return CDate(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Latest header date for one form type in one warehouse. InOrOut matches both Type and Type +
    ''' 1000. With no match, the current time is returned.
    ''' </summary>
    Public Function GetLastDate(ByVal Type As WarehouseType, ByVal WaherhouseID As Long) As Date
        ' + binds tighter than &, so Type 2 gives "in (2,1002)".
        Dim mySelectCommand As New SqlCommand("SELECT max([Date]) as Date FROM AccWarehouse WITH(NOLOCK) WHERE InOROut in (" & Type & "," & Type + 1000 & ") AND WarehouseID=" & WaherhouseID, Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then mySelectCommand.Transaction = LockTrans
        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return Now
            Else
                Return CDate(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Highest document number for a form type and warehouse; Type + 1000 is matched as well, and
    ''' no match gives 0.
    ''' </summary>
    Public Function GetLastNumber(ByVal Type As WarehouseType, ByVal WaherhouseID As Long) As Long
        Dim mySelectCommand As New SqlCommand("SELECT max(Number) as Number FROM AccWarehouse WITH(NOLOCK) WHERE InOROut in (" & Type & "," & Type + 1000 & ") AND WarehouseID=" & WaherhouseID, Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return 0
            Else
                Return CLng(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Lowest document number for a form type and warehouse, 0 when none.
    ''' </summary>
    Public Function GetFirstNumber(ByVal Type As WarehouseType, ByVal WaherhouseID As Long) As Long
        Dim mySelectCommand As New SqlCommand("SELECT min(Number) as Number FROM AccWarehouse WITH(NOLOCK) WHERE InOROut in (" & Type & "," & Type + 1000 & ") AND WarehouseID=" & WaherhouseID, Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return 0
            Else
                Return CLng(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Text form of the overall highest number.
    ''' </summary>
    Public Function GetLastNumberStr() As String
        Return GetLastNumber.ToString
    End Function
    ''' <summary>
    ''' Highest Number across warehouse headers and accounting document headers with ID &gt; 0. With
    ''' both empty, 0 is returned.
    ''' </summary>
    Public Function GetLastNumber() As Long
        Dim mySelectCommand As New SqlCommand("select max(Number) as Number FROM (SELECT max(Number) as Number FROM AccWarehouse WITH(NOLOCK) UNION select max(Number) as Number FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return 0
            Else
                Return CLng(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Date of the detail row with the highest ID. That is not necessarily the latest Date, and an
    ''' empty table gives the current time.
    ''' </summary>
    Public Function GetLastRecDate() As Date
        Dim mySelectCommand As New SqlCommand("SELECT Top 1 [Date] FROM AccWarehouseDetails WITH(NOLOCK) ORDER BY ID DESC", Connection)
        mySelectCommand.CommandTimeout = Connection.ConnectionTimeout

        If OpenConn() Then mySelectCommand.Transaction = LockTrans

        Try
            Dim v As Object = mySelectCommand.ExecuteScalar
            If v Is Nothing OrElse v Is DBNull.Value Then
                Return Now
            Else
                Return CDate(v)
            End If
        Finally
            CloseConn()
        End Try
    End Function
End Class
