' Saves an edited accounting document dataset to the database within one transaction, and looks up
' individual documents by their number. Save can first normalize description text. It then opens
' or reuses myConnection and LockTrans, and refuses to save if any header is locked elsewhere.
' Next it binds every table adapter to that connection and transaction and renumbers new headers
' whose numbers already exist. Tables are written parent-first for a normal save and child-first
' for a delete. It commits and releases the transaction only when UnLock is set and TransIsMyOwn
' is true. The lookup functions each run scalar queries on myConnection, join LockTrans when
' OpenConn returns True, and call CloseConn afterward.
Imports AccData
Imports System.Data.SqlClient
Imports FenletorTools.Tools
Imports DorraTia
Imports AccTools
Imports System.Windows.Forms
Imports Tax
Imports AccWin.AccReports.Document
Imports FenletorTools
Imports System.Runtime.InteropServices
Imports CrystalDecisions.CrystalReports.Engine
Imports AccWinData
Imports AccWinData.DSAttachTableAdapters
Imports AccWinData.dsDataTableAdapters
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools

Partial Public Class Document
    Implements IDisposable

    ''' <summary>
    ''' Returns True only when every adapter update and UpdateRelationTableIDs succeed. It returns
    ''' False for an empty header table, for a caller's transaction on a closed connection, for a
    ''' header locked elsewhere, or for any exception. Deleted reverses the write order, UnLock
    ''' gates both the lock check and the commit, and UseWarehouse adds the warehouse tables.
    ''' </summary>
    Function Save(ds As AccWinData.dsDoc, Deleted As Boolean, UnLock As Boolean, UseWarehouse As Boolean, Optional CheckLock As Boolean = True) As Boolean
        SecLog.SaveLog("Document Save Deleted=" & Deleted.ToString & " UnLock=" & UnLock)

        ' An empty header table returns before any connection or transaction is touched.
        If ds.AccDocHeader.Count <= 0 Then Return False
        ' Normalization changes the in-memory rows before the transaction exists, so those edits
        ' remain in the dataset even if the save later fails.
        If AccToolsSettings.StandardizeText Then
            SecLog.SaveLog("Document Save StandardizeText")
            For Each DocItemO As dsDoc.AccDocItemRow In ds.AccDocItem
                ' Only added or modified rows are normalized, and the updates below write
                ' them.
                If DocItemO.RowState = DataRowState.Added OrElse DocItemO.RowState = DataRowState.Modified Then
                    DocItemO.Description = Language.StandardText(DocItemO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next

            For Each DocHeaderO As dsDoc.AccDocHeaderRow In ds.AccDocHeader
                If DocHeaderO.RowState = DataRowState.Added OrElse DocHeaderO.RowState = DataRowState.Modified Then
                    DocHeaderO.Description = Language.StandardText(DocHeaderO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next

            For Each DocAttachO As dsDoc.AccDocAttachRow In ds.AccDocAttach
                If DocAttachO.RowState = DataRowState.Added OrElse DocAttachO.RowState = DataRowState.Modified Then
                    DocAttachO.Description = Language.StandardText(DocAttachO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next

            For Each SelAndBuyO As dsDoc.AccSelAndBuyForm1Row In ds.AccSelAndBuyForm1
                If SelAndBuyO.RowState = DataRowState.Added OrElse SelAndBuyO.RowState = DataRowState.Modified Then
                    SelAndBuyO.Description = Language.StandardText(SelAndBuyO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    SelAndBuyO.TruckNo = Language.StandardText(SelAndBuyO.TruckNo, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next

            ' Warehouse rows are normalized only when the warehouse adapters will also be bound
            ' and updated below.
            If UseWarehouse Then
                For Each AccWarehouseO As dsDoc.AccWarehouseRow In ds.AccWarehouse
                    If AccWarehouseO.RowState = DataRowState.Added OrElse AccWarehouseO.RowState = DataRowState.Modified Then
                        AccWarehouseO.Description = Language.StandardText(AccWarehouseO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                    End If
                Next
            End If

            For Each AccSellFactorO As dsDoc.AccSellFactorRow In ds.AccSellFactor
                If AccSellFactorO.RowState = DataRowState.Added OrElse AccSellFactorO.RowState = DataRowState.Modified Then
                    AccSellFactorO.Description = Language.StandardText(AccSellFactorO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next
            For Each AccChequeInO As dsDoc.AccChequeInRow In ds.AccChequeIn
                If AccChequeInO.RowState = DataRowState.Added OrElse AccChequeInO.RowState = DataRowState.Modified Then
                    AccChequeInO.Description = Language.StandardText(AccChequeInO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next
            For Each AccChequeOutO As dsDoc.AccChequeOutRow In ds.AccChequeOut
                If AccChequeOutO.RowState = DataRowState.Added OrElse AccChequeOutO.RowState = DataRowState.Modified Then
                    AccChequeOutO.Description = Language.StandardText(AccChequeOutO.Description, False, SharedData.AppConfig.Global.ChangeDigitShapes)
                End If
            Next
        End If

        ' BeganTrans marks a transaction opened by this call, so the lock-check exit disposes only
        ' what it created and leaves a caller's transaction alone.
        Dim BeganTrans As Boolean = False
        ' With no transaction, the connection is closed if open, reopened, and given a
        ' ReadCommitted transaction. With an existing transaction, the connection must already be
        ' open; otherwise a message is shown and False is returned.
        If LockTrans Is Nothing Then
            If myConnection.State = ConnectionState.Open Then myConnection.Close()
            myConnection.Open()
            LockTrans = myConnection.BeginTransaction(System.Data.IsolationLevel.ReadCommitted)
            BeganTrans = True
        Else
            If myConnection.State <> ConnectionState.Open Then
                DalsaTor.Show("ارتباط با بانک اطلاعاتی وجود ندارد", "خطای داخلی")
                Return False
            End If
        End If
        ' Each header ID is tested with IsLockedID, and locked numbers are gathered twice: once
        ' wrapped in markup for display and once as plain text.
        If UnLock AndAlso CheckLock Then
            Dim DocNumbers As String = ""
            Dim DocNumbers2 As String = ""
            Dim LockedCount As Integer = 0
            For Each DocHeaderO As dsDoc.AccDocHeaderRow In ds.AccDocHeader
                If IsLockedID(DocHeaderO.ID) Then
                    LockedCount += 1
                    DocNumbers &= DocHeaderO.Number & "</B></RED> و <RED><B>"
                    DocNumbers2 &= DocHeaderO.Number & " و "
                End If
            Next
            If LockedCount > 0 Then
                ' Trimming 11 characters removes only the trailing " و <RED><B>", leaving the
                ' closing tags. For one locked header numbered 12, the string "12</B></RED> و
                ' <RED><B>" becomes "12</B></RED>", which closes the "<RED><B>" opened in the
                ' message. The plain list loses its trailing " و " (3 characters).
                DocNumbers = DocNumbers.Substring(0, DocNumbers.Length - 11)
                DocNumbers2 = DocNumbers2.Substring(0, DocNumbers2.Length - 3)
                ' The message is worded for one document or for several, depending on LockedCount.
                If LockedCount > 1 Then
                    DocNumbers = "اشخاص دیگری در حال اصلاح اسناد <RED><B>" & DocNumbers & " هستند." & vbCrLf & vbCrLf & " برای ذخیره باید اسناد " & DocNumbers2 & " آزاد شوند."
                Else
                    DocNumbers = "شخـص دیگری در حال اصلاح سند <RED><B>" & DocNumbers & " است." & vbCrLf & vbCrLf & "برای ذخیره باید سند " & DocNumbers2 & " آزاد شود."
                End If
                DalsaTor.Show(DocNumbers)
                ' A transaction this call began is disposed without commit and the connection is
                ' closed; nothing has been written yet.
                If BeganTrans Then
                    LockTrans.Dispose()
                    LockTrans = Nothing
                    myConnection.Close()
                End If
                Return False
            End If
        End If

        ' The warehouse adapters are bound only with UseWarehouse, but daWarehouseInfo is bound in
        ' every case.
        SharedData.SetConnection(daDocHeader, myConnection)
        SharedData.SetConnection(daDocItem, myConnection)
        SharedData.SetConnection(daSellFactor, myConnection)
        SharedData.SetConnection(daSellFactorTrucks, myConnection)
        SharedData.SetConnection(daChequeIn, myConnection)
        SharedData.SetConnection(daChequeInCredit, myConnection)
        SharedData.SetConnection(daChequeInOwner, myConnection)
        SharedData.SetConnection(daChequeOut, myConnection)
        SharedData.SetConnection(daChequeOutDebit, myConnection)
        SharedData.SetConnection(daChequeOutItemInfo, myConnection)
        SharedData.SetConnection(daPayedFor, myConnection)
        If UseWarehouse Then
            SharedData.SetConnection(daWarehouse, myConnection)
            SharedData.SetConnection(daWarehouseDetails, myConnection)
        End If
        SharedData.SetConnection(daWarehouseInfo, myConnection)
        SharedData.SetConnection(daDocAttach, myConnection)
        SharedData.SetConnection(daSelAndBuyForm1, myConnection)
        SharedData.SetConnection(daChequeFree, myConnection)

        ' Every bound adapter runs inside LockTrans, so all the updates below commit or roll back
        ' together.
        Common.SetDataAdapterTransaction(daDocHeader, LockTrans)
        Common.SetDataAdapterTransaction(daDocItem, LockTrans)
        Common.SetDataAdapterTransaction(daSellFactor, LockTrans)
        Common.SetDataAdapterTransaction(daSellFactorTrucks, LockTrans)
        Common.SetDataAdapterTransaction(daChequeIn, LockTrans)
        Common.SetDataAdapterTransaction(daChequeInCredit, LockTrans)
        Common.SetDataAdapterTransaction(daChequeInOwner, LockTrans)
        Common.SetDataAdapterTransaction(daChequeOut, LockTrans)
        Common.SetDataAdapterTransaction(daChequeOutDebit, LockTrans)
        Common.SetDataAdapterTransaction(daChequeOutItemInfo, LockTrans)
        Common.SetDataAdapterTransaction(daPayedFor, LockTrans)
        If UseWarehouse Then
            Common.SetDataAdapterTransaction(daWarehouse, LockTrans)
            Common.SetDataAdapterTransaction(daWarehouseDetails, LockTrans)
        End If
        Common.SetDataAdapterTransaction(daWarehouseInfo, LockTrans)
        Common.SetDataAdapterTransaction(daDocAttach, LockTrans)
        Common.SetDataAdapterTransaction(daSelAndBuyForm1, LockTrans)
        Common.SetDataAdapterTransaction(daChequeFree, LockTrans)

        ' NewNumber stays -1 when no clash occurs, and the catch and finally logs show that value.
        Dim NewNumber As Long = -1
        Dim AddedNumber As Long = 0
        Dim ClashCount As Integer = 0

        ' GetLastNumber is read once, and every clashing header is numbered upward from this
        ' single value.
        Dim NewDocNo As Long = GetLastNumber()

        ' Renumbering applies only to saves, not deletes.
        If Not Deleted Then
            For i = 0 To ds.AccDocHeader.Count - 1
                If ds.AccDocHeader(i).RowState = DataRowState.Added Then
                    If i < ds.AccDocHeader.Count AndAlso ds.AccDocHeader(i).RowState = DataRowState.Added Then
                        AddedNumber = ds.AccDocHeader(i).Number
                        ' A new header whose number already exists in the database gets the next
                        ' free slot after NewDocNo, counting clashes in ClashCount. With NewDocNo =
                        ' 100, the first clash becomes 101 and the second 102. AddedNumber keeps the last
                        ' clashing original number, and the message below uses it only when ClashCount
                        ' is 1.
                        If GetIDByNumber(AddedNumber) > 0 Then
                            ClashCount += 1
                            NewNumber = NewDocNo + ClashCount
                            ' If another dataset header already holds NewNumber, every header
                            ' numbered at or above it shifts up by one to free the slot. For
                            ' example, with NewNumber 101 and rows 101 and 102 present, they
                            ' become 102 and 103, and this row takes 101.
                            Dim DocHeaders() As dsDoc.AccDocHeaderRow = ds.AccDocHeader.Select("Number=" & NewNumber)
                            If DocHeaders.Length >= 1 Then
                                DocHeaders = ds.AccDocHeader.Select("Number>=" & NewNumber)
                                For Each DocHeaderO As dsDoc.AccDocHeaderRow In DocHeaders
                                    DocHeaderO.Number += 1
                                Next
                            End If
                            ds.AccDocHeader(i).Number = NewNumber
                        End If
                    End If
                End If
            Next
        End If

        Try
            ' The wait message appears only for more than 200 items and is hidden in Finally on
            ' every path.
            If ds.AccDocItem.Count > 200 Then
                WaitMessage.Show("در حال ذخیره سند")
            End If
            SecLog.SaveLog("Document Save Try Start")
            ' A delete writes child tables first and the header table last. A save writes headers
            ' first and then the tables that reference them, so each side runs in the reverse
            ' order of the other.
            If Deleted Then
                daChequeOutDebit.Update(ds.AccChequeOutDebit)
                daChequeOutItemInfo.Update(ds.AccChequeOutItemInfo)
                daChequeOut.Update(ds.AccChequeOut)
                daChequeInOwner.Update(ds.AccChequeInOwner)
                daChequeInCredit.Update(ds.AccChequeInCredit)
                daChequeIn.Update(ds.AccChequeIn)
                ' This view table has no adapter here; AcceptChanges marks its rows unchanged so
                ' they no longer show pending edits.
                ds.AccSellFactorTrucksView.AcceptChanges()
                daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
                daSellFactor.Update(ds.AccSellFactor)
                daPayedFor.Update(ds.AccPaiedFor)
                If UseWarehouse Then
                    ds.ViwAccWarehouseDetails.AcceptChanges()
                    daWarehouseDetails.Update(ds.AccWarehouseDetails)
                    daWarehouse.Update(ds.AccWarehouse)
                End If
                daSelAndBuyForm1.Update(ds.AccSelAndBuyForm1)
                daChequeFree.Update(ds.AccChequeFree)
                daDocAttach.Update(ds.AccDocAttach)
                daDocItem.Update(ds.AccDocItem)
                daDocHeader.Update(ds.AccDocHeader)
            Else
                daDocHeader.Update(ds.AccDocHeader)
                daDocItem.Update(ds.AccDocItem)
                daDocAttach.Update(ds.AccDocAttach)
                daChequeFree.Update(ds.AccChequeFree)
                daSelAndBuyForm1.Update(ds.AccSelAndBuyForm1)
                If UseWarehouse Then
                    daWarehouse.Update(ds.AccWarehouse)
                    daWarehouseDetails.Update(ds.AccWarehouseDetails)
                    ds.ViwAccWarehouseDetails.AcceptChanges()
                End If
                daSellFactor.Update(ds.AccSellFactor)
                daSellFactorTrucks.Update(ds.AccSellFactorTrucks)
                ds.AccSellFactorTrucksView.AcceptChanges()
                daChequeIn.Update(ds.AccChequeIn)
                daChequeInCredit.Update(ds.AccChequeInCredit)
                daChequeInOwner.Update(ds.AccChequeInOwner)
                daChequeOut.Update(ds.AccChequeOut)
                daChequeOutItemInfo.Update(ds.AccChequeOutItemInfo)
                daChequeOutDebit.Update(ds.AccChequeOutDebit)
                daPayedFor.Update(ds.AccPaiedFor)
            End If

            ' This runs inside the try after all adapter updates, so if it fails the method
            ' returns False and no commit happens.
            UpdateRelationTableIDs(ds)

            SecLog.SaveLog("Document Save Saved")
            ' Without UnLock, or when the transaction is not TransIsMyOwn, the writes stay
            ' uncommitted in LockTrans for whoever owns it.
            If UnLock AndAlso TransIsMyOwn Then
                LockTrans.Commit()
                SecLog.SaveLog("Document Save Commited")
            End If
            ' Clash messages appear only after every write has succeeded. A single clash reports
            ' the original and new numbers, while several clashes report only the count.
            If Not Deleted Then
                If ClashCount > 0 Then
                    If ClashCount = 1 Then
                        SecLog.SaveLog("Document Save Duplicate number msg NewNumber=" & NewNumber)
                        DalsaTor.Show("سند شماره " & AddedNumber & " قبلاً ذخیره شده بود." & vbCrLf & vbCrLf & " سند جدید شما با شماره «" & NewNumber & "» ذخیره گردید.", "شماره تکراری", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        SecLog.SaveLog("Document Save Duplicate number msg NewNumberCount=" & ClashCount)
                        DalsaTor.Show("تعداد «" & ClashCount & "» سند دارای شماره تکراری بودند، برای آن‌ها شماره جدید اختصاص یافت", "شماره تکراری", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
            Return True
        Catch ex As SqlException When ex.Number = -2
            SecLog.SaveLog("Document Save SqlException NewNumber=" & NewNumber)
            Common.ReportErrors(ex, "", True)
            azExceptionShow.Show(ex, "خطا در ذخیره سند", "")
            Return False
        Catch ex As Exception
            SecLog.SaveLog("Document Save Exception " & NewNumber)
            azExceptionShow.Show(ex, "خطای ذخیره", "")
            Common.ReportErrors(ex, "", True)
            Return False
        Finally
            WaitMessage.Hide()
            If Not (LockTrans Is Nothing) Then
                If UnLock AndAlso TransIsMyOwn Then
                    LockTrans.Dispose()
                    LockTrans = Nothing
                    myConnection.Close()
                End If
            End If

            ' Every adapter bound at the start is passed back through SetConnection without
            ' myConnection, and daPayedFor is included here as well.
            SharedData.SetConnection(daDocItem)
            SharedData.SetConnection(daDocHeader)
            SharedData.SetConnection(daSellFactor)
            SharedData.SetConnection(daSellFactorTrucks)
            SharedData.SetConnection(daChequeIn)
            SharedData.SetConnection(daChequeInCredit)
            SharedData.SetConnection(daChequeInOwner)
            SharedData.SetConnection(daChequeOut)
            SharedData.SetConnection(daChequeOutDebit)
            SharedData.SetConnection(daChequeOutItemInfo)
            If UseWarehouse Then
                SharedData.SetConnection(daWarehouse)
                SharedData.SetConnection(daWarehouseDetails)
            End If
            SharedData.SetConnection(daWarehouseInfo)
            SharedData.SetConnection(daDocAttach)
            SharedData.SetConnection(daSelAndBuyForm1)
            SharedData.SetConnection(daChequeFree)
            SharedData.SetConnection(daPayedFor)
            SecLog.SaveLog("Document Save END Finnally " & NewNumber)
        End Try
    End Function

    ''' <summary>
    ''' Returns -1 when no header has this number. Otherwise it returns the item count for the
    ''' header ID that ExecuteScalar returns first, which matters only if several headers share a
    ''' number.
    ''' </summary>
    Function GetItemCount(DocNumber As Long) As Integer
        SecLog.SaveLog("Document GetItemCount DocNumber=" & DocNumber)
        Using Com As New SqlCommand("Select ID from AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNumber, myConnection)
            ' The command timeout is set equal to the connection timeout.
            Com.CommandTimeout = Com.Connection.ConnectionTimeout
            ' The command joins LockTrans only when OpenConn returns True, so reads can see
            ' uncommitted rows from the save transaction. CloseConn runs in Finally on every path.
            If OpenConn() Then Com.Transaction = LockTrans

            Try
                Dim Result As Object = Com.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return -1
                Com.CommandText = "SELECT Count(*) FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & Result
                Result = Com.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return -1
                ' The boxed count is converted implicitly to Integer on return.
                Return Result
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns "جدید" when no header has this number. Otherwise it returns the converted date, then
    ''' " بند: ", then the item count. For example, a header with 5 items yields its date followed
    ''' by " بند: 5".
    ''' </summary>
    Function GetItemCountAndDate(DocNumber As Long) As String
        SecLog.SaveLog("Document GetItemCountAndDate DocNumber=" & DocNumber)
        ' The IN subquery yields a count of 0 for an unknown number rather than failing, and the
        ' date query below then decides between the new-document result and the date text.
        Using Com As New SqlCommand("SELECT Count(*) FROM AccDocItem WITH(NOLOCK) WHERE HeaderID IN (Select ID from AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNumber & ")", myConnection)
            Com.CommandTimeout = Com.Connection.ConnectionTimeout
            If OpenConn() Then Com.Transaction = LockTrans

            Try
                Dim Result As Object
                Dim ItemCount As Integer
                Result = Com.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    ItemCount = 0
                Else
                    ItemCount = Result
                End If

                ' dbo.FARSI_DATE2 converts DocDate on the server, so the returned value is already
                ' text.
                Com.CommandText = "SELECT dbo.FARSI_DATE2(DocDate) as DocDatePer FROM AccDocHeader WITH(NOLOCK) WHERE Number = " & DocNumber
                Result = Com.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return "جدید"
                Return Result & " بند: " & ItemCount.ToString
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns -1 when no header has this number or its UserNumber is NULL; it uses the same
    ''' OpenConn, LockTrans and CloseConn pattern as the other lookups.
    ''' </summary>
    Function GetUserNumber(DocNumber As Long) As Long
        Using Com As New SqlCommand("SELECT UserNumber FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & DocNumber, myConnection)
            Com.CommandTimeout = Com.Connection.ConnectionTimeout
            If OpenConn() Then Com.Transaction = LockTrans

            Try
                Dim Result As Object = Com.ExecuteScalar()
                If Result Is Nothing OrElse Result Is DBNull.Value Then Return -1
                Return Result
            Finally
                CloseConn()
            End Try
        End Using
    End Function
End Class
