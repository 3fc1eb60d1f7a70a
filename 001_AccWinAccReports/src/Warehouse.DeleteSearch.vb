' Turns warehouse receipts into accounting document lines, and runs deletion, renumbering, search
' and serial-number lookups against the database. The two generator methods each return a new
' AccDocItem table in which per-detail lines are balanced by one counterpart line, with ShowOrder
' values counted from the caller's start value. Methods marked Shared use
' SharedData.MainConnection, opening it only when it is not open and closing it only if they
' opened it. Instance methods use Connection through OpenConn and CloseConn, and attach LockTrans
' when OpenConn returns True. The FillWarehouseList overloads build combo boxes or a WareNames
' table from the configured warehouse names and codes, numbered 1 to MaxWarehouseCount.
Imports AccWin.AccTools
Imports DorraTia
Imports DorraTia.DalsaTor
Imports System.Data.SqlClient
Imports AccWin.AccTools.AccConfigurationValues
Imports AccWin.AccTools.Params
Imports CreateIDList = AccWin.AccTools.Common

Partial Public Class Warehouse
    Implements IDisposable

#Region "Fields"
#End Region

#Region "Cross"
#Region "GenerateWarehouseArticle"
    ''' <summary>
    ''' Adds one debit line for each detail with a positive Avarez, then one credit line carrying
    ''' their sum. For example, details with Avarez 100, none and 250 give debits of 100 and 250 and
    ''' a credit of 350. The debit account is the fixed output account for Output receipts when its
    ''' TotalID is set, and otherwise the detail's order account. A positive AvarezDocDebitTotalID
    ''' on the header replaces either choice.
    ''' </summary>
    Public Function GenerateAvarezArticle(ByVal Row As AccWinData.dsDoc.AccWarehouseRow _
                                          , ByVal Type As AccTypes.WarehouseType _
                                 , ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable
        Dim Item As AccWinData.dsDoc.AccDocItemRow
        Dim tbl As New AccWinData.dsDoc.AccDocItemDataTable

        Dim AvarezDocTotal As Decimal = 0
        Dim Description As String = GenerateDocDescription(Row, Type, "بابت عوارض ")
        For Each Detailrow In Row.GetAccWarehouseDetailsRows
            ' A null or non-positive Avarez adds neither a line nor anything to the credit total.
            If Detailrow.IsAvarezNull OrElse Detailrow.Avarez <= 0 Then Continue For

            Item = tbl.NewAccDocItemRow
            If Type = AccTypes.WarehouseType.Output AndAlso
                    SharedData.AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
                Item.TotalID = SharedData.AppConfig.Warehouse.FixedOutAccount.TotalID
                Item.ControlID = SharedData.AppConfig.Warehouse.FixedOutAccount.ControlID
                Item.DetailID1 = SharedData.AppConfig.Warehouse.FixedOutAccount.DetailID1
                Item.DetailID2 = SharedData.AppConfig.Warehouse.FixedOutAccount.DetailID2
            Else
                Item.TotalID = Detailrow.OrderTotalID
                Item.ControlID = Detailrow.OrderControlID
                Item.DetailID1 = Detailrow.OrderDetailID1
                Item.DetailID2 = Detailrow.OrderDetailID2
            End If
            ' This check runs after the choice above, so a positive header debit account always
            ' wins over the fixed or order account.
            If Not Row.IsAvarezDocDebitTotalIDNull AndAlso Row.AvarezDocDebitTotalID > 0 Then
                Item.TotalID = Row.AvarezDocDebitTotalID
                Item.ControlID = Row.AvarezDocDebitControlID
                Item.DetailID1 = Row.AvarezDocDebitDetailID1
                Item.DetailID2 = Row.AvarezDocDebitDetailID2
            End If

            Item.Credit = 0
            Item.Debit = Detailrow.Avarez
            AvarezDocTotal += Detailrow.Avarez
            Item.Description = Description
            Item.RelationID = 0
            Item.HeaderID = 0
            ' Every debit line gets ShowOrder + 1 and the credit line gets ShowOrder, so the
            ' credit line sorts ahead of all the debits.
            Item.ShowOrder = ShowOrder + 1 'Behind the Doc
            Item.UpdateDate = Now
            Item.Updater = 0
            Item.CostCenter = Row.CostCenter
            Item.Project = Row.Project
            tbl.AddAccDocItemRow(Item)
        Next
        ' The credit line is added even when no detail had Avarez, and then its Credit is 0.
        ' Without a positive AvarezDocCreditTotalID, its account fields stay as NewAccDocItemRow
        ' created them.
        Item = tbl.NewAccDocItemRow
        If Not Row.IsAvarezDocCreditTotalIDNull AndAlso Row.AvarezDocCreditTotalID > 0 Then
            Item.TotalID = Row.AvarezDocCreditTotalID
            Item.ControlID = Row.AvarezDocCreditControlID
            Item.DetailID1 = Row.AvarezDocCreditDetailID1
            Item.DetailID2 = Row.AvarezDocCreditDetailID2
        End If
        Item.Credit = AvarezDocTotal
        Item.Debit = 0
        Item.Description = Description
        Item.RelationID = 0
        Item.HeaderID = 0
        Item.ShowOrder = ShowOrder
        ShowOrder += 1
        Item.UpdateDate = Now
        Item.Updater = 0
        Item.CostCenter = Row.CostCenter
        Item.Project = Row.Project
        tbl.AddAccDocItemRow(Item)

        Return tbl
    End Function

    ''' <summary>
    ''' Builds a full receipt document. An output-side receipt gets one counterpart debit line
    ''' first, then one credit line per detail. An input receipt gets one debit line per detail,
    ''' then one counterpart credit line last. For output details priced 40 and 60, the debit of
    ''' PersonTotal gets ShowOrder S, and the credits get S+1 and S+2. For input, the debits get S
    ''' and S+1, and the credit gets S+2.
    ''' </summary>
    Public Function GenerateBriefArticle(ByVal Row As AccWinData.dsDoc.AccWarehouseRow, ByVal Type As AccTypes.WarehouseType, ByVal ShowOrder As Integer) As AccWinData.dsDoc.AccDocItemDataTable
        Dim Item As AccWinData.dsDoc.AccDocItemRow
        Dim tbl As New AccWinData.dsDoc.AccDocItemDataTable

        Dim PersonTotal As Decimal = 0
        ' PersonTotal starts at 0 and is handed to GenerateDocDescription along with the header
        ' row. Whatever value it holds afterwards becomes the amount of the counterpart line.
        Dim Description As String = GenerateDocDescription(Row, PersonTotal, Type)
        Dim DetailDescription As String
        Item = tbl.NewAccDocItemRow
        ' The leading counterpart line applies to every type that TypeIsInput rejects. The fixed
        ' output account is used only for exactly Output with a configured TotalID, and otherwise
        ' the receipt's person account is used.
        If Not TypeIsInput(Type) Then
            Item = tbl.NewAccDocItemRow
            If Type = AccTypes.WarehouseType.Output AndAlso
                    SharedData.AppConfig.Warehouse.FixedOutAccount.TotalID <> 0 Then
                Item.TotalID = SharedData.AppConfig.Warehouse.FixedOutAccount.TotalID
                Item.ControlID = SharedData.AppConfig.Warehouse.FixedOutAccount.ControlID
                Item.DetailID1 = SharedData.AppConfig.Warehouse.FixedOutAccount.DetailID1
                Item.DetailID2 = SharedData.AppConfig.Warehouse.FixedOutAccount.DetailID2
            Else
                Item.TotalID = Row.PersonTotalID
                Item.ControlID = Row.PersonControlID
                Item.DetailID1 = Row.PersonDetailID1
                Item.DetailID2 = Row.PersonDetailID2
            End If

            Item.Debit = PersonTotal
            Item.Credit = 0
            Item.Description = Description
            Item.RelationID = 0
            Item.HeaderID = 0
            Item.ShowOrder = ShowOrder
            ShowOrder += 1
            Item.UpdateDate = Now
            Item.Updater = 0
            Item.CostCenter = Row.CostCenter
            Item.Project = Row.Project
            tbl.AddAccDocItemRow(Item)
        End If

        For Each DetailRow In Row.GetAccWarehouseDetailsRows
            DetailDescription = GenerateDocDescription(DetailRow, Type)

            Item = tbl.NewAccDocItemRow
            ' Stores the new item's ID on the detail row so the detail stays tied to its document
            ' line.
            DetailRow.DocItemID = Item.ID

            ' Starts from the account-list row that matches the detail's order account. When
            ' UseTotalBuyForDoc is set, the corresponding TotalBuy account replaces it.
            Dim cr As AccWinData.dsAccounts.AccListRow = SharedData.FindAccListRow(DetailRow.OrderTotalID, DetailRow.OrderControlID, DetailRow.OrderDetailID1, DetailRow.OrderDetailID2, True, False)
            If SharedData.AppConfig.Warehouse.UseTotalBuyForDoc Then
                cr = Common.GetCorespondAcc(Common.AccountType.TotalBuy, DetailRow.OrderTotalID, DetailRow.OrderControlID, DetailRow.OrderDetailID1, DetailRow.OrderDetailID2)
            End If

            ' If either lookup gives Nothing, the line falls back to the detail's own order
            ' account.
            If cr Is Nothing Then
                Item.TotalID = DetailRow.OrderTotalID
                Item.ControlID = DetailRow.OrderControlID
                Item.DetailID1 = DetailRow.OrderDetailID1
                Item.DetailID2 = DetailRow.OrderDetailID2
            Else
                Item.TotalID = cr.TotalID
                Item.ControlID = cr.ControlID
                Item.DetailID1 = cr.DetailID1
                Item.DetailID2 = cr.DetailID2
            End If
            ' Input types put TotalPrice on the debit side and all other types on the credit side,
            ' mirroring the side of the counterpart line.
            If TypeIsInput(Type) Then
                Item.Debit = DetailRow.TotalPrice
                Item.Credit = 0
            Else
                Item.Debit = 0
                Item.Credit = DetailRow.TotalPrice
            End If
            Item.Description = DetailDescription
            Item.RelationID = 0
            Item.HeaderID = 0
            Item.ShowOrder = ShowOrder
            ShowOrder += 1
            Item.UpdateDate = Now
            Item.Updater = 0
            Item.CostCenter = Row.CostCenter
            Item.Project = Row.Project
            tbl.AddAccDocItemRow(Item)
        Next

        If TypeIsInput(Type) Then
            Item = tbl.NewAccDocItemRow
            ' The fixed input account is looked up per warehouse. It is used only when Type is
            ' exactly Input and its TotalID is nonzero, so other input types post to the person
            ' account.
            Dim fa As Account = GetFixedInAccount(Row.WarehouseID)
            If Type = AccTypes.WarehouseType.Input AndAlso
                fa.TotalID <> 0 Then
                Item.TotalID = fa.TotalID
                Item.ControlID = fa.ControlID
                Item.DetailID1 = fa.DetailID1
                Item.DetailID2 = fa.DetailID2
            Else
                Item.TotalID = Row.PersonTotalID
                Item.ControlID = Row.PersonControlID
                Item.DetailID1 = Row.PersonDetailID1
                Item.DetailID2 = Row.PersonDetailID2
            End If
            Item.Debit = 0
            Item.Credit = PersonTotal
            Item.Description = Description
            Item.RelationID = 0
            Item.HeaderID = 0
            Item.ShowOrder = ShowOrder
            Item.UpdateDate = Now
            Item.Updater = 0
            Item.CostCenter = Row.CostCenter
            Item.Project = Row.Project
            tbl.AddAccDocItemRow(Item)
        End If
        Return tbl
    End Function

