' Reads and writes ship records in AccSellFactorShip and their truck rows in AccSellFactorTrucks
' through the typed dsDoc dataset, and fills the display-only columns that rows need before they
' are shown. One connection and the pending LockTrans are shared by every instance method, and
' OpenConn and CloseConn let each method close only a connection it opened itself. FillByID with
' Lock set starts a transaction that is still open when it returns and writes to the loaded row so
' that the record stays locked. Save or UpdateMain must then commit and release that transaction,
' and Clear or Dispose roll it back. The Shared members work on their own connection or on a table
' passed in.
Imports System.Data.SqlClient
Imports DorraTia
Imports AccWinData
Imports AccWin.AccTools

Public Class SellFactorShip
    Implements IDisposable

#Region " VARIABLES "
    ''' <summary>
    ''' Pending transaction that runs from FillByID with Lock until Save or UpdateMain. Read
    ''' commands join it whenever the connection is already open, so they run on the connection that
    ''' holds the lock.
    ''' </summary>
    Private LockTrans As SqlTransaction
    ''' <summary>
    ''' Both constructors set this to True and nothing here changes it, so the locking branch of
    ''' FillByID depends only on its Lock argument.
    ''' </summary>
    Private TransIsMyOwn As Boolean
    Private Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted
#End Region

#Region " Dispose Members "
    ''' <summary>
    ''' True only when the parameterless constructor created the connection. Dispose disposes the
    ''' connection only in that case, so a connection the caller passed in can still be used
    ''' afterwards.
    ''' </summary>
    Private ConnIsMine As Boolean = True
    Protected disposed As Boolean = False
    Private myConnection As SqlClient.SqlConnection

    ''' <summary>
    ''' The disposed flag turns repeated calls into no-ops. Clear and disposal of the connection run
    ''' only when disposing is True.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            If disposing Then
                Me.Clear()
                If ConnIsMine Then myConnection.Dispose()
            End If
        End If
        Me.disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Rolls back any pending lock transaction, so unsaved changes made under the lock are
    ''' discarded, then closes the connection if it is open.
    ''' </summary>
    Public Sub Clear()
        If (LockTrans IsNot Nothing) Then
            LockTrans.Rollback()
            LockTrans.Dispose()
            LockTrans = Nothing
        End If
        If (myConnection.State = ConnectionState.Open) Then myConnection.Close()
    End Sub
#End Region

#Region " CONSTRUCTORS "
    Public Sub New()
        ConnIsMine = True
        Me.myConnection = AccTools.PublicValues.GetConnection(240)
        TransIsMyOwn = True
    End Sub

    Public Sub New(ByVal Conn As SqlClient.SqlConnection)
        ConnIsMine = False
        Me.myConnection = Conn
        TransIsMyOwn = True
    End Sub
#End Region

#Region " Connection "
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return Me.myConnection
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            Me.myConnection = Value
        End Set
    End Property

    ''' <summary>
    ''' Records whether the connection was already open when OpenConn last ran. Every method shares
    ''' this one field, so a call made while another is running overwrites it.
    ''' </summary>
    Dim ConnIsOpen As Boolean
    ''' <summary>
    ''' Returns True when the connection was already open, and callers take that as the cue to
    ''' attach LockTrans. When it has to open the connection itself it returns False, and the later
    ''' CloseConn closes it again.
    ''' </summary>
    Private Function OpenConn() As Boolean
        If Connection.State = ConnectionState.Open Then
            ConnIsOpen = True
            Return True
        End If
        ConnIsOpen = False
        Connection.Open()
        Return False
    End Function

    Private Sub CloseConn()
        If Not ConnIsOpen Then Connection.Close()
    End Sub
#End Region

