' Reads warehouse item info (code, units, packaging, a sell or base price) from the in-memory
' accounts data set, and runs SQL against warehouse forms, their deliveries and the document items
' made from them. Instance methods share myConnection and LockTrans: each builds a command,
' attaches LockTrans when OpenConn() returns True, and calls CloseConn() in a Finally block.
' FillByDocID with Lock can replace that transaction with a fresh ReadCommitted one, so calls made
' after it on the same instance run inside it. Shared methods use SharedData.MainConnection or a
' passed connection, and open and close it themselves.
Imports System.Data
Imports System.Data.SqlClient
Imports AccWin.AccReports.SharedForms
Imports AccWin.AccTools
Imports AccWin.AccTools.AppTools
Imports AccWin.AccTools.SharedData
Imports DorraTia
Imports ComponentFactory.Krypton.Toolkit
Imports AccWin.AccTools.AccTypes
Imports CrystalDecisions.CrystalReports.Engine
Imports AccWinData
Partial Public Class Warehouse
    Implements IDisposable

    ''' <summary>
    ''' Returns the sell price for a warehouse account, falling back to the base price, and fills
    ''' the ByRef outputs from the matched info row. A ByRef output whose column is null keeps the
    ''' caller's value, and no row means 0 with every output untouched.
    ''' </summary>
    Public Shared Function GetWareInfoSellPrice(ByVal Acc As dsAccounts.AccListRow, Optional ByRef Code As String = "", Optional ByRef Unit1 As Long = 0, Optional ByRef Unit2 As Long = 0, Optional ByRef Pakaging As Long = 0, Optional ByRef WareAddress As String = "", Optional ByRef Avarez As Decimal = 0) As Decimal
        If Acc Is Nothing Then Return 0
        If Acc.Type <> AccType.AccTypeWarehouse Then Return 0
        ' The table's shared DefaultView is used, so the RowFilter set below stays on it after the
        ' call and is seen by any other code using that view.
        Dim infoView As DataView = SharedData.dsoAccounts.AccWarehouseInfo.DefaultView
        ' In unique-info mode, info rows are keyed by the deepest non-zero level of the account.
        ' For example, DetailID2=0, DetailID1=7 and ControlID=3 gives Type=2 and AccID=7.
        If SharedData.AppConfig.[Global].UseUniqueWarehouseInfo Then
            Dim infoType As Integer
            Dim accID As Long
            If Acc.DetailID2 > 0 Then
                infoType = 3
                accID = Acc.DetailID2
            ElseIf Acc.DetailID1 > 0 Then
                infoType = 2
                accID = Acc.DetailID1
            ElseIf Acc.ControlID > 0 Then
                infoType = 1
                accID = Acc.ControlID
            Else
                infoType = 0
                accID = Acc.TotalID
            End If
            infoView.RowFilter = " (Type=" & infoType & ") AND (AccID=" & accID & ")"
        Else
            ' Otherwise the match is loosened step by step. First all four IDs must match, then
            ' DetailID2 must be null, then DetailID1 too, and last only TotalID is matched with
            ' every lower level null. The first filter that yields rows is kept.
            infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2=" & Acc.DetailID2
            If infoView.Count = 0 Then
                infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2 is null"
                If infoView.Count = 0 Then
                    infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1 is null AND DetailID2 is null"
                    If infoView.Count = 0 Then infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID is null AND DetailID1 is null AND DetailID2 is null"
                End If
            End If
        End If
        If infoView.Count > 0 Then
            ' When several rows pass the filter, the last one in view order wins.
            Dim info As dsAccounts.AccWarehouseInfoRow = CType(infoView(infoView.Count - 1).Row, dsAccounts.AccWarehouseInfoRow)
            Code = info.Code.Trim()
            If Not info.IsUnitNull() Then Unit1 = info.Unit
            If Not info.IsUnitSecondaryNull() Then Unit2 = info.UnitSecondary
            If Not info.IsPakagingNull() Then Pakaging = info.Pakaging
            If Not info.IsAvarezNull() Then Avarez = CDec(info.Avarez)
            ' Only a positive PriceSell is used. A zero or null sell price drops through to Price,
            ' which is also used only when positive. If both fail, the result is 0 even though a
            ' row was found.
            If Not info.IsPriceSellNull() AndAlso info.PriceSell > 0D Then
                Return info.PriceSell
            ElseIf Not info.IsPriceNull() AndAlso info.Price > 0D Then
                Return info.Price
            Else
                Return 0
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Uses the same row lookup as GetWareInfoSellPrice, but returns the base Price and leaves
    ''' Avarez as the caller passed it.
    ''' </summary>
    Public Shared Function GetWareInfoWarePrice(ByVal Acc As dsAccounts.AccListRow, Optional ByRef Code As String = "", Optional ByRef Unit1 As Long = 0, Optional ByRef Unit2 As Long = 0, Optional ByRef Pakaging As Long = 0, Optional ByRef WareAddress As String = "", Optional ByRef Avarez As Decimal = 0) As Decimal
        If Acc Is Nothing Then Return 0
        If Acc.Type <> AccType.AccTypeWarehouse Then Return 0
        Dim infoView As DataView = SharedData.dsoAccounts.AccWarehouseInfo.DefaultView
        If SharedData.AppConfig.[Global].UseUniqueWarehouseInfo Then
            Dim infoType As Integer
            Dim accID As Long
            If Acc.DetailID2 > 0 Then
                infoType = 3
                accID = Acc.DetailID2
            ElseIf Acc.DetailID1 > 0 Then
                infoType = 2
                accID = Acc.DetailID1
            ElseIf Acc.ControlID > 0 Then
                infoType = 1
                accID = Acc.ControlID
            Else
                infoType = 0
                accID = Acc.TotalID
            End If
            infoView.RowFilter = " (Type=" & infoType & ") AND (AccID=" & accID & ")"
        Else
            infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2=" & Acc.DetailID2
            If infoView.Count = 0 Then
                infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1=" & Acc.DetailID1 & " AND DetailID2 is null"
                If infoView.Count = 0 Then
                    infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID=" & Acc.ControlID & " AND DetailID1 is null AND DetailID2 is null"
                    If infoView.Count = 0 Then infoView.RowFilter = " (Type=255 OR Type=-1) AND TotalID=" & Acc.TotalID & " AND ControlID is null AND DetailID1 is null AND DetailID2 is null"
                End If
            End If
        End If
        If infoView.Count > 0 Then
            Dim info As dsAccounts.AccWarehouseInfoRow = CType(infoView(infoView.Count - 1).Row, dsAccounts.AccWarehouseInfoRow)
            Code = info.Code.Trim()
            If Not info.IsUnitNull() Then Unit1 = info.Unit
            If Not info.IsUnitSecondaryNull() Then Unit2 = info.UnitSecondary
            If Not info.IsPakagingNull() Then Pakaging = info.Pakaging
            ' Price is returned whenever it is not null, including zero or negative values, with
            ' no fallback.
            If Not info.IsPriceNull() Then
                Return info.Price
            Else
                Return 0
            End If
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Builds the label of the outgoing form (InOROut=1) that holds the detail row delivered with
    ''' Flags=0. It returns "0" when there is no such form.
    ''' </summary>
    Public Function GetWarehouseNoByDeliveryID(ByVal DeliveryID As Long) As String
        ' The SQL returns the form number followed by a bracketed warehouse tag that holds the
        ' WarehouseID. The loop below swaps that tag for the configured warehouse name.
        Dim myCommand As New SqlCommand("Select LTrim(Str(Number)) + N'-(انبار '+ltrim(Str(WarehouseID))+')' from AccWarehouse where InOROut=1 and id in (select WarehouseID from AccWarehouseDetails where id in (select WareDetailsID  from AccWarehouseDelivery where Flags=0 and WareDetailsID=" & DeliveryID & "))", myConnection) With {.CommandTimeout = Connection.ConnectionTimeout}
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim result As Object = myCommand.ExecuteScalar()
            If result Is Nothing OrElse result Is DBNull.Value Then Return "0"
            Dim wareNo As String = CStr(result)
            For y As Integer = 1 To SharedData.AppConfig.Warehouse.MaxWarehouseCount
                ' The tag is matched with its closing bracket, so y=1 does not match the tag of
                ' warehouse 12. The tag is replaced only when the configured name has at least two
                ' characters after trimming. Only the first matching y is used.
                If wareNo.Contains("(انبار " & y & ")") AndAlso SharedData.AppConfig.Warehouse.WareNames(y).Trim().Length > 1 Then
                    wareNo = wareNo.Replace("(انبار " & y & ")", SharedData.AppConfig.Warehouse.WareNames(y).Trim())
                    Exit For
                End If
            Next
            Return wareNo
        Finally
            CloseConn()
        End Try
    End Function

#Region "FlagIsSaved"
    ''' <summary>
    ''' Flag values combine bitwise. HamlDocOld and Normal are both 0, so a zero value matches
    ''' either name.
    ''' </summary>
    <Flags()>
    Public Enum WareFlag As Long
        HamlDocOld = 0 'قدیمی
        HamlDocOwn = 1   'خودم زیرمجموعه ندارم
        HamlDocSub = 2
        HamlDocAdd = 4  'حواله از حرکت ایجاده شده
        ''' <summary>
        ''' HamlDoc is 1 Or 2 Or 4 = 7, so masking with it tests for any of the three
        ''' document-origin bits.
        ''' </summary>
        HamlDoc = WareFlag.HamlDocOwn Or WareFlag.HamlDocSub Or WareFlag.HamlDocAdd
        Note = 8
        Normal = 0
    End Enum
    ''' <summary>
    ''' True when at least one detail row of form WareID has a delivery row with FLAGS=0. When no
    ''' connection is given, the shared main connection is used.
    ''' </summary>
    Public Shared Function IsDelivered(ByVal WareID As Long, Optional ByVal Conn As SqlClient.SqlConnection = Nothing) As Boolean
        If Conn Is Nothing Then Conn = SharedData.MainConnection
        Dim sql As String = "SELECT Count(*) FROM AccWarehouseDetails WHERE WarehouseID = " & WareID & " AND ID IN (SELECT WareDetailsID FROM AccWarehouseDelivery WHERE FLAGS=0)"
        Dim Command As New SqlCommand(sql, Conn)
        Command.CommandTimeout = Conn.ConnectionTimeout
        Dim ConnCLosed As Boolean = False
        ' The connection is opened here only if it was closed, and only then closed in Finally. A
        ' caller's open connection is left as it was.
        If Conn.State = ConnectionState.Closed Then Conn.Open() : ConnCLosed = True
        Try
            Command.CommandType = CommandType.Text
            Dim result As Object = Command.ExecuteScalar()
            If result IsNot Nothing AndAlso result IsNot DBNull.Value AndAlso CInt(result) > 0 Then Return True
        Catch ex As Exception
            Common.ReportErrors(ex, "", True)
            DorraTia.azExceptionShow.Show(ex, "خطا", "وضعیت پیش بینی نشده." & vbCr & vbCr & "این خطا مشکلی در روند کاری شما اینجاد نمی" & ChrW(&H200C) & "کند.")
            Return False
        Finally
            If ConnCLosed Then Conn.Close()
        End Try
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Runs a server-side script for one person. It checks each form with FormType=0 against the
    ''' same-day FormType=1 rows whose Description names the form's OrderTitle. Where exactly one
    ''' group is found and its total differs by more than 1, the form row's TotalPrice and NetPrice
    ''' are overwritten. The result is a summary text.
    ''' </summary>
    Public Function ExecuteScriptMivenia1(ByVal Person As dsAccounts.AccListRow, ByVal ProductName As String) As String
        ' A missing person, or a product name shorter than three characters after trimming,
        ' returns an error text before any SQL is run.
        If Person Is Nothing OrElse ProductName.Trim().Length < 3 Then Return "خطا در مقادیر"
        ' Inside the cursor loop, a failed match adds the row count and form number to @ErrNums.
        ' It also sets @TotalPriceOut to the form's own total, so the price comparison that
        ' follows cannot update that row. The @Number=3100 branch only emits extra result sets,
        ' which is one reason the reader walks every result set.
        Dim sql As String = "Declare @ID as bigint" & vbCrLf &
            "Declare @WarehouseID as bigint" & vbCrLf &
            "Declare @Number As int" & vbCrLf &
            "Declare @Date as datetime" & vbCrLf &
            "Declare @OrderTitle As NVarChar(1000)" & vbCrLf &
            "Declare @Request as Decimal " & vbCrLf &
            "Declare @NetPrice As Decimal " & vbCrLf &
            "Declare @TotalPrice as decimal" & vbCrLf &
            vbCrLf &
            "Declare @NumberOut as int" & vbCrLf &
            "Declare @RequestOut As Decimal " & vbCrLf &
            "Declare @NetPriceOut as decimal " & vbCrLf &
            "Declare @TotalPriceOut As Decimal" & vbCrLf &
            "Declare @NErr as int" & vbCrLf &
            "Declare @ErrNums As nvarchar(max)" & vbCrLf &
            "Set @NErr=0" & vbCrLf &
            "Set @ErrNums=''" & vbCrLf &
            "Declare myCursor CURSOR FOR " & vbCrLf &
            "Select ID, WarehouseID, Number, Date, OrderTitle, Request,NetPrice,TotalPrice from ViwAccWareHouse " & vbCrLf &
            "where number>0 And FormType=0 And PersonTotalID = " & Person.TotalID & " AND PersonControlID =" & Person.ControlID & " AND PersonDetailID1 = " & Person.DetailID1 & " AND PersonDetailID2 = " & Person.DetailID2 & " order by Date" & vbCrLf &
            vbCrLf &
            "OPEN myCursor" & vbCrLf &
            "FETCH Next FROM myCursor INTO @ID, @WarehouseID, @Number, @Date, @OrderTitle, @Request, @NetPrice, @TotalPrice" & vbCrLf &
            "While @@FETCH_STATUS = 0" & vbCrLf &
            "BEGIN" & vbCrLf &
            "Select @NumberOut=Number, @RequestOut=Request, @TotalPriceOut=TotalPrice, @NetPriceOut=TotalPrice/Request from (" & vbCrLf &
            "Select Number, Sum(Request) As Request, Sum(TotalPrice) As TotalPrice, min(Description) As Description" & vbCrLf &
            "from ViwAccWareHouse where FormType=1 And PersonTotalID = " & Person.TotalID & " AND PersonControlID =" & Person.ControlID & " AND PersonDetailID1 = " & Person.DetailID1 & " AND PersonDetailID2 = " & Person.DetailID2 & " And Date=@Date And Description Like N'كالاي «' + RTrim(@OrderTitle) + '» به مقدار%'" & vbCrLf &
            "group by Number" & vbCrLf &
            ") t where abs(Request-@Request)<1 --And Abs(TotalPrice-@TotalPrice) < (@TotalPrice/5)" & vbCrLf &
            "If @@ROWCOUNT > 1 Or @@ROWCOUNT <=0 " & vbCrLf &
            "begin                                           " & vbCrLf &
            "SET @ErrNums=@ErrNums+CHAR(13)+LTRIM(Str(@@ROWCOUNT))+':'+LTRIM(Str(@Number))" & vbCrLf &
            "Set @NErr=@NErr+1" & vbCrLf &
            "Set @TotalPriceOut=@TotalPrice" & vbCrLf &
            "--print Str(@@ROWCOUNT)" & vbCrLf &
            "--print '********* ROWCOUNT Error!! *********" & vbTab & "@@ROWCOUNT=' + Str(@@ROWCOUNT)+'" & vbTab & "@ID='+Str(@ID) +'" & vbTab & "@Number='+ Str(@Number) + '" & vbTab & "@Date='+CONVERT(varchar, @Date, 101)+'" & vbTab & "OrderTitle='+@OrderTitle+ 'Reques='+Str(@Request)+'" & vbTab & "TotalPrice'+Str(@TotalPrice)" & vbCrLf &
            "End" & vbCrLf &
            vbCrLf &
            "If @Number = 3100" & vbCrLf &
            "begin" & vbCrLf &
            "--print 'كالاي «' + LTRIM(RTrim(@OrderTitle)) + '» به مقدار%'" & vbCrLf &
            "Select Number, Sum(Request) As Request, Sum(TotalPrice) As TotalPrice, min(Description) As Description" & vbCrLf &
            "from ViwAccWareHouse where FormType=1 And  PersonTotalID = " & Person.TotalID & " AND PersonControlID =" & Person.ControlID & " AND PersonDetailID1 = " & Person.DetailID1 & " AND PersonDetailID2 = " & Person.DetailID2 & " And Date=@Date And Description Like N'كالاي «' + LTRIM(RTrim(@OrderTitle)) + '» به مقدار%'" & vbCrLf &
            "group by Number" & vbCrLf &
            "Select Number,Date, Sum(Request) As Request, Sum(TotalPrice) As TotalPrice, min(Description) As Description" & vbCrLf &
            "from ViwAccWareHouse where FormType=1 And  PersonTotalID = " & Person.TotalID & " AND PersonControlID =" & Person.ControlID & " AND PersonDetailID1 = " & Person.DetailID1 & " AND PersonDetailID2 = " & Person.DetailID2 & "  And Description Like N'كالاي «' + @ProductName + N'» به مقدار%'" & vbCrLf &
            "group by Number,Date" & vbCrLf &
            "End" & vbCrLf &
            vbCrLf &
            "--print 'Comparing ...'+Str(@Number) +' =? '+LTRIM(Str(@NumberOut)) " & vbCrLf &
            "If abs(@TotalPrice - @TotalPriceOut) > 1" & vbCrLf &
            "BEGIN" & vbCrLf &
            "--print @Date" & vbCrLf &
            "--print 'Comparing ...'+Str(@Number) +' =? '+LTRIM(Str(@NumberOut)) " & vbCrLf &
            "--print 'Err: Isn''t Equal!'" & vbCrLf &
            vbTab & vbTab & "--print 'TotalPrice:'+ Str(@TotalPrice) + ' - ' + Str(@TotalPriceOut) +' = ' +Str(@TotalPrice-@TotalPriceOut)" & vbCrLf &
            vbCrLf &
            "If abs(@TotalPrice - @TotalPriceOut) > 1" & vbCrLf &
            vbTab & vbTab & "BEGIN" & vbCrLf &
            "--print 'Updating.....'" & vbCrLf &
            "update AccWarehouseDetails Set TotalPrice=@TotalPriceOut , NetPrice=ROUND(@NetPriceOut,0) where id=@ID " & vbCrLf &
            "End" & vbCrLf &
            vbCrLf &
            "End" & vbCrLf &
            "FETCH NEXT FROM myCursor INTO @ID, @WarehouseID, @Number, @Date, @OrderTitle, @Request, @NetPrice, @TotalPrice" & vbCrLf &
            "End" & vbCrLf &
            vbCrLf &
            "If @NErr > 0 " & vbCrLf &
            "BEGIN" & vbCrLf &
            "Declare @msg as nvarchar(1000)" & vbCrLf &
            "Set @msg = Str(@NErr)+ ' خطا: حواله" & ChrW(&H200C) & "های ' + @ErrNums + CHAR(13) + ' دارای مشکل تشخیص داده شدند.'" & vbCrLf &
            "select @msg" & vbCrLf &
            "End" & vbCrLf &
            "Else" & vbCrLf &
            "select 'بدون خطا'" & vbCrLf &
            vbCrLf &
            "CLOSE myCursor" & vbCrLf &
            "DEALLOCATE myCursor"
        Dim myCommand As New SqlCommand(sql, myConnection) With {.CommandTimeout = Connection.ConnectionTimeout}
        ' Only @ProductName is sent as a parameter, and only the @Number=3100 branch uses it. The
        ' person IDs are concatenated into the script text.
        myCommand.Parameters.AddWithValue("@ProductName", ProductName)
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            ' The first column of the last result set is taken. That is the summary text selected
            ' at the end of the script.
            Dim result As Object = Nothing
            Using reader As SqlDataReader = myCommand.ExecuteReader()
                ' The FieldCount check skips result sets with no columns. Only the first row of
                ' each result set is read.
                Do
                    If reader.FieldCount > 0 AndAlso reader.Read() Then result = reader.GetValue(0)
                Loop While reader.NextResult()
            End Using
            ' A null or empty final value gives a fixed fallback text instead of throwing.
            If result Is Nothing OrElse result Is DBNull.Value Then Return "وضعیت پیش بینی نشده"
            Return CStr(result)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Runs a non-query script and reports True once it has executed. A SQL error is thrown to the
    ''' caller rather than turned into False.
    ''' </summary>
    Public Function ExecuteScript(ByVal SQLScript As String) As Boolean
        Dim myCommand As New SqlCommand(SQLScript, myConnection) With {.CommandTimeout = Connection.ConnectionTimeout}
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim result As Object = myCommand.ExecuteNonQuery()
            If result Is Nothing OrElse result Is DBNull.Value Then Return False
            Return True
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns ExecuteNonQuery's affected-row count as Long. In ADO.NET that count is -1 when the
    ''' script contains no row-changing statements.
    ''' </summary>
    Public Function ExecuteScriptN(ByVal SQLScript As String) As Long
        Dim myCommand As New SqlCommand(SQLScript, myConnection) With {.CommandTimeout = Connection.ConnectionTimeout}
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim result As Object = myCommand.ExecuteNonQuery()
            If result Is Nothing OrElse result Is DBNull.Value Then Return 0
            Return CLng(result)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Loads a document's header and items, and the warehouse forms they come from, into ds. When
    ''' this instance owns its transaction and Lock is set, any earlier transaction is rolled back
    ''' and a new ReadCommitted one is started on a freshly opened connection, so later reads and
    ''' writes here share it.
    ''' </summary>
    Public Sub FillByDocID(ByVal DocID As Long, ByVal ds As dsDoc, ByVal Lock As Boolean, Optional ByVal CloseConnection As Boolean = False)
        Dim myCommand As New SqlCommand("", Connection)
        myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
        If TransIsMyOwn AndAlso Lock Then
            ' Any transaction this instance already holds is rolled back and discarded first, so
            ' its uncommitted work is lost before the new transaction starts.
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            myCommand.Transaction = LockTrans
        Else
            If OpenConn() Then myCommand.Transaction = LockTrans
        End If
        Try
            ' Constraints are switched off because the header, items and forms are loaded as
            ' separate partial tables whose related rows may be missing.
            ds.EnforceConstraints = False
            ' The warehouse tables are cleared only when this instance owns the transaction.
            ' Otherwise rows already in ds are kept and merged by the loads below.
            If TransIsMyOwn Then
                ds.AccWarehouse.Clear()
                ds.AccWarehouseDetails.Clear()
                ds.ViwAccWarehouseDetails.Clear()
            End If
            If DocID > 0 Then
                myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID = " & DocID
                ' OverwriteChanges replaces any existing row that has the same key, discarding its
                ' pending edits.
                ds.AccDocHeader.Load(myCommand.ExecuteReader(), LoadOption.OverwriteChanges)
                myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID = " & DocID
                ds.AccDocItem.Load(myCommand.ExecuteReader(), LoadOption.OverwriteChanges)
                ' The warehouse forms the document was made from; with Lock the first is touched below.
                myCommand.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID IN (SELECT WarehouseID FROM AccWarehouseDetails WITH(NOLOCK) WHERE DocHeaderID = @DocID OR ID IN (SELECT RelationTableID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & CInt(Document.RelatedObjectType.Warehouse) & " AND HeaderID = @DocID))"
                ' One @DocID parameter serves both uses of @DocID in the query.
                myCommand.Parameters.AddWithValue("@DocID", DocID)
                ds.AccWarehouse.Load(myCommand.ExecuteReader(), LoadOption.OverwriteChanges)
                ' The parameters are cleared so that FillZeroIDs receives the command without the
                ' @DocID parameter.
                myCommand.Parameters.Clear()

                ' The adapter is bound to this instance's connection and transaction, so the
                ' update below runs inside LockTrans.
                Common.SetDataAdapterTransaction(daWarehouse, LockTrans)
                SharedData.SetConnection(daWarehouse, myConnection)
                ' Writing to the first form row under the open transaction holds that row's write
                ' lock until commit or rollback. Other sessions that try to change the row must
                ' wait.
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccWarehouse.DefaultView.Count > 0 Then
                    Try
                        ' The trailing space is toggled so the value always changes: "Box" becomes
                        ' "Box ", and "Box " becomes "Box" on the next call. Trim also strips any
                        ' leading spaces.
                        If ds.AccWarehouse(0).Description.EndsWith(" ") Then
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description.Trim()
                        Else
                            ds.AccWarehouse(0).Description &= " "
                        End If
                        daWarehouse.Update(ds.AccWarehouse)
                    Finally
                        ' The adapter's connection is reset with the single-argument overload even
                        ' when Update throws.
                        SharedData.SetConnection(daWarehouse)
                    End Try
                End If
            End If
            SharedData.FillZeroIDs(ds, myCommand)
            ds.EnforceConstraints = False
        Finally
            ' The connection is closed only when asked. Otherwise it stays open so the transaction
            ' started above remains usable.
            If CloseConnection Then Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills only the zero-ID data through FillZeroIDs, attaching LockTrans when OpenConn() returns
    ''' True.
    ''' </summary>
    Public Sub FillEmpty(ByVal ds As dsDoc)
        Dim myCommand As New SqlCommand("", myConnection)
        myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            SharedData.FillZeroIDs(ds, myCommand)
        Finally
            CloseConn()
        End Try
    End Sub

    ''' <summary>
    ''' Every lookup is journaled before the query runs. -1 means no document has that number.
    ''' </summary>
    Public Function GetDocIDByNumber(ByVal Number As Long) As Long
        SecLog.SaveLog("Document GetDocIDByNumber Number=" & Number, SecLog.JournalSectioID.AccDocNumber, SecLog.JournalType.Load)
        Dim myCommand As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number, myConnection)
        myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ID As Object = myCommand.ExecuteScalar()
            If ID Is Nothing OrElse ID Is DBNull.Value Then Return -1
            Return CLng(ID)
        Finally
            CloseConn()
        End Try
    End Function
    ''' <summary>
    ''' Runs one statement on the shared main connection and returns the affected-row count. The
    ''' connection is opened only if closed and closed again only in that case.
    ''' </summary>
    Private Shared Function ExecuteSQL(ByVal SQLCmd As String) As Integer
        Using myCommand As New SqlCommand(SQLCmd, MainConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            Dim OpenedHere As Boolean = False
            If MainConnection.State = ConnectionState.Closed Then MainConnection.Open() : OpenedHere = True

            Try
                Return myCommand.ExecuteNonQuery()
            Finally
                If OpenedHere Then MainConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Unlinks and deletes the accounting items for forms of warehouse WareNum and type FormType
    ''' whose Number lies in NumFrom..NumTo, both ends included. If NumFrom is greater than NumTo,
    ''' nothing matches.
    ''' </summary>
    Public Shared Function DeleteDocs(ByVal NumFrom As Long, ByVal NumTo As Long, ByVal FormType As WarehouseType, ByVal WareNum As Integer) As Integer
        ' DocItemID is zeroed first so the detail rows no longer point at items that the next
        ' statement deletes. The two statements run as separate commands without a shared
        ' transaction.
        ExecuteSQL("update AccWarehouseDetails set DocItemID=0 where DocItemID<>0 and WarehouseID in (Select ID from AccWarehouse WITH(NOLOCK) where WareHouseID=" & WareNum & " AND InOROut=" & CInt(FormType) & " and Number Between " & NumFrom & " and " & NumTo & " )")
        ' Only the delete count is returned. Rows changed by the unlink step are not counted.
        Dim ret As Integer = ExecuteSQL("delete AccDocItem where RelationTable in (9,10,16,17) and RelationTableID in (Select ID from AccWarehouseDetails WITH(NOLOCK) where WarehouseID in (Select ID from AccWarehouse WITH(NOLOCK) where WareHouseID=" & WareNum & " AND InOROut=" & CInt(FormType) & " and Number Between " & NumFrom & " and " & NumTo & " ))")
        Return ret
    End Function

    ''' <summary>
    ''' Same two steps as the ranged overload, but for every warehouse form. It returns the number
    ''' of items deleted.
    ''' </summary>
    Public Shared Function DeleteDocs() As Integer
        ExecuteSQL("update AccWarehouseDetails set DocItemID=0 where DocItemID<>0")
        Return ExecuteSQL("delete AccDocItem where RelationTable in (9,10,16,17)")
    End Function
End Class