#End Region

#Region "Delete"
    ''' <summary>
    ''' Renumbers receipts through the ReorderWarehouseNumbers procedure and returns its scalar
    ''' result as an Integer.
    ''' </summary>
    Public Function RearrangeWareNumbers(ByVal WareType As AccTypes.WarehouseType, ByVal WareNo As Integer, ByVal StartNumber As Long) As Integer
        Return ExecuteProcedure("ReorderWarehouseNumbers", WareType, WareNo, StartNumber)
    End Function

    Public Shared Function ExecuteProcedure(ByVal ProcedureName As String, ByVal WareType As AccTypes.WarehouseType, ByVal WareNo As Integer, _
                                            ByVal StartNumber As Long) As Integer
        Dim Comm As New SqlCommand(ProcedureName, SharedData.MainConnection)
        ' The command waits as long as the connection's own timeout setting.
        Comm.CommandTimeout = Comm.Connection.ConnectionTimeout
        ' CloseCon remembers whether this call opened the shared connection, so a connection that
        ' other code already has open is left open.
        Dim CloseCon As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            CloseCon = True
        End If
        Try
            Comm.CommandType = CommandType.StoredProcedure
            Comm.Parameters.Add("@FormType", SqlDbType.Int)
            Comm.Parameters("@FormType").Value = WareType

            Comm.Parameters.Add("@WarehouseNo", SqlDbType.BigInt)
            Comm.Parameters("@WarehouseNo").Value = WareNo

            Comm.Parameters.Add("@StartNumber", SqlDbType.Int)
            Comm.Parameters("@StartNumber").Value = StartNumber

            Return Comm.ExecuteScalar
        Finally
            If CloseCon Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Calls DeleteWarehouseAndRelations for one receipt ID. OnlyRelation is passed as a bit, and
    ''' the returned scalar is converted to Boolean.
    ''' </summary>
    Public Function DeleteFull(ByVal WareID As Long, Optional ByVal OnlyRelation As Boolean = False) As Boolean
        Dim Comm As New SqlCommand("DeleteWarehouseAndRelations", SharedData.MainConnection)
        Comm.CommandTimeout = Comm.Connection.ConnectionTimeout
        Dim CloseCon As Boolean = False
        If SharedData.MainConnection.State = ConnectionState.Closed Then
            SharedData.MainConnection.Open()
            CloseCon = True
        End If
        Try
            Comm.CommandType = CommandType.StoredProcedure
            Comm.Parameters.Add("@WarehouseID", SqlDbType.BigInt)
            Comm.Parameters("@WarehouseID").Value = WareID
            Comm.Parameters.Add("@OnlyRelation", SqlDbType.Bit)
            ' IIf maps the Boolean to 1 or 0 for the bit parameter.
            Comm.Parameters("@OnlyRelation").Value = IIf(OnlyRelation, 1, 0)
            Comm.Parameters.Add("@wNotFactor", SqlDbType.Bit)
            ' Both @wNotFactor and @wNotSellFactor are always sent as 0 from this method.
            Comm.Parameters("@wNotFactor").Value = 0
            Comm.Parameters.Add("@wNotSellFactor", SqlDbType.Bit)
            Comm.Parameters("@wNotSellFactor").Value = 0
            Return Comm.ExecuteScalar
        Finally
            If CloseCon Then
                SharedData.MainConnection.Close()
            End If
        End Try
    End Function