#Region " Count Functions "
    ''' <summary>
    ''' Counts truck rows in AccSellFactorTrucks and sums their Weigh, with WhereStr appended as a
    ''' raw SQL condition when it isn't blank. For example, trucks weighing 10, 20 and NULL give 3
    ''' with SumWeigh 30, because SUM skips NULL.
    ''' </summary>
    Public Function GetCount(ByRef SumWeigh As Decimal, Optional ByVal WhereStr As String = Nothing) As Integer
        ' Transaction Imports System.Data.SqlClient
        Dim Command As New SqlClient.SqlCommand("SELECT Count(*) as Total, Sum(Weigh) as SumWeigh FROM AccSellFactorTrucks WITH(NOLOCK)", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        If (WhereStr IsNot Nothing AndAlso WhereStr.Trim.Length > 0) Then Command.CommandText &= " Where " & WhereStr

        ' Transaction
        If (OpenConn()) Then Command.Transaction = LockTrans

        Try
            ' The aggregate query yields exactly one row, so SingleRow is enough.
            Using Reader As SqlDataReader = Command.ExecuteReader(CommandBehavior.SingleRow)
            If Reader.Read Then
                ' Column 0 is Total and column 1 is SumWeigh, in SELECT order. Assigning Nothing
                ' to the Decimal makes it 0, and Return Nothing from an Integer function returns
                ' 0.
                If Reader.IsDBNull(1) Then
                    SumWeigh = Nothing
                Else
                    SumWeigh = Reader.GetDecimal(1)
                End If

                If Reader.IsDBNull(0) Then
                    Return Nothing
                Else
                    Return Reader.GetInt32(0)
                End If
            Else
                SumWeigh = Nothing
                Return Nothing
            End If
            End Using
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Counts every truck row and throws the weight sum away.
    ''' </summary>
    Public Function GetCount() As Integer
        Dim SumWeigh As Decimal
        Return GetCount(SumWeigh)
    End Function
#End Region

