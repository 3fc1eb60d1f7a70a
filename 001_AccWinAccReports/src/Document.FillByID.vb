Imports System.Data.Sql
Imports System.Data.SqlClient
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.Common.EncodingTools
Imports AccWin.AccTools
Imports AccWin.AccTools.Common
Imports AccWinData
Imports DorraTia
Imports AccWin.AccReports.ChequeOut
Imports System.ComponentModel
Imports AccWin.AccReports.Reports
Partial Public Class Document
    Implements IDisposable

    Public Function GetNextNumberID(ByVal Number As Long) As Long
        Using myCommand As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number >" & Number & " ORDER BY Number ASC", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                Dim Result As Object
                Result = myCommand.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return -1
                Return CLng(Result)
            Finally
                CloseConn()
            End Try
        End Using
    End Function


    Public Function IsLockedID(ByVal ID As Long) As Boolean
        SecLog.SaveLog("Document IsLocked ID=" & ID)
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                Dim Result As Object
                ' If locked rows exist, It is true.
                myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(READPAST) WHERE ID=" & ID
                Result = myCommand.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    ' If exist (table has this ID) the lock status is true, else false.
                    myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID
                    Result = myCommand.ExecuteScalar()
                    If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Else
                        SecLog.SaveLog("Document IsLocked=True")
                        Return True
                    End If
                End If
                SecLog.SaveLog("Document IsLocked=False")
                Return False
            Finally
                CloseConn()
            End Try
        End Using
    End Function


    Public Function IsPermanent(ByVal ID As Long) As Boolean
        SecLog.SaveLog("Document IsPermanent ID=" & ID)
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                Dim Result As Object
                myCommand.CommandText = "SELECT IsPermanent FROM AccDocHeader WITH(READPAST) WHERE ID=" & ID
                Result = myCommand.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return False
                Return CShort(Result) = 0
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function IsLockedNum(ByVal Number As Long) As Boolean
        SecLog.SaveLog("Document IsLocked Number=" & Number)
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                Dim Result As Object
                ' If locked rows exist, It is true.
                myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(READPAST) WHERE Number=" & Number
                Result = myCommand.ExecuteScalar()
                If Result IsNot Nothing Then
                    ' Double check for ID columns
                    myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(READPAST) WHERE ID=" & Result
                    Result = myCommand.ExecuteScalar()
                End If
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    ' If exist (table has this Number) the lock status is true, else false.
                    myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number
                    Result = myCommand.ExecuteScalar()
                    If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Else
                        SecLog.SaveLog("Document IsLocked=True")
                        Return True
                    End If
                End If
                SecLog.SaveLog("Document IsLocked=False")
                Return False
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function IsExistNum(ByVal Number As Long) As Boolean
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                Dim Result As Object
                myCommand.CommandText = "SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number
                Result = myCommand.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return False
                Return True
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function GetLastDoc() As dsDoc.AccDocHeaderRow
        Using myCommand As New SqlCommand("SELECT TOP 1 * FROM AccDocHeader WITH(NOLOCK) ORDER BY UpdateDate DESC", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            Dim dt As New dsDoc.AccDocHeaderDataTable
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                dt.Load(myCommand.ExecuteReader(CommandBehavior.SequentialAccess), System.Data.LoadOption.OverwriteChanges)
                If dt.Count > 0 Then Return dt.Item(0)
                Return Nothing
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function [Select]( _
                                    ByVal WhereStr As String _
                                     ) As dsDoc.AccDocHeaderRow()
        SecLog.SaveLog("Document [Select] WhereStr=" & WhereStr)
        Dim ds As New dsDoc
        [Select](WhereStr, ds)

        'Selecting through DataTable, because BeginEdit, EndEdit and AcceptChanges couldn't be done for the child table.
        Return CType(DirectCast(ds.AccDocHeader, DataTable).Select(), dsDoc.AccDocHeaderRow())
    End Function

    Public Sub [Select]( _
                        ByVal WhereStr As String, _
                        ByVal ds As dsDoc _
                        )
        SecLog.SaveLog("Document [Select] WhereStr=" & WhereStr)
        Using myCommand As New SqlCommand("SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE " & WhereStr, myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
            Finally
                CloseConn()
            End Try
        End Using
        SecLog.SaveLog("Document [Select] END AccDocHeaderCount=" & ds.AccDocHeader.Count)
    End Sub

#Region "FillByID"
    Public Sub FillByID(ByVal ID As Long, ByVal ds As dsDoc, ByVal Lock As Boolean, ByVal Reload As Boolean, ByVal UseWarehouse As Boolean, Optional ByVal Clear As Boolean = True)
        SecLog.SaveLog("Document FillByID ID=" & ID & " Lock=" & Lock.ToString())
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If TransIsMyOwn AndAlso Lock AndAlso Not Reload Then
                'ReLock Transaction
                If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then
                    LockTrans.Rollback()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                End If
                If myConnection.State() = ConnectionState.Open Then
                    myConnection.Close()
                End If
                myConnection.Open()
                LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
                myCommand.Transaction = LockTrans
            Else
                OpenConn()
                If myCommand.Transaction Is Nothing Then myCommand.Transaction = LockTrans
            End If
            Try
                If TransIsMyOwn AndAlso Clear Then ds.Clear()
                FillZeroIDs(ds, myCommand)
                ds.EnforceConstraints = False
                'Fill AccDocHeader
                myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID
                DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                If Lock AndAlso ds.AccDocHeader.FindByID(ID) IsNot Nothing Then
                    Try
                        SetDataAdapterTransaction(daDocHeader, LockTrans)
                        SetConnection(daDocHeader, myConnection)
                        If ds.AccDocHeader.FindByID(ID).Description.EndsWith(" ") Then
                            ds.AccDocHeader.FindByID(ID).Description = ds.AccDocHeader.FindByID(ID).Description.Substring(0, ds.AccDocHeader.FindByID(ID).Description.Length - " ".Length)
                        Else
                            ds.AccDocHeader.FindByID(ID).Description &= " "
                        End If
                        daDocHeader.Update(ds.AccDocHeader)
                    Finally
                        SetConnection(daDocHeader)
                    End Try
                End If

                'Fill AccDocItem
                myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ID & " ORDER BY ShowOrder"
                DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fills ownered tables
                Dim strOwnerDoc As String = GetIDListByFilter(ds.AccDocItem, "RelationID>0", "ID")


                'Fill AccChequeInfo
                myCommand.CommandText = "SELECT * FROM AccChequeInfo WITH(NOLOCK)"
                DirectCast(ds.AccChequeInfo, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                SetChequeInfoTitle(ds.AccChequeInfo)


                If strOwnerDoc <> "(-1)" Then
                    'Fill AccSellFactor
                    myCommand.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ") OR ID IN (SELECT SellFactorID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & "))"
                    DirectCast(ds.AccSellFactor, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    If ds.AccSellFactor.Count > 0 Then
                        Dim strSellFactor As String = GetIDList(ds.AccSellFactor, "ID", False)
                        'Fill AccSellFactorTrucks Table
                        myCommand.CommandText = "SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID IN " & strSellFactor
                        DirectCast(ds.AccSellFactorTrucks, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                        myCommand.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID IN " & strSellFactor
                        DirectCast(ds.AccSellFactorTrucksView, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                    End If

                    'Fill AccChequeIn Table
                    myCommand.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ") OR CashDocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ") OR ReturnDocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ")"
                    DirectCast(ds.AccChequeIn, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    If ds.AccChequeIn.Count > 0 Then
                        Dim strChequeIn As String = GetIDList(ds.AccChequeIn, "ID", False)
                        'Fill AccChequeInCredit Table
                        myCommand.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ChequeInID IN " & strChequeIn
                        DirectCast(ds.AccChequeInCredit, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                        'Fill AccChequeInOwner Table
                        myCommand.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID IN " & strChequeIn
                        DirectCast(ds.AccChequeInOwner, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                    End If


                    'Fill AccChequeOut Table
                    myCommand.CommandText = "SELECT * FROM AccChequeOut WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ")"
                    DirectCast(ds.AccChequeOut, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)


                    Dim strChequeOut As String = GetIDList(ds.AccChequeOut, "ID", False)
                    'Fill AccChequeOutItemInfo Table
                    myCommand.CommandText = "SELECT * FROM AccChequeOutItemInfo WITH(NOLOCK) WHERE ChequeOutID IN " & strChequeOut & " OR CashDocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ") OR ReturnDocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ")"
                    DirectCast(ds.AccChequeOutItemInfo, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    'Fill AccChequeOutDebit Table
                    myCommand.CommandText = "SELECT * FROM AccChequeOutDebit WITH(NOLOCK) WHERE ChequeOutID IN " & strChequeOut
                    DirectCast(ds.AccChequeOutDebit, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    'Re-Fill AccChequeOut Table
                    myCommand.CommandText = "SELECT * FROM AccChequeOut WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccChequeOutItemInfo, "ChequeOutID", False)
                    DirectCast(ds.AccChequeOut, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                End If

                'Fill AccSelAndBuyForm Table
                myCommand.CommandText = "SELECT * FROM AccSelAndBuyForm1 WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ID & ")"
                DirectCast(ds.AccSelAndBuyForm1, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fill AccChequeFree Table
                myCommand.CommandText = "SELECT * FROM AccChequeFree WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ID & ")"
                DirectCast(ds.AccChequeFree, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fill AccWarestatus Table
                If UseWarehouse Then
                    'Fill AccWarehouseDetails Table
                    myCommand.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ")"
                    DirectCast(ds.AccWarehouseDetails, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    'Fill ViwAccWarehouseDetails Table
                    myCommand.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE DocItemID IN (SELECT ID FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 and HeaderID=" & ID & ")"
                    DirectCast(ds.ViwAccWarehouseDetails, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)


                    Dim strWarehouse As String = GetIDList(ds.AccWarehouseDetails, "WarehouseID", False)
                    'Fill AccWarehouse Table
                    myCommand.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID IN " & strWarehouse
                    DirectCast(ds.AccWarehouse, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    'Fill AccDocHeader Table
                    myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccWarehouse, "HamlDocHeaderID", False) & " OR ID IN " & GetIDList(ds.AccWarehouse, "TakhfifDocHeaderID", False)
                    DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    'Fill AccDocItem Table
                    myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccWarehouse, "HamlDocItemID", False) & " OR ID IN " & GetIDList(ds.AccWarehouse, "TakhfifDocItemID", False)
                    DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    Dim strDocs As String = GetIDList(ds.AccWarehouseDetails, "DocHeaderID", False)
                    'Fill AccDocHeader Table
                    myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN " & strDocs
                    DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                    Dim strDocItem As String = GetIDList(ds.AccWarehouseDetails, "DocItemID", False)
                    'Fill AccDocItem Table
                    myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & strDocItem
                    DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                End If

                'Fill AccDocItem table which relate to AccSellFactor Table and AccSellFactorTrucks and AccChequeIn and AccChequeOut and AccChequeOutItemInfo
                myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccSellFactor, "DocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccSellFactorTrucks, "DocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeIn, "DocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeIn, "CashDocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeIn, "ReturnDocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeOut, "DocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeOutItemInfo, "CashDocItemID", False) _
                                & " OR ID IN " & GetIDList(ds.AccChequeOutItemInfo, "ReturnDocItemID", False)
                DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fill AccDocHeader table of AccSellFactorTrucks table and AccDocItem table
                myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccSellFactorTrucks, "DocHeaderID", False) _
                                & " OR ID IN " & GetIDList(ds.AccDocItem, "HeaderID", False)
                DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID IN " & GetIDList(ds.AccDocHeader, "ID", False)
                DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Re-Fill AccDocHeader Table
                myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN " & GetIDList(ds.AccDocItem, "HeaderID", False)
                DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fill AccDocAttach table
                myCommand.CommandText = "SELECT * FROM AccDocAttach WITH(NOLOCK) WHERE DocHeaderID IN " & GetIDList(ds.AccDocHeader, "ID", False)
                DirectCast(ds.AccDocAttach, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                Try
                    ds.EnforceConstraints = True
                Catch ex As Exception
                    azExceptionShow.Show(ex, "خطا در ارتباطات - " & GetIDList(ds.AccDocHeader, "ID", False), "به نظر میرسد برخی اطلاعات این سند صحیح نیست." & vbCrLf & "لطقا در صورت تکرار این خطا به پشتیبانی اطلاع دهید.")
                End Try
                SecLog.SaveLog("Document FillByID END AccDocHeaderCount=" & ds.AccDocHeader.Count)
            Finally
                If TransIsMyOwn AndAlso Lock Then
                    'CloseConn is not necessary
                Else
                    CloseConn()
                End If
            End Try
        End Using
    End Sub
#End Region


    Public Sub FillByFilter(ByVal Filter As String, ByVal ds As dsDoc, ByVal dsAcc As dsAccounts)
        Using myCommand As New SqlCommand("", myConnection)
            myCommand.CommandTimeout = myCommand.Connection.ConnectionTimeout
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                ds.Clear()
                ds.EnforceConstraints = False
                'Fill AccDocHeader
                myCommand.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE " & Filter
                DirectCast(ds.AccDocHeader, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                'Fill AccDocItem
                myCommand.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID in (SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE " & Filter & ")"
                DirectCast(ds.AccDocItem, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)

                If dsAcc IsNot Nothing Then
                    myCommand.CommandText = "SELECT * FROM AccTotal WITH(NOLOCK)"
                    DirectCast(dsAcc.AccTotal, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                    myCommand.CommandText = "SELECT * FROM AccControl WITH(NOLOCK)"
                    DirectCast(dsAcc.AccControl, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                    myCommand.CommandText = "SELECT * FROM AccDetail WITH(NOLOCK)"
                    DirectCast(dsAcc.AccDetail, DataTable).Load(myCommand.ExecuteReader(), System.Data.LoadOption.OverwriteChanges)
                End If

                If Not My.Computer.Keyboard.ShiftKeyDown Then ds.EnforceConstraints = True
            Finally
                CloseConn()
            End Try
        End Using
    End Sub


End Class