#End Region

#End Region

#Region "Search"
    ''' <summary>
    ''' Replaces the dataset's receipts with those of one warehouse whose Number lies in
    ''' NumFrom..NumTo inclusive, narrowed by Types when it is not empty. It then loads the details
    ''' of exactly those receipts. Finally it queries AccDocHeader and AccDocItem for ID=0, so only
    ''' a row with ID 0, if one exists, enters those tables.
    ''' </summary>
    Public Sub FillByNumber(ByVal ds As AccWinData.dsDoc, ByVal NumFrom As Integer, ByVal NumTo As Integer, ByVal Types As String, ByVal WarehouseID As Long)
        Dim Comm As New SqlCommand("", Connection)
        Comm.CommandTimeout = Comm.Connection.ConnectionTimeout
        ' When OpenConn returns True, the commands run inside LockTrans. CloseConn in the Finally
        ' block runs whether the loads succeed or throw.
        If OpenConn() Then Comm.Transaction = LockTrans
        Try
            ' Constraints are off because the tables are filled one at a time, so a relation
            ' between them could otherwise fail midway.
            ds.EnforceConstraints = False
            ' Details are cleared before their header rows, so children never point at removed
            ' parents.
            ds.AccWarehouseDetails.Clear()
            ds.AccWarehouse.Clear()

            Comm.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) where WarehouseID=" + CType(WarehouseID, String) + " AND Number between " + NumFrom.ToString + " AND " + NumTo.ToString
            ' Types is a comma-separated list, and each entry becomes its own parameter in the IN
            ' list.
            If Types.Length > 0 Then Comm.CommandText += " AND InorOut in (" + AddTypeListParameters(Comm, Types) + ")"
            ds.AccWarehouse.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)

            Dim ids As String
            ' The ID list built from the loaded headers follows IN directly, so it has to be a
            ' parenthesised SQL list.
            ids = CreateIDList.GetIDList(ds.AccWarehouse, "ID", False)

            Comm.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) where WarehouseID in " + ids
            ds.AccWarehouseDetails.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)

            Comm.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) where ID=0"
            ds.AccDocHeader.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)

            Comm.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) where ID=0"
            ds.AccDocItem.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    Private Shared Function AddTypeListParameters(ByVal Comm As SqlCommand, ByVal Types As String) As String
        Dim Names As New List(Of String)
        For Each t As String In Types.Split(","c)
            Dim Name As String = "@Type" & Names.Count
            Comm.Parameters.AddWithValue(Name, t.Trim().Trim("'"c).Trim())
            Names.Add(Name)
        Next
        Return String.Join(",", Names)
    End Function