#Region " FindByID "
    ''' <summary>
    ''' Loads the ship row with this ID into ds without clearing the table first. OverwriteChanges
    ''' replaces a row that already has the same key with the database values.
    ''' </summary>
    Public Sub FindByID(ByVal ID As Long, ByVal ds As dsDoc)
        ' Transaction Imports System.Data.SqlClient
        Dim Command As SqlClient.SqlCommand = New SqlClient.SqlCommand("", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        'Transaction
        If (OpenConn()) Then Command.Transaction = Me.LockTrans
        Try
            Command.CommandText = "SELECT * FROM AccSellFactorShip WITH(NOLOCK) WHERE ID=" & ID
            ds.AccSellFactorShip.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

#End Region

#Region " Update Member "
    ''' <summary>
    ''' Writes pending changes of ds.AccSellFactorShip through the shared adapter, then commits the
    ''' lock transaction if there is one. The transaction is attached only when the connection was
    ''' already open. Whatever happens, the Finally block releases the transaction and calls the
    ''' single-argument SetConnection.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As dsDoc)
        If OpenConn() Then AccTools.Common.SetDataAdapterTransaction(AccTools.SharedData.daSellFactorShip, LockTrans)
        AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactorShip, Me.myConnection)
        Try
            AccTools.SharedData.daSellFactorShip.Update(ds.AccSellFactorShip)
            If LockTrans IsNot Nothing Then LockTrans.Commit()
        Finally
            AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactorShip)
            If LockTrans IsNot Nothing Then
                LockTrans.Dispose()
                LockTrans = Nothing
            End If
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the largest value of the named column, or 0 when MAX yields NULL on an empty table.
    ''' The column name goes into the SQL as it is. For example, IDs 4 and 9 return 9.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim Command As New SqlCommand("SELECT Max(" & Filed & ") FROM AccSellFactorShip WITH(NOLOCK)", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        If OpenConn() Then Command.Transaction = Me.LockTrans
        Try
            Dim o As Object = Command.ExecuteScalar
            If o Is Nothing OrElse o Is DBNull.Value Then
                Return 0
            Else
                Return CInt(o)
            End If
        Finally
            CloseConn()
        End Try
    End Function
#End Region

#Region " Is Locked "
    ''' <summary>
    ''' Tells a locked row from a missing one. READPAST skips rows locked by other transactions. So
    ''' when the READPAST query finds nothing but the NOLOCK query finds the row, another session
    ''' holds a lock on it and the result is True. A missing row, or a row found at once, gives
    ''' False.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long) As Boolean
        ' Transaction Imports System.Data.SqlClient
        Dim Command As SqlCommand = New SqlCommand("", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        ' Transaction
        If (OpenConn()) Then Command.Transaction = Me.LockTrans

        Try
            Command.CommandText = "SELECT ID FROM AccSellFactorShip WITH(READPAST) WHERE ID=" & ID
            Dim o As Object = Command.ExecuteScalar

            If (o Is Nothing OrElse o Is DBNull.Value) Then
                Command.CommandText = "SELECT ID FROM AccSellFactorShip WITH(NOLOCK) WHERE ID=" & ID
                o = Command.ExecuteScalar
                If (o Is Nothing OrElse o Is DBNull.Value) Then
                    ' Not Exist
                Else
                    Return True
                End If
            End If
            Return False
        Finally
            CloseConn()
        End Try
    End Function
#End Region

#Region " SELECT "
    ''' <summary>
    ''' Loads the matching rows into a new dataset and returns them as an array.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As dsDoc.AccSellFactorShipRow()
        Dim ds As New dsDoc
        [Select](WhereStr, ds)
        Return ds.AccSellFactorShip.Select()
    End Function

    ''' <summary>
    ''' WhereStr is appended verbatim after WHERE, so it must be a complete condition.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As dsDoc)
        ' Transaction Imports System.Data.SqlClient
        Dim Command As New SqlClient.SqlCommand("SELECT * FROM AccSellFactorShip WITH(NOLOCK) WHERE " & WhereStr, Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        'Transaction
        If (OpenConn()) Then Command.Transaction = Me.LockTrans
        Try
            ds.AccSellFactorShip.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Sets the display columns of every row: KalaName is looked up from the account list by the
    ''' four-part kala key, and each date column is turned into a formatted string. A missing
    ''' account is reported and gets an empty name, so the loop goes on. Null dates become empty
    ''' strings. TarikhShoro has no null check and is read directly. One PersianDate instance is
    ''' reused for every conversion.
    ''' </summary>
    Public Shared Sub SetShipInfoKalaName(ByVal dt As dsDoc.AccSellFactorShipDataTable)
        Dim pd As New PersianDate
        For Each r In dt
            Dim LastAcKala = AccTools.SharedData.FindAccListRow(r.KalaTotalID, r.KalaControlID, r.KalaDetailID1, r.KalaDetailID2, True, False)
            If (LastAcKala Is Nothing) Then
                AccTools.Common.ReportErrors(New Exception("خطای داخلی، حساب موجود نیست (" & r.KalaTotalID & "," & r.KalaControlID & "," & r.KalaDetailID1 & "," & r.KalaDetailID2 & ")"), "", True)
                r.KalaName = String.Empty
            Else
                r.KalaName = LastAcKala.Title
            End If

            If (r.IsCottageDateNull) Then
                r.CottageDatePer = String.Empty
            Else
                pd.GeorgianValue = r.CottageDate
                ' Every date column uses the same company date flags and the "/" separator, so all
                ' the formatted dates in a row match.
                r.CottageDatePer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            End If
            pd.GeorgianValue = r.TarikhShoro
            r.TarikhShoroPer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            If (r.IsTarikhVorodKeshtiNull) Then
                r.TarikhVorodKeshtiPer = String.Empty
            Else
                pd.GeorgianValue = r.TarikhVorodKeshti
                r.TarikhVorodKeshtiPer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            End If
            If (r.IsTarikhParvanehNull) Then
                r.TarikhParvanehPer = String.Empty
            Else
                pd.GeorgianValue = r.TarikhParvaneh
                r.TarikhParvanehPer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            End If
            If (r.IsTarikhMojKhorojNull) Then
                r.TarikhMojKhorojPer = String.Empty
            Else
                pd.GeorgianValue = r.TarikhMojKhoroj
                r.TarikhMojKhorojPer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            End If
            If (r.IsTarikhDarkhastBazarghahNull) Then
                r.TarikhDarkhastBazarghahPer = String.Empty
            Else
                pd.GeorgianValue = r.TarikhDarkhastBazarghah
                r.TarikhDarkhastBazarghahPer = pd.Value(AccTools.SharedData.AppConfig.Company.TarikhShamsi, False, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, "/")
            End If
        Next
    End Sub

#Region " FILL "
    ''' <summary>
    ''' Empties both the ship and truck tables but loads only ship rows, optionally filtered by
    ''' Filter, then fills the display columns. Constraint checking on the whole dataset is switched
    ''' off and is not switched back on here.
    ''' </summary>
    Public Sub Fill(ByVal ds As dsDoc, Optional ByVal Filter As String = "")
        ' Transaction Imports System.Data.SqlClient
        Dim Command As New SqlClient.SqlCommand("", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        'Transaction
        If (OpenConn()) Then Command.Transaction = Me.LockTrans

        Try
            ds.EnforceConstraints = False

            ds.AccSellFactorShip.Clear()
            ds.AccSellFactorTrucks.Clear()

            If (Filter.Trim = String.Empty) Then
                Command.CommandText = "SELECT * FROM AccSellFactorShip WITH(NOLOCK)"
                ds.AccSellFactorShip.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
            Else
                Command.CommandText = "SELECT * FROM AccSellFactorShip WITH(NOLOCK) WHERE " & Filter
                ds.AccSellFactorShip.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)
            End If
            SetShipInfoKalaName(ds.AccSellFactorShip)
        Finally
            CloseConn()
        End Try

    End Sub

#End Region

#Region " FillByID "
    ''' <summary>
    ''' With Lock set, any earlier lock transaction is rolled back, the connection is reopened and a
    ''' ReadCommitted transaction is begun that stays open after return. Rows are filtered only by
    ''' the acKala key when one is given. vaznRem is this ship's Vazn minus the summed VaznCottage
    ''' of all ships with the same Shomareh. For example, Vazn 1000 with cottages of 400 and 350
    ''' under one Shomareh gives SumVaznCottage 750 and vaznRem 250. Request and TrucksWeigh are
    ''' sums from ViwAccSellFactor matched by Cottage.
    ''' </summary>
    Public Sub FillByID(ByVal ID As Long, ByVal ds As dsDoc, ByVal Lock As Boolean, ByVal acKala As AccWinData.dsAccounts.AccListRow)
        ' Transaction Imports System.Data.SqlClient
        Dim Command As SqlClient.SqlCommand = New SqlClient.SqlCommand("", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        'Transaction
        If (TransIsMyOwn AndAlso Lock) Then
            If (Me.LockTrans IsNot Nothing) Then
                Me.LockTrans.Rollback()
                Me.LockTrans.Dispose()
                Me.LockTrans = Nothing
            End If
            If (Connection.State = ConnectionState.Open) Then Connection.Close()
            Connection.Open()
            Me.LockTrans = Connection.BeginTransaction(IsolationLevel.ReadCommitted)
            Command.Transaction = Me.LockTrans
        Else
            If (OpenConn()) Then Command.Transaction = Me.LockTrans
        End If

        Try
            ' Clears every table in the dataset, not only the ship table.
            ds.Clear()

            Command.CommandText = "SELECT Ship.* , Keshti.VaznCottage as SumVaznCottage, Ship.Vazn-Keshti.VaznCottage as vaznRem, Ord.SumRequest as Request, Ord.SumTrucksWeight as TrucksWeigh FROM AccSellFactorShip as Ship WITH(NOLOCK)" & _
                              " left outer join (SELECT Shomareh , SUM(VaznCottage) as VaznCottage FROM AccSellFactorShip WITH(NOLOCK) group by Shomareh) as Keshti" & _
                              " on  Ship.Shomareh = Keshti.Shomareh" & _
                                        " left outer join (select Cottage, Sum(Request) as SumRequest, Sum(TrucksWeight) as SumTrucksWeight from dbo.ViwAccSellFactor WITH(NOLOCK) where not Cottage is null group by Cottage) as Ord" & _
                                                          " on  Ship.Cottage = Ord.Cottage "
            If (acKala Is Nothing = False) Then
                Command.CommandText &=
                    " WHERE ship.KalaTotalID=" & acKala.TotalID &
                    " AND ship.KalaControlID=" & acKala.ControlID &
                    " AND ship.KalaDetailID1=" & acKala.DetailID1 &
                    " AND ship.KalaDetailID2=" & acKala.DetailID2
            End If
            ds.AccSellFactorShip.Load(Command.ExecuteReader, LoadOption.OverwriteChanges)

            ' The shared adapter is bound to this connection and transaction before the lock write
            ' below.
            Common.SetDataAdapterTransaction(AccTools.SharedData.daSellFactorShip, Me.LockTrans)
            SharedData.SetConnection(SharedData.daSellFactorShip, Me.myConnection)
            ' Toggles a trailing space on the first row's Description and writes it back inside
            ' the open transaction. This takes a database lock on the record that lasts until
            ' commit or rollback, and that lock is what IsLocked detects. Toggling stops the text
            ' from growing: "abc" becomes "abc ", and next time Trim turns it back into "abc".
            ' Trim also strips any other edge whitespace.
            If (Lock AndAlso ds.AccSellFactorShip.Count > 0) Then
                Try
                    If ds.AccSellFactorShip(0).Description.EndsWith(" ") Then
                        ds.AccSellFactorShip(0).Description = ds.AccSellFactorShip(0).Description.Trim
                    Else
                        ds.AccSellFactorShip(0).Description &= " "
                    End If
                    SharedData.daSellFactorShip.Update(ds.AccSellFactorShip)
                Finally
                    SharedData.SetConnection(SharedData.daSellFactorShip)
                End Try
            End If
            SetShipInfoKalaName(ds.AccSellFactorShip)
        Finally
            ' With a lock the connection stays open, because the transaction lives on it. Save,
            ' UpdateMain or Clear close it later.
            If Not (TransIsMyOwn AndAlso Lock) Then CloseConn()
        End Try

    End Sub
#End Region

#Region " CottageRem "
    ''' <summary>
    ''' Returns the cottage weight minus the summed Request of AccSellFactor rows with that cottage.
    ''' ISNULL counts a cottage with no orders as fully remaining. For example, VaznCottage 500 with
    ''' requests of 120 and 80 gives 300. The result is -1 when no ship has that cottage, and
    ''' ExecuteScalar takes the first row if several match. Nothing is sent as an empty string.
    ''' </summary>
    Public Function CottageRem(ByVal Cottage As String) As Decimal
        ' Transaction Imports System.Data.SqlClient
        Dim Command As New SqlClient.SqlCommand("", Me.Connection)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout
        Dim Result As Object

        'Transaction
        If (OpenConn()) Then Command.Transaction = Me.LockTrans

        Try
            Command.CommandText = "SELECT (Ship.VaznCottage-ISNULL(Ord.SumRequest, 0)) as CottageRem FROM AccSellFactorShip as Ship WITH(NOLOCK)" & _
                              " left outer join (select Cottage, Sum(Request) as SumRequest from dbo.AccSellFactor WITH(NOLOCK) where not Cottage is null group by Cottage) as Ord" & _
                                                " on  Ship.Cottage = Ord.Cottage " & _
                              "WHERE ship.Cottage=@Cottage"
            Command.Parameters.AddWithValue("@Cottage", If(Cottage, String.Empty))
            Result = Command.ExecuteScalar
            If Result Is Nothing OrElse Result Is System.DBNull.Value Then
                Return -1D
            Else
                Return CDec(Result)
            End If
        Finally
            CloseConn()
        End Try
    End Function
#End Region

#Region " SAVE "
    ''' <summary>
    ''' With no pending transaction, Open is called directly, so the connection must be closed at
    ''' that point. A pending transaction on a closed connection shows a message and saves nothing.
    ''' </summary>
    Public Sub Save(ByVal ds As dsDoc, ByVal Deleted As Boolean)
        ' th: Is there something for save?
        If (ds.AccSellFactorShip.Count < 1) Then Exit Sub

        ' th: Check Need for New Transaction 
        If (Me.LockTrans Is Nothing) Then
            Me.Connection.Open()
            Me.LockTrans = Connection.BeginTransaction(IsolationLevel.ReadCommitted)
        ElseIf (Connection.State <> ConnectionState.Open) Then
            DalsaTor.Show("ارتباط با بانك اطلاعاتی وجود ندارد", "خطای داخلی")
            Exit Sub
        End If

        ' Set Transaction
        Common.SetDataAdapterTransaction(AccTools.SharedData.daSellFactorShip, Me.LockTrans)
        Common.SetDataAdapterTransaction(AccTools.SharedData.daSellFactorTrucks, Me.LockTrans)
        AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactorShip, Me.myConnection)
        AccTools.SharedData.SetConnection(AccTools.SharedData.daSellFactorTrucks, Me.myConnection)

        ' Update MainTable
        Try
            ' Trucks refer to ships by ShipID. For deletions the truck rows go first, so child
            ' rows are gone before their ship. Otherwise the ship goes first, so new ship rows
            ' exist before the trucks that point to them.
            If (Deleted) Then
                AccTools.SharedData.daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
                AccTools.SharedData.daSellFactorShip.Update(ds.AccSellFactorShip)
            Else
                AccTools.SharedData.daSellFactorShip.Update(ds.AccSellFactorShip)
                AccTools.SharedData.daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
            End If
            Me.LockTrans.Commit()
        Catch sqlExp As SqlException When sqlExp.Number = -2
            Common.ReportErrors(sqlExp, "", True)
            Dim ex As Exception = sqlExp
            ' Server Lock Error
            azExceptionShow.Show(ex, "", " اطلاعات کشتی " & ds.AccSellFactorShip(0).Keshti & "توسط فرد دیگری اصلاح شده است." & vbCrLf & "لطفاً جهت انجام اصلاحات لازم، این مورد را گزارش نمایید.")
        Catch e As Exception
            Dim ex As Exception = e
            Me.LockTrans.Rollback()
            azExceptionShow.Show(ex, "خطای ذخیره", "")
            Common.ReportErrors(ex, "", True)
        Finally
            ' Whatever the outcome, this drops the transaction, closes the connection even when it
            ' came from the caller, and resets both shared adapters.
            Me.LockTrans.Dispose()
            Me.LockTrans = Nothing
            Me.Connection.Close()

            SharedData.SetConnection(SharedData.daSellFactorShip)
            SharedData.SetConnection(SharedData.daSellFactorTrucks)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Binds the combo to every ship and appends to each Keshti label, in parentheses, the weight
    ''' left after trucks. Trucks whose sell factor has ControlD=1 are left out of the sum. The
    ''' GROUP BY has to name every Ship column so that Ship.* can be selected next to the SUM, and a
    ''' new table column must be added there too. MainConnection is opened if needed and left open.
    ''' </summary>
    Public Shared Sub SetKeshtiComboBox(ByRef cb As Windows.Forms.ComboBox)
        Dim ds As dsDoc = Nothing
        Dim dt As dsDoc.AccSellFactorShipDataTable = Nothing
        Dim cmd As New SqlClient.SqlCommand("SELECT COALESCE(sum(Trucks.Weigh), 0) as TrucksWeigh, Ship.* FROM dbo.AccSellFactorShip as Ship WITH(NOLOCK)" & _
                                                " LEFT OUTER JOIN" & _
                                                " (select * from dbo.AccSellFactorTrucks WITH(NOLOCK) where not SellFactorID in (select id from AccSellFactor WITH(NOLOCK) where ControlD=1)) as Trucks" & _
                                                " ON Ship.ID = Trucks.ShipID " & _
                                       "group by Ship.ID,  Ship.Cottage, Ship.CottageDate, Ship.VaznCottage, Ship.Froshandeh, Ship.TarikhVorodKeshti, Ship.TarikhParvaneh,Ship.TarikhMojKhoroj, Ship.TarikhVorodKeshti, Ship.TarikhDarkhastBazarghah, Ship.TarkhisKar,Ship.txtParvaneh,Ship.PishForosh,Ship.Flags,Ship.ShomarehDakheli,Ship.ShomSabtJahad,Ship.ShomarehNameJahad, Ship.Keshti, Ship.Barbari, Ship.Anbar, Ship.KalaTotalID, Ship.KalaControlID, Ship.KalaDetailID1, Ship.KalaDetailID2, Ship.Shomareh, Ship.TarikhShoro, Ship.Commision, Ship.Parvaneh, Ship.Vazn, Ship.Oft, Ship.Description, Ship.InsertDate, Ship.Inserter, Ship.UpdateDate, Ship.Updater", SharedData.MainConnection) With {.CommandTimeout = SharedData.MainConnection.ConnectionTimeout}
        If Not SharedData.MainConnection.State = ConnectionState.Open Then SharedData.MainConnection.Open()

        ' A table already bound to the combo is reused, so reloading refreshes it in place.
        ' OverwriteChanges restores Keshti from the database, so the suffix isn't appended twice.
        If cb.DataSource IsNot Nothing AndAlso CType(cb.DataSource, DataTable).TableName = "AccSellFactorShip" Then
            dt = DirectCast(cb.DataSource, dsDoc.AccSellFactorShipDataTable)
            If dt.DataSet IsNot Nothing Then ds = DirectCast(dt.DataSet, dsDoc)
        Else
            ds = New dsDoc
        End If
        Try
            ' When the bound table has no DataSet it is loaded directly. Both branches do the same
            ' work on different holders.
            If ds Is Nothing Then
                dt.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                For Each r As dsDoc.AccSellFactorShipRow In dt
                    ' Rows with an ID of zero or less keep their label. The FindByID(-1) check
                    ' below treats ID -1 as the placeholder row. Example: VaznCottage 500, truck
                    ' weight 300000 and UnitMultiply 1000 with AllSameUnit set give a remainder of
                    ' 200.00.
                    If r.ID > 0 Then
                        If r.IsVaznCottageNull Then r.VaznCottage = 0
                        Dim remain As Decimal = r.VaznCottage - (r("TrucksWeigh") / IIf(AccTools.SharedData.AppConfig.Company.SellFactor.AllSameUnit, AccTools.SharedData.AppConfig.Company.SellFactor.UnitMultiply, 1))
                        r.Keshti &= " (مانده " & remain.ToString("N2") & ")"
                    End If
                Next
                ' The placeholder row is added only when rows were loaded and none has ID -1. Its
                ' argument list follows the typed table's column order, so it must change whenever
                ' the columns change.
                If dt.Count > 0 Then If dt.FindByID(-1) Is Nothing Then dt.AddAccSellFactorShipRow(" **خالی**", " **خالی**", " **خالی**", 0, 0, 0, 0, " **خالی**", Nothing, 0, " **خالی**", 0, 0, " **خالی**", Nothing, 0, Nothing, 0, " **خالی**", " **خالی**", 0, False, 0, 0, " **خالی**", Nothing, 0, " **خالی**", Nothing, Nothing, Nothing, Nothing, " **خالی**", " **خالی**", False, 0, " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", 0, 0)
                cb.DataSource = dt
            Else
                ds.AccSellFactorShip.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                For Each r As dsDoc.AccSellFactorShipRow In ds.AccSellFactorShip
                    If r.ID > 0 Then
                        If r.IsVaznCottageNull Then r.VaznCottage = 0
                        Dim remain As Decimal = r.VaznCottage - (r("TrucksWeigh") / IIf(AccTools.SharedData.AppConfig.Company.SellFactor.AllSameUnit, AccTools.SharedData.AppConfig.Company.SellFactor.UnitMultiply, 1))
                        r.Keshti &= " (مانده " & remain.ToString("N2") & ")"
                    End If
                Next
                ' Same placeholder rule as above, applied to the dataset's table.
                If ds.AccSellFactorShip.Count > 0 Then If ds.AccSellFactorShip.FindByID(-1) Is Nothing Then ds.AccSellFactorShip.AddAccSellFactorShipRow(" **خالی**", " **خالی**", " **خالی**", 0, 0, 0, 0, " **خالی**", Nothing, 0, " **خالی**", 0, 0, " **خالی**", Nothing, 0, Nothing, 0, " **خالی**", " **خالی**", 0, False, 0, 0, " **خالی**", Nothing, 0, " **خالی**", Nothing, Nothing, Nothing, Nothing, " **خالی**", " **خالی**", False, 0, " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", " **خالی**", 0, 0)
                cb.DataSource = ds.AccSellFactorShip
            End If
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
        End Try
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a row filter on the kala key in which a zero or negative ControlID or DetailID is
    ''' left out and acts as a wildcard. For example, TotalID 5, ControlID 0 and DetailID1 3 give
    ''' "KalaTotalID=5 and KalaDetailID1=3". The ship ID is returned only when exactly one row
    ''' matches. No match, several matches or no table give -1.
    ''' </summary>
    Public Shared Function GetKeshtiIdByOrder(ByRef dt As dsDoc.AccSellFactorShipDataTable, TotalID As Long, ControlID As Long, DetailID1 As Long, DetailID2 As Long) As Long
        If dt Is Nothing Then Return -1
        Dim selStr As String = "KalaTotalID=" & TotalID
        If ControlID > 0 Then selStr &= " and KalaControlID=" & ControlID
        If DetailID1 > 0 Then selStr &= " and KalaDetailID1=" & DetailID1
        If DetailID2 > 0 Then selStr &= " and KalaDetailID2=" & DetailID2
        Dim dr = dt.Select(selStr)
        If dr Is Nothing Then Return -1
        If dr.Length = 1 Then Return CType(dr(0), dsDoc.AccSellFactorShipRow).ID
        Return -1
    End Function
End Class
