Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SharedData
Imports DorraTia

Partial Public Class SellFactor
    Implements IDisposable

    Public Sub FillByID(ByVal ID As Long, ByVal ds As AccWinData.dsDoc, ByVal Lock As Boolean, Optional ByVal Clear As Boolean = True)
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = myConnection.ConnectionTimeout
            If TransIsMyOwn AndAlso Lock Then
                If LockTrans IsNot Nothing Then
                    LockTrans.Rollback()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                End If
                If myConnection.State = ConnectionState.Open Then myConnection.Close()
                myConnection.Open()
                LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
                cmd.Transaction = LockTrans
            Else
                If OpenConn() Then
                    cmd.Transaction = LockTrans
                End If
            End If
            Try
                If Clear AndAlso TransIsMyOwn Then
                    'Fill Seprate And Clear Datarows
                    ds.AccSellFactorTrucksView.Clear()
                    ds.AccSellFactorTrucks.Clear()
                    ds.AccSellFactor.Clear()
                    ds.AccChequeInCredit.Clear()
                    ds.AccChequeInOwner.Clear()
                    ds.AccChequeIn.Clear()
                    ds.AccChequeOutDebit.Clear()
                    ds.AccChequeOutItemInfo.Clear()
                    ds.AccChequeOut.Clear()

                    ds.AccDocItem.Clear()
                    ds.AccDocHeader.Clear()
                End If
                If ID > 0 Then
                    ds.EnforceConstraints = False

                    'Fill main tables
                    Dim TimeOut As Integer = cmd.CommandTimeout
                    Try
                        cmd.CommandTimeout = 5
                        If Lock Then
                            cmd.CommandText = "update AccSellFactor set DocItemID=0 where ID in (Select ID from AccSellFactor WITH(NOLOCK) where DocItemID=-1); SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                        Else
                            cmd.CommandText = "update AccSellFactor set DocItemID=0 where ID in (Select ID from AccSellFactor WITH(NOLOCK) where DocItemID=-1); SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                        End If
                        ds.AccSellFactor.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                        cmd.CommandTimeout = TimeOut
                    Catch ex As Exception
                        cmd.CommandTimeout = TimeOut
                        cmd.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID
                        ds.AccSellFactor.Load(cmd.ExecuteReader, LoadOption.OverwriteChanges)
                    End Try

                    Dim Now As Long = Microsoft.VisualBasic.Now.Ticks

                    cmd.CommandText =
                        "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN (SELECT DocItemID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID & _
                        " UNION SELECT DocItemID FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID & ")) OR ID IN (SELECT DocHeaderID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID & ")"
                    ds.AccDocHeader.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                    cmd.CommandText =
                        "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID IN (SELECT DocHeaderID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID & _
                        ") OR (HeaderID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN (SELECT DocItemID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID & " UNION SELECT DocItemID FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID & ")))"
                    ds.AccDocItem.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                    cmd.CommandText =
                        "update AccSellFactorTrucks set DocHeaderID=0 where ID in (Select ID from AccSellFactorTrucks WITH(NOLOCK) where DocHeaderID=-1); " & _
                        "update AccSellFactorTrucks set DocItemID=0 where ID in (Select ID from AccSellFactorTrucks WITH(NOLOCK) where DocItemID=-1); " & _
                        " SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID=" & ID
                    ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)


                    cmd.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID=" & ID
                    ds.AccSellFactorTrucksView.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                    FillZeroIDs(ds, cmd)

                    Try
                        ds.EnforceConstraints = True
                    Catch ex As Exception
                        ReportErrors(ex, "", True)
                        DorraTia.DalsaTor.Show("<RED>به نظر میرسد ارتباطات اسناد این سفارش صحیح نیست.</RED>" & vbCr & _
                        vbCr & _
                        "<B>لطفا مورد بررسی و در صورت نیاز با پشتیبانی ارتباط بگیرید.</B>")
                    End Try

                    If Lock AndAlso ds.AccSellFactor.Count > 0 Then
                        Try
                            SetDataAdapterTransaction(daSellFactor, LockTrans)
                            SetConnection(daSellFactor, myConnection)
                            If ds.AccSellFactor(0).Description.EndsWith(" ") Then
                                ds.AccSellFactor(0).Description = ds.AccSellFactor(0).Description.Trim
                            Else
                                ds.AccSellFactor(0).Description &= " "
                            End If
                            daSellFactor.Update(ds.AccSellFactor)
                        Finally
                            SetConnection(daSellFactor)
                        End Try
                    End If

                Else
                    FillZeroIDs(ds, cmd)
                End If
            Finally
                If TransIsMyOwn AndAlso Lock Then
                Else
                    CloseConn()
                End If
            End Try

            For Each row As AccWinData.dsDoc.AccSellFactorTrucksRow In ds.AccSellFactorTrucks
                If row.IsDocHeaderIDNull Then
                    row.DocHeaderID = 0
                End If
            Next
        End Using
    End Sub
    Public Sub Fill(ByVal ds As AccWinData.dsDoc, Optional ByVal Lock As Boolean = False)
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                ds.AccSellFactorTrucksView.Clear()
                ds.AccSellFactorTrucks.Clear()
                ds.AccSellFactor.Clear()
                ds.AccDocItem.Clear()
                ds.AccDocHeader.Clear()
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH (NOLOCK)"
                ds.AccDocHeader.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocItem  WITH (NOLOCK)"
                ds.AccDocItem.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactor WITH (NOLOCK) order by Number"
                ds.AccSellFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "update AccSellFactortrucks set docheaderid=0  where docheaderid<0;SELECT * FROM AccSellFactorTrucks WITH (NOLOCK) ORDER BY SellFactorID, ID"
                ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH (NOLOCK)"
                ds.AccSellFactorTrucksView.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                SetDataAdapterTransaction(daSellFactor, LockTrans)
                SetConnection(daSellFactor, myConnection)
                If Lock AndAlso ds.AccSellFactor.Count > 0 Then
                    Try
                        If ds.AccSellFactor(0).Description.EndsWith(" ") Then
                            ds.AccSellFactor(0).Description = ds.AccSellFactor(0).Description.Trim
                        Else
                            ds.AccSellFactor(0).Description &= " "
                        End If
                        daSellFactor.Update(ds.AccSellFactor)
                    Finally
                        SetConnection(daSellFactor)
                    End Try
                End If

            Finally
                CloseConn()
            End Try
            For Each row As AccWinData.dsDoc.AccSellFactorTrucksRow In ds.AccSellFactorTrucks
                If row.IsDocHeaderIDNull Then
                    row.DocHeaderID = 0
                End If
            Next
        End Using
    End Sub
    Public Sub FillPrev(ByVal ds As AccWinData.dsDoc, ByVal Filter As String)

        Dim PrevDatabase As String
        Dim Dbs() As String = myConnection.Database.Split(" "c)
        If Dbs.Length > 1 And IsNumeric(Dbs(Dbs.Length - 1)) Then
            Dim Shamsi As Integer = Integer.Parse(Dbs(Dbs.Length - 1))
            PrevDatabase = String.Join(" ", Dbs, 0, Dbs.Length - 1) & " " & (Shamsi - 1)
        Else
            Dim Shamsi As Integer = 1385
            PrevDatabase = myConnection.Database & " " & (Shamsi - 1)
        End If

        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                ds.AccSellFactorTrucks.Clear()
                ds.AccSellFactor.Clear()

                cmd.CommandText = "SELECT name FROM sys.databases WHERE name = N'" & PrevDatabase & "'"
                If cmd.ExecuteScalar Is Nothing Then
                    Return
                End If

                ds.EnforceConstraints = False

                If Filter.Trim = String.Empty Then
                    Filter = "1=1"
                End If
                cmd.CommandText = "SELECT * FROM [" & PrevDatabase & "].[dbo].[AccSellFactor] WITH (NOLOCK) Where " & Filter & " order by Number "
                ds.AccSellFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM [" & PrevDatabase & "].[dbo].[AccSellFactorTrucks] WITH (NOLOCK) Where SellFactorID in " & GetIDList(ds.AccSellFactor, "ID", False) & " ORDER BY SellFactorID, ID"
                ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
            Finally
                CloseConn()
            End Try
        End Using

    End Sub
    Public Sub Fill(ByVal ds As AccWinData.dsDoc, ByVal Filter As String)
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                ds.EnforceConstraints = False
                ds.AccSellFactor.Clear()
                ds.AccSellFactorTrucks.Clear()

                If Filter.Trim = String.Empty Then
                    Filter = "1=1"
                End If
                cmd.CommandText = "SELECT * FROM AccSellFactor WITH (NOLOCK) Where " & Filter & " order by Number "
                ds.AccSellFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucks WITH (NOLOCK) Where SellFactorID in (SELECT ID FROM AccSellFactor WITH (NOLOCK) Where " & Filter & ") ORDER BY SellFactorID, ID"
                ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

            Finally
                CloseConn()
            End Try
            For Each row As AccWinData.dsDoc.AccSellFactorTrucksRow In ds.AccSellFactorTrucks
                If row.IsDocHeaderIDNull Then
                    row.DocHeaderID = 0
                End If
            Next
        End Using
    End Sub

    Public Sub FillMain(ByVal ds As AccWinData.dsDoc)
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                ds.EnforceConstraints = False
                ds.AccSellFactor.Clear()

                cmd.CommandText = "SELECT * FROM AccSellFactor WITH (NOLOCK) order by Number"
                ds.AccSellFactor.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)

                ds.EnforceConstraints = True

            Finally
                CloseConn()
            End Try
        End Using
    End Sub

    Public Function IsDocItemForSellFactor(ByVal DocItemIDs As String) As Boolean
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                cmd.CommandText = "SELECT Count(*) FROM AccSellFactorTrucks WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs
                Dim v As Object = cmd.ExecuteScalar
                If v Is Nothing OrElse v Is DBNull.Value Then Return False
                Return CInt(v) > 0
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    Public Function AddDocHeader(ByVal DocNum As Long, ByVal ds As AccWinData.dsDoc) As Long
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Dim rows() As AccWinData.dsDoc.AccDocHeaderRow = ds.AccDocHeader.Select("Number=" & DocNum)
            If rows.Length() > 0 Then Return rows(0).ID
            If OpenConn() Then
                cmd.Transaction = LockTrans
            End If
            Try
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNum
                Dim c As Integer = ds.AccDocHeader.Count
                ds.AccDocHeader.Load(cmd.ExecuteReader(CommandBehavior.SingleRow), LoadOption.OverwriteChanges)
                If ds.AccDocHeader.Count > c Then
                    cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                    ds.AccDocItem.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                    Return ds.AccDocHeader(ds.AccDocHeader.Count - 1).ID
                Else
                    Return 0
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    Public Sub FillByDocItemIDs(ByVal DocItemIDs As String, ByVal ds As AccWinData.dsDoc)
        Using cmd As New SqlClient.SqlCommand(String.Empty, myConnection)
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            If TransIsMyOwn Then
                If LockTrans IsNot Nothing Then
                    LockTrans.Rollback()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                End If
                If myConnection.State = ConnectionState.Open Then myConnection.Close()
                myConnection.Open()
                LockTrans = myConnection.BeginTransaction(IsolationLevel.ReadCommitted)
                cmd.Transaction = LockTrans
            Else
                If OpenConn() Then
                    cmd.Transaction = LockTrans
                End If
            End If
            Try
                ds.EnforceConstraints = False
                If TransIsMyOwn Then
                    ds.AccSellFactorTrucksView.Clear()
                    ds.AccSellFactorTrucks.Clear()
                    ds.AccSellFactor.Clear()
                    ds.AccDocItem.Clear()
                    ds.AccDocHeader.Clear()
                End If
                cmd.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & DocItemIDs & ")"
                ds.AccDocHeader.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID IN " & DocItemIDs
                ds.AccDocItem.Load(cmd.ExecuteReader(), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactor WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & _
                                    " OR ID in (SELECT SellFactorID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & ")"
                ds.AccSellFactor.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucks WITH(NOLOCK) WHERE SellFactorID in (SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & _
                                    " OR ID in (SELECT SellFactorID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & "))"
                ds.AccSellFactorTrucks.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                cmd.CommandText = "SELECT * FROM AccSellFactorTrucksView WITH(NOLOCK) WHERE SellFactorID in (SELECT ID FROM AccSellFactor WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & _
                                    " OR ID in (SELECT SellFactorID FROM AccSellFactorTrucks WITH(NOLOCK) WHERE DocItemID in " & DocItemIDs & "))"
                ds.AccSellFactorTrucksView.Load(cmd.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)

                FillZeroIDs(ds, cmd)

                ds.EnforceConstraints = True
            Finally
                If Not TransIsMyOwn Then CloseConn()
            End Try

            For Each row As AccWinData.dsDoc.AccSellFactorTrucksRow In ds.AccSellFactorTrucks
                If row.IsDocHeaderIDNull Then
                    row.DocHeaderID = 0
                End If
            Next
        End Using
    End Sub
End Class