#End Region

    ''' <summary>
    ''' Looks for an InOROut=1 receipt of this warehouse that is not yet verified. A detail counts
    ''' as unverified when Request&gt;0 and VRequest is null or differs from Request. The inner
    ''' Max(Number) is taken over all InOROut=1 receipts holding such a detail. The result is the
    ''' largest ID among this warehouse's receipts with that Number, or 0.
    ''' </summary>
    Public Function GetLastUnverified(ByVal WarehouseID As Long) As Long
        Dim Comm As New SqlCommand("select max(ID) from AccWarehouse With(NOLOCK) where WarehouseID=" & WarehouseID & " and InOROut=1 and Number in (select Max(Number) from AccWarehouse With(NOLOCK) where InOROut=1 AND ID in (select WarehouseID from AccWarehouseDetails With(NOLOCK) where Request>0 AND (VRequest is null or VRequest<>Request)))", Connection) With {
            .CommandTimeout = Connection.ConnectionTimeout
        }
        If OpenConn() Then Comm.Transaction = LockTrans
        Try
            Dim Res = Comm.ExecuteScalar()
            ' MAX over no rows yields NULL, and that case is reported as 0.
            If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0

            Return CLng(Res)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same unverified test as GetLastUnverified, but returns the smallest matching receipt ID of
    ''' this warehouse, or 0 when none exists.
    ''' </summary>
    Public Function GetFirstUnverified(ByVal WarehouseID As Long) As Long
        Dim Comm As New SqlCommand("select Min(ID) from AccWarehouse With(NOLOCK) where WarehouseID=" & WarehouseID & " and InOROut=1 AND ID in (select WarehouseID from AccWarehouseDetails With(NOLOCK) where Request>0 AND (VRequest is null or VRequest<>Request))", Connection) With {
            .CommandTimeout = Connection.ConnectionTimeout
        }
        If OpenConn() Then Comm.Transaction = LockTrans
        Try
            Dim Res = Comm.ExecuteScalar()
            If Res Is Nothing OrElse Res Is DBNull.Value Then Return 0

            Return CLng(Res)
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Copies Request into VRequest for one detail, which removes it from the unverified tests
    ''' above. The scalar result is ignored. The method returns True when no exception occurs, and
    ''' otherwise shows the error and returns False.
    ''' </summary>
    Public Function SetAsDelivered(ByVal WareDetailID As Long) As Boolean
        Dim Comm As New SqlCommand("UPDATE AccWarehouseDetails SET VRequest=Request where ID=" & WareDetailID, Connection) With {
            .CommandTimeout = Connection.ConnectionTimeout
        }
        If OpenConn() Then Comm.Transaction = LockTrans
        Try
            Dim Res = Comm.ExecuteScalar()

            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "در خواندن اطلاعات رسیدها، خطای پیش بینی نشده بوجود آمد.")
            Return False
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Finds the receipt detail whose serial range contains SerialNo. Input types count +1 and
    ''' other types count -1, and the counts are summed. A sum of 1 returns the row with the highest
    ''' ID. A sum above 1 shows a message when ShowMsg is set and still returns that row. A sum of 0
    ''' or less returns Nothing. For example, one input receipt and one output receipt give 0, which
    ''' is reported as already delivered.
    ''' </summary>
    Public Shared Function FindWarehouseDetailBySerial(ByVal WarehouseNum As Integer, ByVal SerialNo As String _
                                                , ByVal ExceptionRow As AccWinData.dsDoc.AccWarehouseDetailsRow _
                                                       , ByVal ShowMsg As Boolean) As AccWinData.dsDoc.AccWarehouseDetailsRow


        SerialNo = SerialNo.Trim().ToUpper
        ' Selects the detail IDs of active deliveries (flags=0) whose verified range contains the
        ' serial. It is inserted twice into the query below.
        Dim DeliveryIDs As String = "(select WareDetailsID from AccWarehouseDelivery With(NoLock) where flags=0 and @SerialNo Between VSerialFrom AND VSerialTo)"

        ' SQL evaluates AND before OR, so the length check applies only to the detail's own range
        ' and not to rows reached through deliveries. SerialFrom2 and SerialTo2 prefer the
        ' delivery range over the detail's range.
        Dim SqlCom As String = _
         "select * from (select D.id, D.WarehouseNo, D.FormType, d.OrderTotalID, d.OrderControlID, d.OrderDetailID1, d.OrderDetailID2, CASE WHEN D.InOrOut in " + AccTypes.WareStrTypeInputs.Replace("''", "'") + " THEN 1 else -1 END as NumExists, " + _
        "coalesce(V.VSerialFrom, D.SerialFrom) as SerialFrom2, coalesce(v.VSerialTo, D.SerialTo) as SerialTo2 " + vbCr +
        " from (select * from ViwAccWareHouse where Len(@SerialNo)=Len(SerialFrom) and @SerialNo Between SerialFrom AND SerialTo or id in " + DeliveryIDs + ") as D " + vbCr +
        "  LEFT outer join (select WareDetailsID,VSerialFrom,VSerialTo from AccWarehouseDelivery With(NoLock) where flags=0 and WareDetailsID in " + DeliveryIDs + ") as V " +
        "on D.ID = V.WareDetailsID) t where "

        ' A WarehouseNum of 0 or less searches all warehouses.
        If WarehouseNum > 0 Then SqlCom += " WarehouseNo = " & WarehouseNum & " AND "

        If ExceptionRow IsNot Nothing Then
            SqlCom += " ID <> " & ExceptionRow.ID & " AND "
        End If

        SqlCom += "@SerialNo Between SerialFrom2 AND SerialTo2 ORDER BY ID"

        Dim comm As New SqlCommand(SqlCom, SharedData.MainConnection) With {
            .CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        }
        ' The trimmed, upper-cased serial is sent as a VarChar parameter, and every @SerialNo in
        ' the query refers to it.
        comm.Parameters.Add("@SerialNo", SqlDbType.VarChar).Value = SerialNo
        Dim ad As New SqlDataAdapter(comm)

        Dim CloseCon As Boolean
        If SharedData.MainConnection.State <> ConnectionState.Open Then
            SharedData.MainConnection.Open()
            CloseCon = True
        Else
            CloseCon = False
        End If

        Dim ds As New AccWinData.dsDoc
        Dim NumExists As Integer

        Try
            ' Fill adds the computed columns such as NumExists to the details table. That is why
            ' the loop below can read NumExists by name.
            ds.EnforceConstraints = False
            ad.Fill(ds.AccWarehouseDetails)

            NumExists = 0
            For Each row As AccWinData.dsDoc.AccWarehouseDetailsRow In ds.AccWarehouseDetails
                NumExists += CInt(row("NumExists"))
            Next

            ' Only a sum above 1 falls through to the return below, alongside a sum of exactly 1.
            If NumExists > 1 Then
                If ShowMsg Then
                    DalsaTor.Show("شماره سریال «" & SerialNo & "» در بیش از یک رسید انبار (" & ds.AccWarehouseDetails.Count & " رسید انبار) وجود دارد.")
                End If
            ElseIf NumExists <= 0 Then
                If ShowMsg Then
                    ' Rows found while the sum is not positive mean outputs offset the inputs, so
                    ' the message reports delivery rather than absence.
                    If ds.AccWarehouseDetails.Count > 0 Then
                        DalsaTor.Show("شماره سریال «" & SerialNo & "» تحویل شده است.")
                    Else
                        DalsaTor.Show("شماره سریال «" & SerialNo & "» در هیچیک از رسیدهای انبار وجود ندارد.")
                    End If
                End If
                Return Nothing
            End If

            If NumExists > 0 Then Return ds.AccWarehouseDetails.Item(ds.AccWarehouseDetails.Count - 1)
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "در خواندن اطلاعات رسیدها، خطای پیش بینی نشده بوجود آمد.")
        Finally
            If CloseCon Then SharedData.MainConnection.Close()
        End Try
        ' Reached only after an exception has been shown, because every other path has already
        ' returned.
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True when any input-type receipt line for this account has a SerialFrom longer than
    ''' five characters. Errors are shown and give False.
    ''' </summary>
    Public Shared Function HasSerial(ByVal Row As AccWinData.dsAccounts.AccListRow) As Boolean
        Dim SqlCom As String = "select Count(SerialFrom) as Num from ViwAccWareHouse WHERE InOrOut in " + AccTypes.WareStrTypeInputs.Replace("''", "'") + " AND Len(SerialFrom)>5" + vbCr + _
            " AND OrderTotalID=" & Row.TotalID & " AND OrderControlID=" & Row.ControlID & " AND OrderDetailID1=" & Row.DetailID1 & " AND OrderDetailID2=" & Row.DetailID2

        Dim comm As New SqlCommand(SqlCom, SharedData.MainConnection) With {
            .CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        }

        Dim CloseCon As Boolean
        If SharedData.MainConnection.State <> ConnectionState.Open Then
            SharedData.MainConnection.Open()
            CloseCon = True
        Else
            CloseCon = False
        End If

        Try
            Dim res = comm.ExecuteScalar
            If res IsNot Nothing AndAlso res IsNot DBNull.Value AndAlso CLng(res) > 0 Then
                Return True
            End If
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "در خواندن اطلاعات رسیدها، خطای پیش بینی نشده بوجود آمد.")
        Finally
            If CloseCon Then SharedData.MainConnection.Close()
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Finds the active delivery line (Flags=0) whose verified range contains the serial, skipping
    ''' ExceptionRow. With several matches it shows a message and returns the first one. With none
    ''' it returns Nothing, and an error also gives Nothing.
    ''' </summary>
    Public Shared Function FindWarehouseDeliveryBySerial(ByVal SerialNo As String, Optional ByVal ExceptionRow As AccWinData.dsDoc.AccWarehouseDeliveryRow = Nothing) As AccWinData.dsDoc.AccWarehouseDeliveryRow
        SerialNo = SerialNo.Trim().ToUpper

        Dim SqlCom As String = _
        "select * from AccWarehouseDelivery With(NoLock) where Flags=0 AND"
        If ExceptionRow IsNot Nothing Then
            SqlCom += " ID <> " & ExceptionRow.ID & " AND "
        End If

        SqlCom += " @SerialNo Between VSerialFrom AND VSerialTo"

        Dim comm As New SqlCommand(SqlCom, SharedData.MainConnection)
        comm.CommandTimeout = SharedData.MainConnection.ConnectionTimeout
        ' AddWithValue sends the serial as a string parameter for both range bounds.
        comm.Parameters.AddWithValue("@SerialNo", SerialNo)
        Dim ad As New SqlDataAdapter(comm)

        Dim CloseCon As Boolean
        If SharedData.MainConnection.State <> ConnectionState.Open Then
            SharedData.MainConnection.Open()
            CloseCon = True
        Else
            CloseCon = False
        End If

        Dim tbl As New AccWinData.dsDoc.AccWarehouseDeliveryDataTable

        Try
            ad.Fill(tbl)

            If tbl.Count > 1 Then
                DalsaTor.Show("شماره سریال «" & SerialNo & "» در بیش از یک بند تحویل انبار (" & tbl.Count & " بند) وجود دارد.")
            ElseIf tbl.Count <= 0 Then
                Return Nothing
            End If

            If tbl.Count > 0 Then Return tbl(0)
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "در خواندن اطلاعات، خطای پیش بینی نشده بوجود آمد.")
        Finally
            If CloseCon Then SharedData.MainConnection.Close()
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds the combo with one entry per warehouse, labelled "code - name", or "name(i)" when
    ''' the code is blank. When an account is given, a nonzero remainder is appended in brackets
    ''' using the configured warehouse decimals.
    ''' </summary>
    Public Sub FillWarehouseList(ByVal cb As ComboBox, ByVal ac As AccWinData.dsAccounts.AccListRow)
        Dim SelectedIndex As Integer = cb.SelectedIndex
        Dim fs = Common.NumberFormat(SharedData.AppConfig.Warehouse.Decimals)
        ' Item i sits at index i - 1 here, so with no prior selection the configured warehouse
        ' number 3 selects index 2.
        If SelectedIndex < 0 Then SelectedIndex = SharedData.AppConfig.Factor.WarehouseNo - 1
        cb.Items.Clear()
        Dim MaxWare = SharedData.AppConfig.Warehouse.MaxWarehouseCount
        For i As Integer = 1 To MaxWare
            Dim s As String = SharedData.AppConfig.Warehouse.WareNames(i).Trim
            If SharedData.AppConfig.Warehouse.WareCodes(i).Trim.Length > 0 Then
                s = SharedData.AppConfig.Warehouse.WareCodes(i).Trim & " - " & s
            Else
                s += "(" & i & ")"
            End If
            If ac IsNot Nothing Then
                Dim Extra As Decimal = 0
                ' Computes the stock remainder of account ac in warehouse i. Extra is passed along
                ' to GetRemainder, but its value is not used here.
                Dim [Rem] As Decimal = GetRemainder(i, ac, Extra)
                If [Rem] <> 0 Then
                    s += " [" & [Rem].ToString(fs) & "]"
                End If
            End If
            ' Each label goes through the same two Language conversions used by the other list
            ' fillers.
            s = Language.StandardText(s, False)
            s = Language.ReversNumFromStandardText(s)
            cb.Items.Add(s)
        Next
        cb.SelectedIndex = SelectedIndex
    End Sub

    ''' <summary>
    ''' Fills the WareNames table of the dsTempReport behind the binding source, so the CType cast
    ''' fails for any other data source. Optional rows come first, each with ID 0, code "000" and
    ''' flag True. Warehouses 1..MaxWarehouseCount follow with flag False, and the code is kept in
    ''' its own column.
    ''' </summary>
    Public Shared Sub FillWarehouseList(ByVal ds As BindingSource, Optional ByVal AddAll As Boolean = False, Optional ByVal AddUnknown As Boolean = True, _
                                        Optional ByVal AddItemName As String = "")
        With CType(ds.DataSource, dsTempReport)
            With .WareNames
                .Clear()
                If AddAll Then
                    .AddWareNamesRow(0, "همه انبارها", "000", True)
                End If

                If AddUnknown Then
                    .AddWareNamesRow(0, "انبار نامشخص", "000", True)
                End If

                If AddItemName.Trim.Length > 0 Then
                    .AddWareNamesRow(0, AddItemName, "000", True)
                End If

                Dim MaxWare = SharedData.AppConfig.Warehouse.MaxWarehouseCount
                Dim s As String
                For I As Integer = 1 To MaxWare
                    s = ""
                    ' A "* " prefix marks warehouses for which HasWarehouseAccessEx returns True.
                    If Common.HasWarehouseAccessEx(I) Then
                        s = "* "
                    End If

                    Dim ware As String = Language.StandardText(SharedData.AppConfig.Warehouse.WareNames(I).Trim)
                    ware = Language.ReversNumFromStandardText(ware)
                    .AddWareNamesRow(I, s & ware, SharedData.AppConfig.Warehouse.WareCodes(I).Trim, False)
                Next
            End With
        End With
    End Sub

    ''' <summary>
    ''' Optional entries are added before the warehouses and shift their indices. For example, with
    ''' AddAll and AddUnknown both set, warehouse 1 sits at index 2.
    ''' </summary>
    Public Shared Sub FillWarehouseList(ByVal cb As ComboBox, Optional ByVal AddAll As Boolean = False, Optional ByVal AddUnknown As Boolean = True, _
                                        Optional ByVal AddItemName As String = "")
        Dim SelectedIndex As Integer = cb.SelectedIndex
        cb.Items.Clear()
        If AddAll Then cb.Items.Add("همه انبارها")
        If AddUnknown Then cb.Items.Add("انبار نامشخص")
        If AddItemName.Trim.Length > 0 Then cb.Items.Add(AddItemName)
        Dim MaxWare = SharedData.AppConfig.Warehouse.MaxWarehouseCount
        For i As Integer = 1 To MaxWare
            Dim s As String = ""
            If Common.HasWarehouseAccessEx(i) Then
                s = "* "
            End If

            Dim ware As String = Language.StandardText(SharedData.AppConfig.Warehouse.WareNames(i).Trim)
            If SharedData.AppConfig.Warehouse.WareCodes(i).Trim.Length > 0 Then
                ware = SharedData.AppConfig.Warehouse.WareCodes(i).Trim & " - " & ware
            Else
                ware += "(" & i & ")"
            End If
            ware = Language.ReversNumFromStandardText(ware)
            cb.Items.Add(s & ware)
        Next
        ' The previous selection is restored only when it was above 0. Otherwise nothing stays
        ' selected after the Clear.
        If SelectedIndex > 0 Then cb.SelectedIndex = SelectedIndex
    End Sub
End Class
