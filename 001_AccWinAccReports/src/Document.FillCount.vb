Imports AccWin.AccTools
Imports AccWinData
Imports System.Data.SqlClient

Partial Public Class Document
    Implements IDisposable


#Region "Declares"

#End Region

#Region "internals"

    Public Sub FillTableByFilter(ds As DataSet, Table As String, Filter As String)
        SecLog.SaveLog("Document FillTableByFilter Table=" & Table & " Filter=" & Filter)
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                ds.Tables(Table).Clear()
                ds.EnforceConstraints = False
                c.CommandText = "SELECT * FROM " & Table & " WITH(NOLOCK)"
                If Filter <> "" Then
                    c.CommandText &= " Where " & Filter
                End If
                ds.Tables(Table).Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                SecLog.SaveLog("Document FillTableByFilter Count=" & ds.Tables(Table).Rows.Count)
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    Public Function CountTableByFilter(Table As String, Filter As String) As Integer
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                Dim n As Object
                Try
                    c.CommandText = "SELECT Count(DISTINCT ID) as Num FROM " & Table & " WITH(NOLOCK)"
                    If Filter <> "" Then
                        c.CommandText &= " Where " & Filter
                    End If
                    n = c.ExecuteScalar()
                Catch ex As Exception
                    c.CommandText = c.CommandText.Replace("Count(DISTINCT ID)", "Count(*)")
                    n = c.ExecuteScalar()
                End Try
                If n Is Nothing OrElse n Is DBNull.Value Then
                    Return 0
                Else
                    Return CLng(n)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function CountByCommand(CommandText As String) As Integer
        Using c As New SqlCommand(CommandText, myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                Dim n As Object = c.ExecuteScalar()
                If n Is Nothing OrElse n Is DBNull.Value Then
                    Return 0
                Else
                    Return CLng(n)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function CountTableByFilter(Table As String, Filter1 As String, Filter2 As String) As Integer
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                c.CommandText = "select Sum(Num) from (SELECT DaysEnd, Count(*) as Num FROM " & Table & " WITH(NOLOCK)"
                If Filter1 <> "" Then
                    c.CommandText &= " Where " & Filter1
                End If
                c.CommandText &= " group by DaysEnd) as t "
                If Filter2 <> "" Then
                    c.CommandText &= " Where " & Filter2
                End If
                Dim n As Object = c.ExecuteScalar()
                If n Is Nothing OrElse n Is DBNull.Value Then
                    Return 0
                Else
                    Return CType(n, Integer)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Sub Fill(ds As dsDoc, Lock As Boolean, UseWarehouse As Boolean)
        SecLog.SaveLog("Document Fill Lock=" & Lock)
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                ds.Clear()
                c.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK)"
                ds.AccDocHeader.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK)"
                ds.AccDocItem.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccDocAttach WITH(NOLOCK)"
                ds.AccDocAttach.Load(c.ExecuteReader, LoadOption.OverwriteChanges)

                c.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK)"
                ds.AccSellFactor.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                Dim IDList As String = Common.GetIDList(ds.AccSellFactor, "ID", False)
                c.CommandText = "SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) where SellFactorID in " & IDList
                ds.AccSellFactorTrucks.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) where SellFactorID in " & IDList
                ds.AccSellFactorTrucksView.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK)"
                ds.AccChequeIn.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK)"
                ds.AccChequeInCredit.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK)"
                ds.AccChequeInOwner.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeInfo WITH(NOLOCK)"
                ds.AccChequeInfo.Load(c.ExecuteReader, LoadOption.OverwriteChanges)

                ChequeOut.SetChequeInfoTitle(ds.AccChequeInfo)

                c.CommandText = "SELECT * FROM AccChequeOut WITH(NOLOCK)"
                ds.AccChequeOut.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                IDList = Common.GetIDList(ds.AccChequeOut, "ID", False)
                c.CommandText = "SELECT * FROM AccChequeOutItemInfo WITH(NOLOCK)"
                ds.AccChequeOutItemInfo.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeOutDebit WITH(NOLOCK)"
                ds.AccChequeOutDebit.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccSelAndBuyForm1 WITH(NOLOCK)"
                ds.AccSelAndBuyForm1.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                c.CommandText = "SELECT * FROM AccChequeFree WITH(NOLOCK)"
                ds.AccChequeFree.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                If UseWarehouse Then
                    Dim DocItemID As String = Common.GetIDList(ds.AccDocItem, "ID", False)
                    c.CommandText = "SELECT * FROM AccWarehouse WITH(NOLOCK) WHERE ID=0 OR ID IN (SELECT WarehouseID FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=0 or DocItemID IN " & DocItemID & ")"
                    ds.AccWarehouse.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                    Dim WarehouseID As String = Common.GetIDList(ds.AccWarehouse, "ID", False)
                    c.CommandText = "SELECT * FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID IN " & WarehouseID
                    ds.AccWarehouseDetails.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                    c.CommandText = "SELECT * FROM ViwAccWarehouseDetails WITH(NOLOCK) WHERE ID=0 OR WarehouseID IN " & WarehouseID
                    ds.ViwAccWarehouseDetails.Load(c.ExecuteReader, LoadOption.OverwriteChanges)
                End If
                SecLog.SaveLog("Document Fill END AccDocHeaderCount=" & ds.AccDocHeader.Count)
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    Public Sub FillEmpty(ds As dsDoc)
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                SharedData.FillZeroIDs(ds, c)
            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    Public Function AddDocHeader(DocNum As Long, ds As dsDoc) As Long
        SecLog.SaveLog("Document AddDocHeader DocNum=" & DocNum)
        Using c As New SqlCommand("", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            If ds Is Nothing Then
                ds = New dsDoc
            End If
            Dim Existing() As dsDoc.AccDocHeaderRow = ds.AccDocHeader.Select("Number=" & DocNum)
            If Existing.Length > 0 Then
                Return Existing(0).ID
            End If
            If OpenConn() Then
                c.Transaction = LockTrans
            End If
            Try
                c.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
                Dim CountBefore As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(c.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                If ds.AccDocHeader.Count > CountBefore Then
                    SecLog.SaveLog("Document AddDocHeader END Found" & DocNum)
                    Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                End If
                SecLog.SaveLog("Document AddDocHeader END NotFound" & DocNum)
                Return Nothing
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Sub DeleteZeroDocs(DocID As Long)
        Using c As New SqlCommand("DeleteZeroDocs", myConnection)
            c.CommandTimeout = 2
            c.CommandType = CommandType.StoredProcedure
            Dim ToCommit As Boolean = False

            If TransIsMyOwn Then
                If LockTrans Is Nothing Then
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                    myConnection.Open()
                    LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
                    c.Transaction = LockTrans
                    ToCommit = True
                Else
                    If OpenConn() Then
                        c.Transaction = LockTrans
                    End If
                End If
            Else
                If LockTrans IsNot Nothing Then
                    c.Transaction = LockTrans
                End If
            End If

            Try
                Try
                    c.Parameters.Add("@DocID", SqlDbType.BigInt)
                    c.Parameters("@DocID").Value = DocID
                    c.ExecuteNonQuery()
                Catch ex As Exception
                    Common.ReportErrors(ex, "", True)
                End Try
            Finally
                If ToCommit Then
                    LockTrans.Commit()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                    Connection.Close()
                Else
                    CloseConn()
                End If
            End Try
        End Using
    End Sub

    Public Shared Function DeleteEmptyDocs() As Integer
        Dim EmptyCount As Integer
        Dim myConnection As SqlConnection = PublicValues.GetConnection(240)
        Using c As New SqlCommand("select Count(ID) from AccDocHeader WITH(Readpast) where id in (select ID from AccDocHeader WITH(Readpast) where not id in (Select HeaderID from AccDocItem WITH(NOLOCK)))", myConnection)
            c.CommandTimeout = c.Connection.ConnectionTimeout
            c.CommandType = CommandType.Text
            myConnection.Open()
            Try
                Try
                    EmptyCount = CType(c.ExecuteScalar, Integer)
                    If EmptyCount > 0 Then
                        c.CommandText = "delete AccDocAttach WITH(Readpast) where id in (select ID from AccDocHeader WITH(Readpast) where not id in (Select HeaderID from AccDocItem WITH(NOLOCK)))"
                        c.ExecuteScalar()
                        c.CommandText = "delete AccDocHeader WITH(Readpast) where id in (select ID from AccDocHeader WITH(Readpast) where not id in (Select HeaderID from AccDocItem WITH(NOLOCK)))"
                        c.ExecuteScalar()
                    End If
                Catch
                    EmptyCount = 0
                End Try
            Finally
                myConnection.Close()
                myConnection.Dispose()
            End Try
        End Using
        Return EmptyCount
    End Function

#End Region

End Class
