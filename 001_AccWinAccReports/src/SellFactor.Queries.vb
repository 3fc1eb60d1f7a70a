Imports System.Data.SqlClient

Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsDoc
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Threading

Partial Public Class SellFactor
    Implements IDisposable

    ''' <summary>
    ''' Returns the newest TarikhNameh among the truck rows. On an empty table or a NULL top value
    ''' it returns the current time, so callers cannot tell "no data" from a real date.
    ''' </summary>
    Public Function GetLastTarikhNameh() As Date
        ' The command timeout is set to the connection's connect timeout, so the query is allowed
        ' as many seconds as opening the connection.
        Using cmd As New SqlCommand("SELECT Top 1 TarikhNameh FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY TarikhNameh DESC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                ' ExecuteScalar gives Nothing when no row comes back and DBNull when the top row's
                ' column is NULL. Both cases fall back to Now.
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return Now
                Return CDate(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the earliest UpdateDate among the sell factors, using the same Now fallback. Paired
    ''' with GetLastUpdateDate, it gives the date range the table covers.
    ''' </summary>
    Public Function GetFirstUpdateDate() As Date
        Using cmd As New SqlCommand("SELECT Top 1 UpdateDate FROM AccSellFactor WITH(NOLOCK) ORDER BY UpdateDate ASC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return Now
                Return CDate(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the latest UpdateDate among the sell factors. It mirrors GetFirstUpdateDate with the
    ''' sort order reversed.
    ''' </summary>
    Public Function GetLastUpdateDate() As Date
        Using cmd As New SqlCommand("SELECT Top 1 UpdateDate FROM AccSellFactor WITH(NOLOCK) ORDER BY UpdateDate DESC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return Now
                Return CDate(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the earliest InsertDate among the truck rows, or Now when there are none.
    ''' </summary>
    Public Function GetFirstTrucksInsertDate() As Date
        Using cmd As New SqlCommand("SELECT Top 1 InsertDate FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY InsertDate ASC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return Now
                Return CDate(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the latest InsertDate among the truck rows, or Now when there are none.
    ''' </summary>
    Public Function GetLastTrucksInsertDate() As Date
        Using cmd As New SqlCommand("SELECT Top 1 InsertDate FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY InsertDate DESC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return Now
                Return CDate(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the smallest truck Weigh, or 0 when the table is empty. This leaves the command
    ''' timeout at SqlCommand's own default.
    ''' </summary>
    Public Function GetFirstTrucksWeigh() As Decimal
        Using cmd As New SqlCommand("SELECT Top 1 Weigh FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY Weigh ASC", myConnection)
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CDec(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the largest truck Weigh, or 0 when the table is empty. With GetFirstTrucksWeigh, it
    ''' gives the weight range.
    ''' </summary>
    Public Function GetLastTrucksWeigh() As Decimal
        Using cmd As New SqlCommand("SELECT Top 1 Weigh FROM AccSellFactorTrucks WITH(NOLOCK) ORDER BY Weigh DESC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CDec(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Builds the query by putting Filed straight into Max(...), so it must be a real column name
    ''' of AccSellFactor. An empty table yields NULL, which becomes 0.
    ''' </summary>
    Private Function GetMax(Filed As String) As Decimal
        Using cmd As New SqlCommand("SELECT Max(" & Filed & ") FROM AccSellFactor WITH(NOLOCK)", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CDec(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Works like GetMax but converts the result with CInt. The column's minimum must therefore fit
    ''' in an Integer.
    ''' </summary>
    Private Function GetMin(Filed As String) As Integer
        Using cmd As New SqlCommand("SELECT Min(" & Filed & ") FROM AccSellFactor WITH(NOLOCK)", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CInt(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Only rows matching all four order IDs and having a non-zero value in Filed are considered.
    ''' For BuyPrice values 0, 120 and 150, the result is 150. If every match is zero or nothing
    ''' matches, the result is 0.
    ''' </summary>
    Private Function GetMaxValue(Filed As String, OrderTotalID As Long, OrderControlID As Long, OrderDetailID1 As Long, OrderDetailID2 As Long) As Decimal
        Using cmd As New SqlCommand("SELECT Max(" & Filed & ") FROM AccSellFactor WITH(NOLOCK) where " & Filed & " <> 0 AND OrderTotalID=" & OrderTotalID & " AND OrderControlID=" & OrderControlID & " AND OrderDetailID1=" & OrderDetailID1 & " AND OrderDetailID2=" & OrderDetailID2, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CDec(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Private Function GetMinValue(Filed As String, OrderTotalID As Long, OrderControlID As Long, OrderDetailID1 As Long, OrderDetailID2 As Long) As Decimal
        Using cmd As New SqlCommand("SELECT Min(" & Filed & ") FROM AccSellFactor WITH(NOLOCK) where " & Filed & " <> 0 AND OrderTotalID=" & OrderTotalID & " AND OrderControlID=" & OrderControlID & " AND OrderDetailID1=" & OrderDetailID1 & " AND OrderDetailID2=" & OrderDetailID2, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0
                Return CDec(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Runs two separate queries, each opening and closing through OpenConn and CloseConn, and
    ''' writes the results into the ByRef arguments. With values 0, 120 and 150, MinValue becomes
    ''' 120 and MaxValue 150. The return value is always True.
    ''' </summary>
    Private Function GetMinMaxValue(Filed As String, ByRef MinValue As Decimal, ByRef MaxValue As Decimal, OrderTotalID As Long, OrderControlID As Long, OrderDetailID1 As Long, OrderDetailID2 As Long) As Boolean
        MinValue = GetMinValue(Filed, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2)
        MaxValue = GetMaxValue(Filed, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2)
        Return True
    End Function

    ''' <summary>
    ''' Public wrapper that fixes the column to BuyPrice. GetSellPriceMinMax does the same for
    ''' SellPrice.
    ''' </summary>
    Public Sub GetBuyPriceMinMax(OrderTotalID As Long, OrderControlID As Long, OrderDetailID1 As Long, OrderDetailID2 As Long, ByRef MinValue As Decimal, ByRef MaxValue As Decimal)
        GetMinMaxValue("BuyPrice", MinValue, MaxValue, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2)
    End Sub

    Public Sub GetSellPriceMinMax(OrderTotalID As Long, OrderControlID As Long, OrderDetailID1 As Long, OrderDetailID2 As Long, ByRef MinValue As Decimal, ByRef MaxValue As Decimal)
        GetMinMaxValue("SellPrice", MinValue, MaxValue, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2)
    End Sub

    ''' <summary>
    ''' Highest Number in AccSellFactor, or 0 on an empty table. A caller can add 1 to it to get the
    ''' next free number.
    ''' </summary>
    Public Function GetMaxNumber() As Long
        Return CLng(GetMax("Number"))
    End Function

    Public Function GetMaxPrintCount() As Integer
        Return CInt(GetMax("PrintCount"))
    End Function

    ''' <summary>
    ''' Looks up a factor's ID from its Number and returns -1 when no row has that number. If
    ''' several rows share the number, ExecuteScalar takes the first one the server returns.
    ''' </summary>
    Public Function GetIDByNumber(Number As Long) As Long
        Using cmd As New SqlCommand("SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE Number=" & Number, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return -1
                Return CLng(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Matches either the raw BTakhsis column or the City column against a normalized copy of the
    ''' input. No ORDER BY is used, so when several rows match, the ID returned is whichever row the
    ''' server yields first.
    ''' </summary>
    Public Function GetIDByTakhsis(BTakhsis As String) As Long
        Using cmd As New SqlCommand("SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE BTakhsis=@BTakhsis OR City=@City", myConnection)
            ' If turns a Nothing argument into an empty string, so the parameter always carries a
            ' value.
            cmd.Parameters.AddWithValue("@BTakhsis", If(BTakhsis, String.Empty))
            ' The City comparison uses the text as returned by Language.StandardText under the
            ' ChangeDigitShapes setting. It falls back to an empty string when that call returns
            ' Nothing.
            cmd.Parameters.AddWithValue("@City", If(Language.StandardText(BTakhsis, False, SharedData.AppConfig.Global.ChangeDigitShapes), String.Empty))
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return -1
                Return CLng(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Reverse of GetIDByNumber. Returns -1 for an unknown ID and converts with CInt, so the stored
    ''' number must fit in an Integer.
    ''' </summary>
    Public Function GetNumberByID(ID As Long) As Integer
        Using cmd As New SqlCommand("SELECT Number FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return -1
                Return CInt(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' ExecuteScalar keeps only the first row of the descending list, which is the nearest lower
    ''' number. With numbers 7, 8 and 12 and an input of 10, it returns the ID of 8. It returns -1
    ''' when nothing is lower.
    ''' </summary>
    Public Function GetPrevNumberID(Number As Long) As Long
        Using cmd As New SqlCommand("SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE Number <" & Number & " ORDER BY Number DESC", myConnection)
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return -1
                Return CLng(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Counterpart of GetPrevNumberID. With numbers 7, 8 and 12 and an input of 10, it returns the
    ''' ID of 12, and -1 when nothing is higher.
    ''' </summary>
    Public Function GetNextNumberID(Number As Long) As Long
        Using cmd As New SqlCommand("SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE Number >" & Number & " ORDER BY Number ASC", myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                Dim Res As Object = cmd.ExecuteScalar
                If Res Is Nothing OrElse Res Is DBNull.Value Then Return -1
                Return CLng(Res)
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Detects a row lock by querying twice: READPAST skips rows locked by other transactions,
    ''' while NOLOCK still sees them.
    ''' </summary>
    Public Function IsLocked(ID As Long) As Boolean
        ' Non-positive IDs are treated as new, unsaved factors and reported as not locked without
        ' a query.
        If ID <= 0 Then Return False
        Using cmd As New SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                ' If this finds the row, no other transaction holds a lock on it, so the method
                ' falls through to return False.
                cmd.CommandText = "SELECT ID FROM AccSellFactor WITH(READPAST) WHERE ID=" & ID
                Dim res As Object = cmd.ExecuteScalar
                If res Is Nothing OrElse res Is DBNull.Value Then
                    ' Reached only when READPAST skipped the row or it does not exist. Finding it
                    ' here means it exists but is locked, so the result is True. Finding nothing
                    ' means it is absent, so the result is False.
                    cmd.CommandText = "SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                    res = cmd.ExecuteScalar
                    If res Is Nothing OrElse res Is DBNull.Value Then
                    Else
                        Return True
                    End If
                End If
                Return False
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the sell factor this user updated most recently, together with its document item and
    ''' header. All three are loaded into one new dsDoc so the row's related rows are available from
    ''' the same dataset.
    ''' </summary>
    Public Function GetLastFactor(UserID As Long) As AccSellFactorRow
        Using cmd As New SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Dim ds As New dsDoc
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                ' SharedData.FillZeroIDs works on the new dataset through the same command before
                ' the real rows are loaded.
                SharedData.FillZeroIDs(ds, cmd)
                ' Header, item and factor are each selected through the same TOP 1 subquery, so
                ' all three refer to the same newest factor unless the table changes between the
                ' statements.
                cmd.CommandText = "Select * from AccDocHeader WITH(NOLOCK) Where ID in (Select HeaderID from AccDocItem WITH(NOLOCK) Where ID in (SELECT TOP 1 DocItemID FROM AccSellFactor WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC))"
                ds.AccDocHeader.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                cmd.CommandText = "Select * from AccDocItem WITH(NOLOCK) Where ID in (SELECT TOP 1 DocItemID FROM AccSellFactor WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC)"
                ds.AccDocItem.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT TOP 1 * FROM AccSellFactor WITH(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC"
                ds.AccSellFactor.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                ' If the user has no factor at all, the same three loads are repeated without the
                ' Updater filter. This falls back to the newest factor by any user.
                If ds.AccSellFactor.Count > 0 Then
                    Return ds.AccSellFactor(0)
                Else
                    cmd.CommandText = "Select * from AccDocHeader WITH(NOLOCK) Where ID in (Select HeaderID from AccDocItem WITH(NOLOCK) Where ID in (SELECT TOP 1 DocItemID FROM AccSellFactor WITH(NOLOCK) ORDER BY UpdateDate DESC))"
                    ds.AccDocHeader.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                    cmd.CommandText = "Select * from AccDocItem WITH(NOLOCK) Where ID in (SELECT TOP 1 DocItemID FROM AccSellFactor WITH(NOLOCK) ORDER BY UpdateDate DESC)"
                    ds.AccDocItem.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                    cmd.CommandText = "SELECT TOP 1 * FROM AccSellFactor WITH(NOLOCK) ORDER BY UpdateDate DESC"
                    ds.AccSellFactor.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                    If ds.AccSellFactor.Count > 0 Then
                        Return ds.AccSellFactor(0)
                    Else
                        ' Reached only when AccSellFactor is empty.
                        Return Nothing
                    End If
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Convenience overload: fills a fresh dsDoc and returns every loaded row as an array, which is
    ''' empty when nothing matches.
    ''' </summary>
    Public Function [Select](WhereStr As String) As AccSellFactorRow()
        Dim ds As New dsDoc
        [Select](WhereStr, ds)
        Return ds.AccSellFactor.Select()
    End Function

    ''' <summary>
    ''' WhereStr is appended after WHERE with no changes, so it must be a complete SQL condition
    ''' such as "Number=5". Rows are added to whatever the caller's dataset already holds.
    ''' </summary>
    Public Sub [Select](WhereStr As String, ds As dsDoc)
        Using cmd As New SqlCommand("SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE " & WhereStr, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                ' Constraints are switched off so that factor rows can load without their parent
                ' document rows being present.
                ds.EnforceConstraints = False
                ds.AccSellFactor.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Same as FillTrucks, but the caller supplies the full WHERE condition. Unlike FillTrucks, it
    ''' does not fill in the names.
    ''' </summary>
    Public Sub FillTrucksByFilter(Filter As String, ds As dsDoc)
        Using cmd As New SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                ' Clearing first makes the view hold only this query's rows, instead of merging
                ' them with earlier ones.
                ds.AccSellFactorTrucksView.Clear()
                ds.EnforceConstraints = False
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE " & Filter
                ds.AccSellFactorTrucksView.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Loads the truck rows of one sell factor and then fills in the display columns that are not
    ''' read from the view: the driver label and the inserter, updater and canceler names.
    ''' </summary>
    Public Sub FillTrucks(ID As Long, ds As dsDoc)
        Using cmd As New SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then cmd.Transaction = LockTrans
            Try
                ds.AccSellFactorTrucksView.Clear()
                ds.EnforceConstraints = False
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID=" & ID
                ds.AccSellFactorTrucksView.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                ' Each row's driver label becomes the title of its account, found from the four
                ' Haml IDs. When no account is found, the value loaded from the view is kept.
                For Each ds_trucks As AccSellFactorTrucksViewRow In ds.AccSellFactorTrucksView
                    Dim drTarabariTitle As dsAccounts.AccListRow = SharedData.FindAccListRow(ds_trucks.HamlTotalID, ds_trucks.HamlControlID, ds_trucks.HamlDetailID1, ds_trucks.HamlDetailID2, True, False)
                    If drTarabariTitle IsNot Nothing Then
                        ds_trucks._Haml_Driver = drTarabariTitle.Title
                    End If
                    ' The telephone is always appended. For title "X" and TruckTel "0912", the
                    ' label becomes "X-0912".
                    ds_trucks._Haml_Driver &= "-" & ds_trucks.TruckTel
                    ds_trucks.InserterName = Security.GetUserName(ds_trucks.Inserter)
                    ds_trucks.UpdaterName = Security.GetUserName(ds_trucks.Updater)
                    ds_trucks.CancelerName = Security.GetUserName(ds_trucks.Canceler)
                Next
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Finds links from trucks and sell factors to documents that no longer exist, warns the user
    ''' with a count, and resets those links to 0.
    ''' </summary>
    Public Sub CrearErrors(Lock As Boolean)
        Using cmd As New SqlCommand(String.Empty, Connection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            ' When the class owns its transaction and Lock is set, any current LockTrans is rolled
            ' back, the connection is reopened, and a new ReadCommitted transaction is started, so
            ' the repair runs in a fresh transaction.
            If TransIsMyOwn AndAlso Lock Then
                If LockTrans IsNot Nothing Then
                    LockTrans.Rollback()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                End If
                ' Closing before Open avoids the exception that Open throws on a connection that
                ' is already open.
                If myConnection.State = ConnectionState.Open Then myConnection.Close()
                myConnection.Open()
                LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
                cmd.Transaction = LockTrans
            Else
                If OpenConn() Then cmd.Transaction = LockTrans
            End If
            Try
                'CLEAR AccSellFactorTrucks
                cmd.CommandText = "Select count(*) from AccSellFactorTrucks WITH(NOLOCK) WHERE not DocHeaderID in (Select ID from AccDocHeader WITH(NOLOCK))"
                Dim Res As Integer = CInt(cmd.ExecuteScalar)
                If Res > 0 Then
                    DalsaTor.Show("سند مشخص شده برای «" & Res & "» خودرو وجود ندارد." & vbCr & "<RED><B>جهت جلوگیری از مشکلات بیشتر، ارتباط موجود بین سندهای حذف شده و خودروها حذف گردید.</B></RED>" & vbCr & "<GRN>در صورت تکرار زیاد این پیغام، خواهشمند است به پشتیبانی اطلاع دهید.</GRN>", "تذکر")
                    ' Setting DocHeaderID to 0 removes the dangling reference without deleting the
                    ' truck row.
                    cmd.CommandText = "Update AccSellFactorTrucks set DocHeaderID=0  WHERE not DocHeaderID in (Select ID from AccDocHeader WITH(NOLOCK))"
                    cmd.ExecuteScalar()
                End If
                'CLEAR AccSellFactor
                cmd.CommandText = "Select count(*) from AccSellFactor WHERE not DocItemID in (Select ID from AccDocItem WITH(NOLOCK))"
                Res = CInt(cmd.ExecuteScalar)
                If Res > 0 Then
                    ' GetValueList runs before the update below, so the warning can still list the
                    ' numbers of the affected factors while their broken DocItemID is in place.
                    DalsaTor.Show("سند ثبت شده برای " & Res.ToString & " سفارش وجود ندارد." & vbCr & "<RED><B>جهت جلوگیری از مشکلات بیشتر، ارتباط موجود بین سندهای حذف شده و سفارش حذف گردید.</B></RED>" & vbCr & "شماره سفارش" & ChrW(&H200C) & "های دارای مشکل ذکر شده:" & vbCr & GetValueList("Select Number from AccSellFactor WHERE not DocItemID in (Select ID from AccDocItem WITH(NOLOCK))") & vbCr & "<GRN>در صورت تکرار زیاد این پیغام، خواهشمند است به پشتیبانی اطلاع دهید.</GRN>", "تذکر")
                    ' ExecuteScalar is used only to run the update, and its return value is
                    ' ignored.
                    cmd.CommandText = "Update AccSellFactor set DocItemID=0 WHERE not DocItemID in (Select ID from AccDocItem WITH(NOLOCK))"
                    cmd.ExecuteScalar()
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

End Class
