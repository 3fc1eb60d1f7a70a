Option Explicit On

Imports System.Data.SqlClient
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData
Imports System.Threading

Partial Public Class Warehouse
    Implements IDisposable

    Public Function RecalculateInNetPrice(ByRef Progress As Telerik.WinControls.UI.RadProgressBar, ByVal DateFrom As Date, ByVal DateTo As Date, ByVal accOrder As dsAccounts.AccListRow, ByVal WarehouseNumbers As String, ByVal UseAll As Boolean, ByVal UseByNet As Boolean, ByVal UseByTotal As Boolean, ByVal Numbers As String) As Integer
        Dim outPrice As Decimal
        Dim outPrice2 As Decimal
        Dim newNetPrice As Decimal
        Dim lastDate As Date
        If Progress IsNot Nothing Then SetProgressValue(Progress, 0)

        Dim ds As New dsDoc
        FillByDateInputs(ds, DateFrom, DateTo, WarehouseNumbers, accOrder)
        If Progress IsNot Nothing Then Progress.Value1 = Progress.Minimum

        If Progress IsNot Nothing Then Progress.Maximum = ds.AccWarehouse.Count * 1.2
        If Progress IsNot Nothing Then SetProgressValue(Progress, ds.AccWarehouse.Count * 0.2)
        Select Case SharedData.AppConfig.Warehouse.MeanType
            Case AccConfigurationValues.WarehouseMeanTypes.Balance

            Case AccConfigurationValues.WarehouseMeanTypes.BalanceByTotal

            Case AccConfigurationValues.WarehouseMeanTypes.FromBeginingByDetail2

            Case AccConfigurationValues.WarehouseMeanTypes.FromBeginingByDetail2Day

        End Select

        If ds.AccWarehouseDetails.Count <= 0 Then
            DalsaTor.Show("در محدوده مشخص شده، رسید وجود ندارد", "عدم وجود اطلاعات")
            If Progress IsNot Nothing Then Progress.Visible = False
            Return -1
        Else
            If Progress IsNot Nothing Then Progress.Visible = True
        End If
        Dim dsTemp As New dsTempReport
        Dim adptTemp As New dsTempReportTableAdapters.AccWareProductTreeTableAdapter
        Dim i As Integer = 0
        Dim n As Integer = 0
        Dim ware As dsDoc.AccWarehouseDetailsRow
        Dim WareRow As dsDoc.AccWarehouseRow
        Dim outfile As System.IO.TextWriter
        Dim ptoday As New PersianDate
        Dim path As String = Application.StartupPath & "\Log\RecalculateInNetPriceLog-" & ptoday.Value(True, False, False, "-") & "-" & ptoday.GeorgianValue.ToString("H-mm-ss") & ".log"
        If My.Computer.FileSystem.FileExists(path) Then
            outfile = New System.IO.StreamWriter(path, True)
        Else
            outfile = New System.IO.StreamWriter(path, True)
            outfile.WriteLine("Warehouse, Number, FormType, Code, DocNumber, NetPrice, NewNetPrice")
        End If
        Try
        adptTemp.Connection = SharedData.MainConnection
        adptTemp.Fill(dsTemp.AccWareProductTree)
        ds.AccWarehouse.DefaultView.Sort = "Date"
        If Numbers.Length > 0 Then ds.AccWarehouse.DefaultView.RowFilter = "Number in (" & Numbers & ")"
        For Each drv As DataRowView In ds.AccWarehouse.DefaultView
            WareRow = CType(drv.Row, dsDoc.AccWarehouseRow)
            For Each ware In WareRow.GetAccWarehouseDetailsRows
                If lastDate > ware.AccWarehouseRow._Date Then DalsaTor.Show(lastDate.ToString & vbCrLf & ware.AccWarehouseRow._Date.ToString)
                lastDate = ware.AccWarehouseRow._Date
                If UseAll OrElse (UseByNet AndAlso ware.NetPrice <= 1 OrElse (UseByTotal AndAlso ware.TotalPrice <= 1)) Then
                    If Not SharedData.AppConfig.Warehouse.UseSerialNumbers Then
                        Dim tempWareRow As dsTempReport.AccWareProductTreeRow = Nothing

                        For Each rowTemp As dsTempReport.AccWareProductTreeRow In dsTemp.AccWareProductTree
                            If rowTemp.RowState = DataRowState.Deleted OrElse rowTemp.RowState = DataRowState.Detached Then Continue For
                            If tempWareRow IsNot Nothing AndAlso (rowTemp.MainTotalID = tempWareRow.MainTotalID OrElse rowTemp.MainControlID = tempWareRow.MainControlID OrElse rowTemp.MainDetailID1 = tempWareRow.MainDetailID1 OrElse rowTemp.MainDetailID2 = tempWareRow.MainDetailID2) Then Continue For

                            If (rowTemp.WarehouseNo = 0 OrElse rowTemp.WarehouseNo = WareRow.WarehouseID) AndAlso _
                                                 (rowTemp.MainTotalID = ware.OrderTotalID AndAlso
                                                 rowTemp.MainControlID = ware.OrderControlID AndAlso
                                                 rowTemp.MainDetailID1 = ware.OrderDetailID1 AndAlso
                                                 rowTemp.MainDetailID2 = ware.OrderDetailID2) Then
                                tempWareRow = rowTemp
                                Dim tempPrice As Decimal = Decimal.Zero

                                For Each treeRow As dsTempReport.AccWareProductTreeRow In dsTemp.AccWareProductTree.Select("MainTotalID=" & rowTemp.MainTotalID & " And MainControlID=" & rowTemp.MainControlID & " And MainDetailID1=" & rowTemp.MainDetailID1 & " And MainDetailID2=" & rowTemp.MainDetailID2)

                                    Dim accRow As dsAccounts.AccListRow = SharedData.FindAccListRow(treeRow.TotalID, treeRow.ControlID, treeRow.DetailID1, treeRow.DetailID2, True, False)
                                    If accRow IsNot Nothing Then
                                        Dim ComponentCount As Decimal = 0
                                        Dim ComponentCount2 As Decimal = Decimal.Zero
                                        If treeRow.Type = 0 Then
                                            ComponentCount = ware.Request * treeRow.Value
                                        ElseIf treeRow.Type = 1 Then
                                            ComponentCount = Math.Round(ware.Request * treeRow.Value / 100, SharedData.AppConfig.Warehouse.Decimals)
                                        Else
                                            ComponentCount = Math.Round(ware.Request * treeRow.Value / 1000, SharedData.AppConfig.Warehouse.Decimals)
                                        End If
                                        If SharedData.AppConfig.Warehouse.Use2Unit And ware.Value2 > 0 Then
                                            If treeRow.Type = 0 Then
                                                ComponentCount2 = ware.Value2 * treeRow.Value
                                            ElseIf treeRow.Type = 1 Then
                                                ComponentCount2 = Math.Round(ware.Value2 * treeRow.Value / 100, SharedData.AppConfig.Warehouse.Decimals)
                                            Else
                                                ComponentCount2 = Math.Round(ware.Value2 * treeRow.Value / 1000, SharedData.AppConfig.Warehouse.Decimals)
                                            End If
                                        End If
                                        ComputeNetPrice(accRow, WareRow._Date, outPrice, outPrice2, newNetPrice, SharedData.AppConfig.Warehouse.MeanType, WareRow.ID, WareRow.WarehouseID, ware.Request, Nothing)
                                        Dim ComponentPrice As Decimal = Decimal.Round(newNetPrice, SharedData.AppConfig.Warehouse.Decimals)

                                        tempPrice = tempPrice + (ComponentPrice * ComponentCount)
                                    End If
                                Next
                                If tempPrice > Decimal.Zero Then
                                    Dim ProductNetPrice As Decimal = Decimal.Round(tempPrice / ware.Request, SharedData.AppConfig.Company.Decimals)
                                    If ware.NetPrice <> ProductNetPrice Then

                                        ware.NetPrice = ProductNetPrice
                                        n += 1
                                        Save(ds, False, True, False)

                                    End If
                                End If
                            End If
                        Next

                    End If
                End If

                i += 1
            Next
            If Progress IsNot Nothing Then SetProgressValue(Progress, Progress.Value1 + 1)
        Next
        Finally
            outfile.Close()
        End Try
        If Progress IsNot Nothing Then Progress.Visible = False
        Return n
    End Function

    Public Sub FillByID(ByVal ID As Long, ByVal ds As dsDoc, ByVal Lock As Boolean)
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If TransIsMyOwn AndAlso Lock Then
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            cmd.Transaction = LockTrans
        ElseIf OpenConn() Then
            cmd.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            If TransIsMyOwn Then
                ds.AccWarehouse.Clear()
                ds.AccWarehouseDetails.Clear()
                ds.AccWarehouseDelivery.Clear()
                ds.ViwAccWarehouseDetails.Clear()
                ds.AccDocItem.Clear()
                ds.AccDocHeader.Clear()
            End If
            If ID > 0 Then
                cmd.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 or ID=" & ID
                ds.AccWarehouse.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID = " & ID
                ds.AccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccWarehouseDelivery WITH(NOLOCK) WHERE ID=0 OR (FLAGS=0 AND WareDetailsID in (SELECT ID FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID = " & ID & "))"
                ds.AccWarehouseDelivery.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID = " & ID
                ds.ViwAccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & CInt(Document.RelatedObjectType.Warehouse) & " AND RelationTableID in " & Common.GetIDList(ds.AccWarehouseDetails, "ID", False) & ") or ID in (SELECT DocHeaderID FROM AccWarehouseDetails where ID in " & Common.GetIDList(ds.AccWarehouseDetails, "ID", False) & ")"
                ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID in " & Common.GetIDList(ds.AccDocHeader, "ID", False) & " OR (RelationTable=" & CInt(Document.RelatedObjectType.Warehouse) & " AND RelationTableID in " & Common.GetIDList(ds.AccWarehouseDetails, "ID", False) & ")"
                ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

                Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
                SharedData.SetConnection(SharedData.daWarehouse, myConnection)
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccWarehouse.DefaultView.Count > 0 Then
                    Try
                        If ds.AccWarehouse(0).Description.EndsWith(" ") Then
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description.Trim
                        Else
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description & " "
                        End If
                        SharedData.daWarehouse.Update(ds.AccWarehouse)
                    Finally
                        SharedData.SetConnection(SharedData.daWarehouse)
                    End Try
                End If
            End If
            SharedData.FillZeroIDs(ds, cmd)
            ds.EnforceConstraints = False
        Finally
            If Not Lock Then CloseConn()
        End Try
    End Sub

    Public Sub FillByDetailID(ByVal ID As Long, ByVal ds As dsDoc, ByVal Lock As Boolean)
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If TransIsMyOwn AndAlso Lock Then
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            cmd.Transaction = LockTrans
        ElseIf OpenConn() Then
            cmd.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            If TransIsMyOwn Then
                ds.AccWarehouse.Clear()
                ds.AccWarehouseDetails.Clear()
                ds.AccWarehouseDelivery.Clear()
                ds.ViwAccWarehouseDetails.Clear()
                ds.AccDocItem.Clear()
                ds.AccDocHeader.Clear()
            End If
            If ID > 0 Then
                cmd.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 or ID in (SELECT WarehouseID FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID = " & ID & ")"
                ds.AccWarehouse.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID = " & ID
                ds.AccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccWarehouseDelivery WITH(NOLOCK) WHERE FLAGS=0 AND WareDetailsID = " & ID
                ds.AccWarehouseDelivery.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE ID = " & ID
                ds.ViwAccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & CInt(Document.RelatedObjectType.Warehouse) & " AND RelationTableID = " & ID & ") or ID in (SELECT DocHeaderID FROM AccWarehouseDetails where ID in " & Common.GetIDList(ds.AccWarehouseDetails, "ID", False) & ")"
                ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID in " & Common.GetIDList(ds.AccDocHeader, "ID", False) & " OR (RelationTable=" & CInt(Document.RelatedObjectType.Warehouse) & " AND RelationTableID = " & ID & ")"
                ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

                Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
                SharedData.SetConnection(SharedData.daWarehouse, myConnection)
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccWarehouse.DefaultView.Count > 0 Then
                    Try
                        If ds.AccWarehouse(0).Description.EndsWith(" ") Then
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description.Trim
                        Else
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description & " "
                        End If
                        SharedData.daWarehouse.Update(ds.AccWarehouse)
                    Finally
                        SharedData.SetConnection(SharedData.daWarehouse)
                    End Try
                End If
            End If
            SharedData.FillZeroIDs(ds, cmd)
            ds.EnforceConstraints = False
        Finally
            If Not Lock Then CloseConn()
        End Try
    End Sub

    Public Sub FillByFilter(ByVal ds As dsDoc, ByVal Filter As String, ByVal Lock As Boolean)
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If TransIsMyOwn AndAlso Lock Then
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            cmd.Transaction = LockTrans
        ElseIf OpenConn() Then
            cmd.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            If TransIsMyOwn Then
                ds.AccWarehouse.Clear()
                ds.AccWarehouseDetails.Clear()
                ds.ViwAccWarehouseDetails.Clear()
                ds.AccDocItem.Clear()
                ds.AccDocHeader.Clear()
            End If
            If Filter.Length > 0 Then
                cmd.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 or " & Filter
                ds.AccWarehouse.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID in (SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 or " & Filter & ")"
                ds.AccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID in (SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 or " & Filter & ")"
                ds.ViwAccWarehouseDetails.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=0"
                ds.AccDocHeader.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID=0"
                ds.AccDocItem.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

                Common.SetDataAdapterTransaction(SharedData.daWarehouse, LockTrans)
                SharedData.SetConnection(SharedData.daWarehouse, myConnection)
                If Lock AndAlso TransIsMyOwn AndAlso ds.AccWarehouse.DefaultView.Count > 0 Then
                    Try
                        If ds.AccWarehouse(0).Description.EndsWith(" ") Then
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description.Trim
                        Else
                            ds.AccWarehouse(0).Description = ds.AccWarehouse(0).Description & " "
                        End If
                        SharedData.daWarehouse.Update(ds.AccWarehouse)
                    Finally
                        SharedData.SetConnection(SharedData.daWarehouse)
                    End Try
                End If
            End If

            SharedData.FillZeroIDs(ds, cmd)
            ds.EnforceConstraints = False
        Finally
            If Not Lock Then CloseConn()
        End Try
    End Sub

    Public Sub FillWareCount(ByVal ds As dsReports2, ByVal WarehouseID As Long, ByVal Lock As Boolean)
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If TransIsMyOwn AndAlso Lock Then
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            cmd.Transaction = LockTrans
        ElseIf OpenConn() Then
            cmd.Transaction = LockTrans
        End If
        Try
            ds.EnforceConstraints = False
            If TransIsMyOwn Then
                ds.WareCount.Clear()
                ds.ViwWareCount.Clear()
            End If


            cmd.CommandText = "SELECT * FROM WareCount WITH(NOLOCK) WHERE ID=0 or WarehouseID=" & WarehouseID
            ds.WareCount.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

            cmd.CommandText = "SELECT ID, TotalID, ControlID, DetailID1, DetailID2, Unit, Count1, Count2, Count3, WarehouseID, ExistCount, Title, Date, UpdateDate, Updater, DatePer, Description, Code, UnitName FROM ViwWareCount WITH(NOLOCK) WHERE ID=0 OR WarehouseID=" & WarehouseID
            ds.ViwWareCount.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

            If Lock AndAlso TransIsMyOwn AndAlso ds.WareCount.DefaultView.Count > 0 Then
                Try
                    cmd.CommandText = "Update WareCount SET Description=CASE WHEN RIGHT(Description,1)=' ' THEN RTRIM(Description) ELSE Description+' ' END WHERE ID= " & ds.WareCount(0).ID
                    cmd.ExecuteNonQuery()
                Finally
                End Try
            End If
            ds.EnforceConstraints = False
        Finally
            If Not Lock Then CloseConn()
        End Try
    End Sub

    Public Sub FillWareCount(ByVal ds As dsReports2, ByVal WarehouseID As Long)
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            ds.EnforceConstraints = False
            ds.WareCount.Clear()

            cmd.CommandText = "SELECT * FROM WareCount WITH(NOLOCK) WHERE ID=0 or WarehouseID=" & WarehouseID
            ds.WareCount.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)

        Finally
            CloseConn()
        End Try
    End Sub

    Public Function IsDocItemForAccWarehouse(ByVal DocItemIDs As String) As Boolean
        Dim cmd As New SqlClient.SqlCommand("", Connection)
        cmd.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then cmd.Transaction = LockTrans
        Try
            cmd.CommandText = "SELECT Count(*) FROM AccWarehouse WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
            Dim val As Object = cmd.ExecuteScalar
            If val Is Nothing OrElse val Is DBNull.Value Then Return False Else Return CInt(val) > 0
        Finally
            CloseConn()
        End Try
    End Function
End Class
