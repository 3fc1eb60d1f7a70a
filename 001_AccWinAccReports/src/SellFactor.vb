' Reads and updates sell-factor rows (AccSellFactor) and their truck rows (AccSellFactorTrucks) in
' SQL Server, either on a connection the instance creates and owns or on a caller's connection and
' transaction. Methods that run commands on the instance connection pair OpenConn with CloseConn:
' the caller's transaction is attached only when the connection was already open, and the
' connection is closed afterwards only if that method opened it. Loader methods fill a
' caller-supplied dsDoc. SetAllStatus loads all factors and trucks, sorts each factor into
' ControlA, ControlB or ControlC by comparing the weighed quantity with the requested quantity and
' the configured tolerances, and then hands the dataset to Save. The shared DeleteDocs uses
' SharedData.MainConnection instead of the instance connection.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Imports FenletorTools

Partial Public Class SellFactor
    Implements IDisposable

#Region "Variables"

    ''' <summary>
    ''' Transaction used by commands when the connection was already open. It is set only by the
    ''' two-argument constructor, and Clear rolls it back only when the instance owns the
    ''' connection.
    ''' </summary>
    Private LockTrans As SqlTransaction
    Private myConnection As SqlConnection
    Private Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
    ''' <summary>
    ''' True when this instance created the connection itself, so Clear and Dispose may close and
    ''' dispose it; False when the caller supplied both the connection and the transaction.
    ''' </summary>
    Private TransIsMyOwn As Boolean
    ''' <summary>
    ''' Set by each OpenConn call to whether the connection was open before it, and read by
    ''' CloseConn and by the READPAST/NOLOCK choice in the update methods.
    ''' </summary>
    Private ConnIsOpen As Boolean
    Protected disposed As Boolean = False
    Private dtEmailAddressTempTable As dsReports2.ViwAccSellFactorDataTable = Nothing
    Private StartupPath As String
    Private InfoRow As dsAccounts.AccWarehouseInfoRow = Nothing
    Friend OrderTableAdapter As AccWinData.OrderToTalrovioDataSetTableAdapters.orderTableAdapter = Nothing
#End Region

    ' Implement IDisposable.
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' A second Dispose call returns here, so Clear and connection disposal run at most once.
        If disposed Then
            Return
        End If
        If disposing Then
            ' Free any other managed objects here.
            '
            Me.Clear()

            ' A connection passed in by the caller is left alone; only an owned one is disposed.
            If (TransIsMyOwn) Then myConnection.Dispose()
        End If
        disposed = True

    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Dispose(True)
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' On an owned connection, this rolls back any pending transaction and closes the connection.
    ''' The Connection check skips a transaction that has already been committed or rolled back,
    ''' because its Connection is then Nothing.
    ''' </summary>
    Public Sub Clear()
        If TransIsMyOwn Then
            If (LockTrans IsNot Nothing) AndAlso (LockTrans.Connection IsNot Nothing) Then
                LockTrans.Rollback()
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
        End If
    End Sub

    Sub New()
        ' The instance owns this connection, so Clear and Dispose may close and dispose it.
        myConnection = PublicValues.GetConnection(240)
        TransIsMyOwn = True
    End Sub

    ''' <summary>
    ''' Shares the caller's open transaction. Commands join it through OpenConn, and the caller
    ''' keeps responsibility for committing it and closing the connection.
    ''' </summary>
    Sub New(ByVal Trans As SqlTransaction, ByVal Conn As SqlConnection)
        LockTrans = Trans
        myConnection = Conn
        TransIsMyOwn = False
    End Sub

    Public ReadOnly Property Connection() As SqlConnection
        Get
            Return myConnection
        End Get
    End Property
    Public ReadOnly Property Transaction() As SqlTransaction
        Get
            Return LockTrans
        End Get
    End Property

    ''' <summary>
    ''' Returns True only if the connection was already open, which callers take as the signal to
    ''' enlist LockTrans. If it was closed, this opens it and returns False, and the command then
    ''' runs without a transaction.
    ''' </summary>
    Private Function OpenConn() As Boolean
        If myConnection.State = ConnectionState.Open Then
            ConnIsOpen = True
            Return True
        End If
        ConnIsOpen = False
        myConnection.Open()
        Return False
    End Function

    ''' <summary>
    ''' Closes only a connection the matching OpenConn opened, so a caller's already open connection
    ''' stays open.
    ''' </summary>
    Private Sub CloseConn()
        If Not (ConnIsOpen) Then
            myConnection.Close()
        End If
    End Sub

    ''' <summary>
    ''' Filter is appended verbatim as a WHERE clause; blank or whitespace adds nothing. A Nothing
    ''' filter fails at Trim, and a Nothing or DBNull scalar yields 0.
    ''' </summary>
    Public Function GetCount(Optional ByVal Filter As String = "") As Integer

        Using myCMD As New SqlCommand("SELECT Count(*) FROM AccSellFactor WITH(NOLOCK)", myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If Filter.Trim <> String.Empty Then myCMD.CommandText &= String.Format(" WHERE {0}", Filter)
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                Dim cntObj As Object = myCMD.ExecuteScalar
                If cntObj Is Nothing OrElse cntObj Is DBNull.Value Then
                    Return 0
                Else
                    Return CInt(cntObj)
                End If
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Looks the factor up by its own ID. Only the first joined truck row is read, and because
    ''' there is no ORDER BY, which truck wins is not fixed when the factor has several. When no row
    ''' is found, the ByRef outputs keep their incoming values and the result is False.
    ''' </summary>
    Public Function GetOrderDateAndNumber(ByVal ID As Long, ByRef TruckNo As String, ByRef TruckDate As Date, ByRef OrderDate As Date, ByRef SellTime As Integer, ByRef SellType As Integer, ByRef BuyTime As Integer, ByRef BuyType As Integer) As Boolean
        Using myCMD As New SqlCommand("SELECT trucks.id, Trucks.TruckNo, Main.OrderDate, Trucks.Date as TruckDate, Main.SellTime, Main.BuyTime, Main.SellType, Main.BuyType FROM dbo.AccSellFactor as Main INNER JOIN dbo.AccSellFactorTrucks as Trucks ON Main.ID = Trucks.SellFactorID where Main.ID =" & ID, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                Using myReader = myCMD.ExecuteReader(CommandBehavior.SingleResult)
                If myReader.Read Then
                    TruckNo = myReader.GetString(1)
                    OrderDate = myReader.GetDateTime(2)
                    TruckDate = myReader.GetDateTime(3)
                    ' Columns are read by position (4 SellTime, 5 BuyTime, 6 SellType, 7 BuyType),
                    ' which differs from the parameter order. Column 0 is selected but not read.
                    SellTime = myReader.GetInt32(4)
                    BuyTime = myReader.GetInt32(5)

                    SellType = myReader.GetInt32(6)
                    BuyType = myReader.GetInt32(7)

                    myReader.Close()
                    Return True
                End If
                myReader.Close()
                Return False
                End Using
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Same projection as GetOrderDateAndNumber, but filtered on the truck row's id instead of the
    ''' factor's ID.
    ''' </summary>
    Public Function GetTrucksDateAndNumber(ByVal ID As Long, ByRef TruckNo As String, ByRef TruckDate As Date, ByRef OrderDate As Date, ByRef SellTime As Integer, ByRef SellType As Integer, ByRef BuyTime As Integer, ByRef BuyType As Integer) As Boolean
        Using myCMD As New SqlCommand("SELECT trucks.id, Trucks.TruckNo, Main.OrderDate, Trucks.Date as TruckDate, Main.SellTime, Main.BuyTime, Main.SellType, Main.BuyType FROM dbo.AccSellFactor as Main INNER JOIN dbo.AccSellFactorTrucks as Trucks ON Main.ID = Trucks.SellFactorID where Trucks.id =" & ID, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                Using myReader = myCMD.ExecuteReader(CommandBehavior.SingleResult)
                If myReader.Read Then
                    TruckNo = myReader.GetString(1)
                    OrderDate = myReader.GetDateTime(2)
                    TruckDate = myReader.GetDateTime(3)
                    SellTime = myReader.GetInt32(4)
                    BuyTime = myReader.GetInt32(5)

                    SellType = myReader.GetInt32(6)
                    BuyType = myReader.GetInt32(7)

                    myReader.Close()
                    Return True
                End If
                myReader.Close()
                Return False
                End Using
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    Public Function GetTrucksCount(Optional ByVal Filter As String = "") As Integer
        Using myCMD As New SqlCommand("SELECT Count(*) FROM AccSellFactorTrucks WITH(NOLOCK)", myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If Filter.Trim <> String.Empty Then myCMD.CommandText &= String.Format(" WHERE {0}", Filter)
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                Dim cntObj As Object = myCMD.ExecuteScalar
                If cntObj Is Nothing OrElse cntObj Is DBNull.Value Then Return 0
                Return CType(cntObj, Int32)
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Counts rows in the ViwSellFactorTrucksUnDocumented view, with the same Filter and null
    ''' handling as GetCount.
    ''' </summary>
    Public Function GetUnDocumentedTrucksCount(Optional ByVal Filter As String = "") As Integer
        Using myCMD As New SqlCommand("SELECT Count(*) FROM ViwSellFactorTrucksUnDocumented WITH(NOLOCK)", myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If Filter.Trim <> String.Empty Then myCMD.CommandText &= String.Format(" WHERE {0}", Filter)
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                Dim cntObj As Object = myCMD.ExecuteScalar
                If cntObj Is Nothing OrElse cntObj Is DBNull.Value Then Return 0
                Return CType(cntObj, Int32)
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    Public Function GetUnDocumented() As dsDoc.AccSellFactorRow()
        ' Passes Select a subquery condition, so a factor qualifies when at least one of its
        ' trucks appears in the undocumented view.
        Return Me.Select("ID IN (SELECT SellFactorID FROM ViwSellFactorTrucksUnDocumented WITH(NOLOCK))")
    End Function

    Public Function SetPrintFlag(ByVal TruckID As Long) As Boolean
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                ' When the connection was already open and may be inside the caller's transaction,
                ' READPAST skips rows locked by other sessions. Such a truck then reads as missing
                ' and the method returns False. Otherwise NOLOCK reads without waiting.
                If ConnIsOpen Then
                    myCMD.CommandText = String.Format("SELECT ID FROM AccSellFactorTrucks WITH(READPAST) WHERE ID={0}", TruckID)
                Else
                    myCMD.CommandText = String.Format("SELECT ID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE ID={0}", TruckID)
                End If
                Dim IDObj As Object = myCMD.ExecuteScalar
                If (IDObj Is Nothing) OrElse (IDObj Is DBNull.Value) Then Return False
                ' Sets bit 1 and keeps the other bits. For example, Flags 6 becomes 7, and a NULL
                ' Flags becomes 1 through COALESCE. ReportDate is refreshed on every call.
                myCMD.CommandText = String.Format("UPDATE AccSellFactorTrucks SET Flags=COALESCE(Flags|1,1), ReportDate=GetDate() WHERE ID={0}", TruckID)
                IDObj = myCMD.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                ' Failures are shown and reported here and surface only as False; the connection
                ' is still closed in Finally.
                azExceptionShow.Show(ex, String.Empty, String.Empty)
                Common.ReportErrors(ex, "", True)
                Return False
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    Public Function ResetPrintFlag(ByVal TruckID As Long) As Boolean
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                If ConnIsOpen Then
                    myCMD.CommandText = "SELECT ID FROM AccSellFactorTrucks WITH(READPAST) WHERE ID=" & TruckID
                Else
                    myCMD.CommandText = "SELECT ID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE ID=" & TruckID
                End If
                Dim IDObj As Object = myCMD.ExecuteScalar
                If (IDObj Is Nothing) OrElse (IDObj Is DBNull.Value) Then Return False
                ' Clears bit 1 and keeps the rest. For example, Flags 7 becomes 6, and a NULL
                ' Flags becomes 0.
                myCMD.CommandText = "UPDATE AccSellFactorTrucks SET Flags=COALESCE(Flags & ~1,0), ReportDate=GetDate() WHERE ID=" & TruckID
                IDObj = myCMD.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                azExceptionShow.Show(ex, String.Empty, String.Empty)
                Common.ReportErrors(ex, "", True)
                Return False
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Raises PrintCount by one. On the first print (a stored PrintCount of 0 or less) it also
    ''' stamps SendDate and Sender with the current user's ID. Barbari is written through a
    ''' parameter only when non-empty; a Nothing Barbari fails at Length and ends in the Catch,
    ''' which returns False.
    ''' </summary>
    Public Function AddPrintCount(ByVal ID As Long, ByVal Barbari As String) As Boolean
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                If ConnIsOpen Then
                    myCMD.CommandText = "SELECT PrintCount FROM AccSellFactor WITH(READPAST) WHERE ID=" & ID
                Else
                    myCMD.CommandText = "SELECT PrintCount FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                End If
                Dim IDObj As Object = myCMD.ExecuteScalar
                If (IDObj Is Nothing) OrElse (IDObj Is DBNull.Value) Then Return False
                myCMD.CommandText = "UPDATE AccSellFactor SET PrintCount=PrintCount+1 "
                If (CInt(IDObj) <= 0) Then
                    myCMD.CommandText &= ", SendDate=GetDate(), Sender=" & PublicValues.CurUser.ID
                End If
                If Barbari.Length > 0 Then
                    myCMD.CommandText &= ", Barbari=@Barbari"
                    myCMD.Parameters.AddWithValue("@Barbari", Barbari)
                End If
                myCMD.CommandText &= " WHERE ID=" & ID
                IDObj = myCMD.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                azExceptionShow.Show(ex, String.Empty, String.Empty)
                Common.ReportErrors(ex, "", True)
                Return False
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function


    ''' <summary>
    ''' Loads every factor and every truck into a fresh dsDoc, classifies them through the overload
    ''' below, and returns how many factor rows changed.
    ''' </summary>
    Public Function SetAllStatus(ByVal Silent As Boolean) As Object
        Dim ds As New dsDoc

        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                ds.AccSellFactorTrucks.Clear()
                ds.AccSellFactor.Clear()
                ' Constraints are off so that truck rows whose factor row is absent from the load
                ' do not raise during Load.
                ds.EnforceConstraints = False

                myCMD.CommandText = "SELECT * FROM AccSellFactor WITH (NOLOCK) order by Number"
                ds.AccSellFactor.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

                ' The same batch first rewrites negative docheaderid values to 0 in the database;
                ' only the SELECT produces the result set that Load reads.
                myCMD.CommandText = "update AccSellFactortrucks set docheaderid=0  where docheaderid<0;SELECT * FROM AccSellFactorTrucks WITH (NOLOCK) ORDER BY SellFactorID, ID"
                ds.AccSellFactorTrucks.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)
            Finally
                Me.CloseConn()
            End Try
            ' Runs after Finally, so the connection is already closed by the time Save is reached.
            Dim myCount As Integer = CInt(SetAllStatus(ds, Silent))
            ds.Clear()
            Return myCount
        End Using
    End Function

    ''' <summary>
    ''' Works on rows already in ds and returns the number of factor rows whose status columns
    ''' changed. Save is called after the loop even when nothing changed, and the wait message is
    ''' hidden in Finally even if an exception occurs.
    ''' </summary>
    Public Function SetAllStatus(ByVal ds As dsDoc, ByVal Silent As Boolean) As Object
        Dim myModCount As Integer = 0
        Dim Counter As Integer = 0
        Try
            WaitMessage.Show("در حال بررسی ...", "")

            For Each myFactor As dsDoc.AccSellFactorRow In ds.AccSellFactor
                ' Cancelled factors (ControlD, set by SetCancelSate) and factors with flag bit 8
                ' keep their current status.
                If myFactor.ControlD Then Continue For
                If (myFactor.Flags And 8) = 8 Then Continue For
                Counter = 0
                Dim mySumWeigh As Decimal = 0D, BarAFW As Decimal
                For Each myTruck As dsDoc.AccSellFactorTrucksRow In myFactor.GetAccSellFactorTrucksRows
                    mySumWeigh += myTruck.Weigh
                Next
                ' BarAFW is the over- or under-weight against the request. For example, Request 10
                ' with UnitMultiply 1000 and trucks weighing 4000 and 5500 gives 9500 - 10000 =
                ' -500.
                BarAFW = mySumWeigh - (myFactor.Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply)
                ' Counter meanings: 0 when nothing is weighed or nothing is requested, 1 when both
                ' exist, and 2 when the automatic rules below accept the difference.
                If mySumWeigh > 0D AndAlso myFactor.Request > 0D Then
                    Counter = 1
                    With SharedData.AppConfig.Company.SellFactor
                        If .Automatic Then
                            Dim myDurIn As Boolean = (.ValueFrom <= BarAFW AndAlso BarAFW <= .ValueTo)
                            ' Difference as a percentage of the request; the example above gives
                            ' -500 / 10000 * 100 = -5.
                            Dim myTotalPercent As Decimal = (BarAFW / (myFactor.Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply)) * 100D
                            Dim myPercentIn As Boolean = (.PercentFrom <= myTotalPercent AndAlso myTotalPercent <= .PercentTo)
                            ' Condition 1 checks only the absolute range, 2 only the percentage, 3
                            ' requires both, and 4 accepts either. Any other value leaves Counter
                            ' at 1 unless the overweight rule below applies.
                            Select Case .Conditions
                                Case 1
                                    If myDurIn Then Counter = 2
                                Case 2
                                    If myPercentIn Then Counter = 2
                                Case 3
                                    If myDurIn AndAlso myPercentIn Then Counter = 2
                                Case 4
                                    If myDurIn OrElse myPercentIn Then Counter = 2
                            End Select
                            ' Even outside the tolerances, a weighed total above the request is
                            ' promoted to 2. This rule and all of the above apply only when
                            ' Automatic is on; otherwise every weighed factor with a request stays
                            ' at 1.
                            If Counter = 1 Then If (mySumWeigh > (myFactor.Request * SharedData.AppConfig.Company.SellFactor.UnitMultiply)) Then Counter = 2
                        End If
                    End With
                End If
                ' Exactly one of ControlA, ControlB or ControlC ends up True. Each assignment is
                ' guarded so that a column already holding the right value is not written, which
                ' keeps RowState meaningful for the count below.
                Select Case Counter
                    Case 0
                        If Not myFactor.ControlA Then myFactor.ControlA = True
                        If myFactor.ControlB Then myFactor.ControlB = False
                        If myFactor.ControlC Then myFactor.ControlC = False
                    Case 1
                        If Not myFactor.ControlB Then myFactor.ControlB = True
                        If myFactor.ControlA Then myFactor.ControlA = False
                        If myFactor.ControlC Then myFactor.ControlC = False
                    Case 2
                        If Not myFactor.ControlC Then myFactor.ControlC = True
                        If myFactor.ControlB Then myFactor.ControlB = False
                        If myFactor.ControlA Then myFactor.ControlA = False
                End Select
                If myFactor.RowState = DataRowState.Modified Then myModCount += 1
            Next
            Save(ds, False, Silent, True)

            Return myModCount
        Finally
            WaitMessage.Hide()
        End Try
    End Function

    ''' <summary>
    ''' Marks the factor cancelled: it clears ControlA, ControlB and ControlC, sets ControlD, and
    ''' stamps CancelDate. It returns False when the ID is not found or the row is skipped by
    ''' READPAST. There is no Catch, so errors propagate after the connection is closed.
    ''' </summary>
    Public Function SetCancelSate(ByVal ID As Long) As Boolean
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                If ConnIsOpen Then
                    myCMD.CommandText = "SELECT ID FROM AccSellFactor WITH(READPAST) WHERE ID=" & ID
                Else
                    myCMD.CommandText = "SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                End If
                Dim IDObj As Object = myCMD.ExecuteScalar
                If (IDObj Is Nothing) OrElse (IDObj Is DBNull.Value) Then Return False
                myCMD.CommandText = "UPDATE AccSellFactor SET ControlA=0,ControlB=0,ControlC=0,ControlD=1, CancelDate=GetDate() WHERE ID=" & ID
                IDObj = myCMD.ExecuteNonQuery()
                Return True
            Finally
                Me.CloseConn()
            End Try
        End Using
    End Function


    ''' <summary>
    ''' Runs on SharedData.MainConnection without a transaction. It opens the connection only if it
    ''' is Closed, closes it only in that case, and returns the affected row count.
    ''' </summary>
    Private Shared Function ExecuteSQL(ByVal SQLCmd As String) As Integer
        Using myCMD As New SqlCommand(SQLCmd, SharedData.MainConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            Dim OpendNow As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                OpendNow = True
            End If
            Try
                Return myCMD.ExecuteNonQuery()
            Finally
                If OpendNow Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' FactorFrom and FactorTo are inclusive factor Numbers; a reversed range matches nothing and
    ''' returns 0. The truck links are cleared first, then AccDocItem rows with RelationTable 1, 2
    ''' or 21 that point at those trucks are deleted. The two statements run as separate commands,
    ''' and only the deletion count is returned.
    ''' </summary>
    Public Shared Function DeleteDocs(ByVal FactorFrom As Long, ByVal FactorTo As Long) As Integer
        ExecuteSQL("Update AccSellFactorTrucks set DocItemID=0, DocItemRelationID=0 where DocItemID<>0 and SellFactorID in (Select ID from AccSellFactor WITH(NOLOCK) where Number Between " & FactorFrom & " and " & FactorTo & " )")
        Return ExecuteSQL("delete AccDocItem where RelationTable in (1,2,21) and RelationTableID in (Select ID from AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in (Select ID from AccSellFactor WITH(NOLOCK) where Number Between " & FactorFrom & " and " & FactorTo & " ))")
    End Function

    ''' <summary>
    ''' Table and field names are spliced into the SQL text. A missing row or a NULL value both
    ''' return Nothing, because CStr(Nothing) is Nothing.
    ''' </summary>
    Public Function FindValueByID(ByVal ID As Long, ByVal TableName As String, ByVal FieldName As String) As String
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            Using ds As New dsDoc
                If OpenConn() Then myCMD.Transaction = LockTrans
                Try
                    myCMD.CommandText = "SELECT " & FieldName & " FROM " & TableName & " WITH(NOLOCK) WHERE ID=" & ID
                    Dim valObj As Object = myCMD.ExecuteScalar
                    If valObj Is DBNull.Value Then Return Nothing
                    Return CStr(valObj)
                Finally
                    Me.CloseConn()
                End Try
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Adds the factor, its trucks and its truck-view rows to the caller's dataset without clearing
    ''' it. OverwriteChanges replaces rows that match on primary key, so reloading the same ID
    ''' refreshes them instead of duplicating them.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As dsDoc)
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                myCMD.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                ds.AccSellFactor.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

                myCMD.CommandText = "SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID
                ds.AccSellFactorTrucks.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

                myCMD.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID=" & ID
                ds.AccSellFactorTrucksView.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

            Finally
                Me.CloseConn()
            End Try
        End Using
    End Sub

    Public Sub FillByTakhsis(ByVal BTakhsis As String, ByVal ds As dsDoc)
        ' Resolves the ID from BTakhsis and loads it through FillByID, always passing False for
        ' the last argument.
        FillByID(GetIDByTakhsis(BTakhsis), ds, False, False)
    End Sub

    Public Sub FindByNumber(ByVal Number As Long, ByVal ds As dsDoc, ByVal Clear As Boolean)
        ' Same as FillByTakhsis, but the ID comes from the factor Number and the caller's Clear
        ' flag is passed through.
        FillByID(GetIDByNumber(Number), ds, False, Clear)
    End Sub

    ''' <summary>
    ''' Like FindByID but keyed on Number. Every factor sharing that Number is loaded together with
    ''' its trucks, and the rows are added to whatever ds already holds.
    ''' </summary>
    Public Sub AddByNumber(ByVal Number As Long, ByVal ds As dsDoc)
        Using myCMD As New SqlCommand(String.Empty, myConnection)
            myCMD.CommandTimeout = myCMD.Connection.ConnectionTimeout
            If OpenConn() Then myCMD.Transaction = LockTrans
            Try
                myCMD.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE Number=" & Number
                ds.AccSellFactor.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

                myCMD.CommandText = "SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID in (SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE Number=" & Number & ")"
                ds.AccSellFactorTrucks.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

                myCMD.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID in (SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE Number=" & Number & ")"
                ds.AccSellFactorTrucksView.Load(myCMD.ExecuteReader, LoadOption.OverwriteChanges)

            Finally
                Me.CloseConn()
            End Try
        End Using
    End Sub

End Class
