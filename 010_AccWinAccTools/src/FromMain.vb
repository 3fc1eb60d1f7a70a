' Runs a consistency pass over an accounting SQL Server database and returns how many rows it
' changed. CorrectErrors opens one connection and counts object locks that sessions hold on user
' tables. It then starts a ReadCommitted transaction, stored in the shared LockTrans field, and
' removes duplicate link rows and duplicate titles. Only when no such locks were found does it run
' a long series of count-then-repair steps: it zeroes or deletes dangling references, restores
' missing chart rows from the Temp tables, and shows lists of problems it does not repair. A last
' group of unit, factor and warehouse checks runs in both cases. The transaction is committed at
' several points, and the Finally block rolls back whatever is still live.
Imports System.Data.SqlClient
Imports AccWin.SharedData

''' <summary>
''' Holds the shared transaction, an isolation constant and the single repair routine; all members
''' are Shared or Const, so callers never need an instance.
''' </summary>
Public Class FromMain
    ''' <summary>
    ''' Transaction for the repair pass, kept in a Shared field so the catch and Finally blocks
    ''' reach the same object as the main path. It is set to Nothing after the final commit or a
    ''' rollback. Once SqlTransaction is committed or rolled back its Connection property returns
    ''' Nothing, which is what the later guards test before committing or rolling back again.
    ''' </summary>
    Public Shared LockTrans As SqlTransaction
    ''' <summary>
    ''' Read-committed level made available to callers; CorrectErrors opens its transaction at this
    ''' same level by naming it directly.
    ''' </summary>
    Public Const MyIsolation As IsolationLevel = IsolationLevel.ReadCommitted

    ''' <summary>
    ''' Returns the total of rows reported by the repair statements, or whatever sum held when an
    ''' exception ended the pass. Every section reuses workComm and the one connection, so each data
    ''' reader must be closed before the next command runs on it. Most repair steps keep one order:
    ''' count with a NOLOCK read, build an EvaluateException carrying the count and the SQL, hand it
    ''' to ReportErrors, execute the statement, and add the affected rows to sum.
    ''' </summary>
    Public Shared Function CorrectErrors(stateInfo As Object) As Integer
        ' Start marker handed to ReportErrors as a plain Exception object; it is never thrown, and
        ' the same pattern is used for the numbered checkpoints further down.
        ReportErrors(New Exception("CorrectErrors01: " & Now.ToLongDateString))

        ' GetConnection supplies the connection that every command in this method shares,
        ' including the transaction begun below.
        Dim connWork As SqlConnection = GetConnection(400)
        ' The command timeout copies the connection timeout, so each long repair batch gets the
        ' same limit in seconds as opening the connection does.
        Dim workComm As New SqlCommand(String.Empty, connWork) With {.CommandTimeout = connWork.ConnectionTimeout}
        ' Closes the connection first if GetConnection handed it back open, so the Open below
        ' never fails on an already open connection and the pass starts from a fresh open.
        If connWork.State = ConnectionState.Open Then connWork.Close()
        connWork.Open()
        '------------------------------------------------------------
        workComm.CommandText = "Select Count(Lock.request_session_id) " & _
                " FROM sys.dm_tran_locks AS Lock Left Join sys.dm_exec_sessions AS Session " & _
                "ON Session.session_id = Lock.request_session_id Left Join sys.dm_exec_requests AS Request " & _
                "ON Request.session_id = Session.session_id Left Join sys.tables AS UserTable " & _
                "ON UserTable.object_id = Lock.resource_associated_entity_id AND type = 'U'  WHERE " & _
                "Lock.resource_type = 'OBJECT' AND  DB_NAME(Lock.resource_database_id) = @DbName AND " & _
                "NOT UserTable.Name is null and not UserTable.Name in ('AccTotal','AccControl','AccDetail'," & _
                "'AccTotalControl','AccControlDetail','AccDetailDetail','SmallLists')"
        ' The query counts object-level locks in this database on user tables, leaving out the
        ' seven chart and list tables named in it. Rows whose table name does not resolve are
        ' excluded by the NOT NULL test. The database name comes from the open connection rather
        ' than from a constant, so the check follows whichever database GetConnection points at.
        workComm.Parameters.AddWithValue("@DbName", workComm.Connection.Database)
        ' Locked gates the bulk of the repairs further down: any lock counted here skips them and
        ' only the duplicate, title and final checks run.
        Dim Locked As Integer = CInt(workComm.ExecuteScalar)
        ' Cleared so that @DbName can be added again later on this command without a duplicate
        ' parameter name error.
        workComm.Parameters.Clear()
        '------------------------------------------------------------
        LockTrans = connWork.BeginTransaction(IsolationLevel.ReadCommitted)
        ' The transaction must be attached to workComm, because SqlCommand refuses to execute on a
        ' connection that has a pending local transaction unless the command carries it.
        workComm.Transaction = LockTrans

        ' sum accumulates the affected-row counts of the repair statements; createdDocCount is
        ' reused as the result of each check query and, in a few loops, holds a row ID instead of
        ' a count.
        Dim sum, createdDocCount As Integer
        Try
            '------------------------------------------------------------
            Dim tbleId, tbleId2 As Long
            Dim comStr As String
            workComm.CommandType = CommandType.Text
            ' Returns every AccTotalControl row whose TotalID/ControlID pair occurs more than
            ' once, sorted by the pair. The pair is joined into one string with STR and '*', so
            ' that IN can compare two columns at once; STR right-pads each number to ten
            ' characters, so equal pairs always give equal strings.
            workComm.CommandText = "select ID, TotalID as ID1, ControlID as ID2 from AccTotalControl WITH(NOLOCK) " & _
                "where Str(TotalID)+'*'+Str(ControlID) in (select Str(TotalID)+'*'+Str(ControlID) " & _
                "from AccTotalControl WITH(NOLOCK) group by TotalID, ControlID having Count(*)>1) order by TotalID, ControlID"
            ' NOLOCK reads do not wait on locks held by other sessions, so the duplicate scan
            ' cannot block behind other users' writes.
            Dim dataReader As SqlDataReader = workComm.ExecuteReader()
            ' The trackers start at 0 and comStr starts empty; an empty comStr after the loop
            ' means no duplicates were found and no delete is issued.
            tbleId = 0 : tbleId2 = 0 : comStr = String.Empty
            ' Keeps the first row met for each pair and collects the ID of every later row of that
            ' pair. With rows (ID, ID1, ID2) of (10, 5, 7), (11, 5, 7), (14, 5, 7), (20, 6, 2) and
            ' (21, 6, 2), rows 10 and 20 set the trackers and comStr ends as '11,14,21,'. Only the
            ' pair is sorted, so which row of a pair survives depends on the order the server
            ' returns within it.
            While dataReader.Read()
                ' A change in ID1 starts a new pair; with the same ID1, a change in ID2 starts a
                ' new pair; otherwise the row repeats the current pair and its ID is queued for
                ' deletion.
                If tbleId <> dataReader("ID1") Then
                    tbleId = CType(dataReader("ID1"), Long)
                    tbleId2 = CType(dataReader("ID2"), Long)
                Else
                    If tbleId2 <> dataReader("ID2") Then
                        tbleId2 = CType(dataReader("ID2"), Long)
                    Else
                        ' The IDs are appended as text, which builds the IN list for the delete;
                        ' the values come from the ID column, not from outside input.
                        comStr &= dataReader("ID") & ","
                    End If
                End If
            End While
            ' Closed before the delete runs, because workComm cannot execute another command while
            ' this reader is open on the connection.
            dataReader.Close()
            If comStr <> String.Empty Then
                ' Drops the trailing comma so that the list is valid inside IN (...).
                comStr = comStr.Substring(0, comStr.Length - 1)
                workComm.CommandText = "Delete From AccTotalControl Where ID in (" & comStr & ")"
                ' The EvaluateException only carries the ID list and the delete statement to
                ' ReportErrors; it is never thrown.
                Dim sysEx As EvaluateException = New EvaluateException(comStr.ToString & " DellIDs - " & workComm.CommandText)
                ReportErrors(sysEx)
                ' sum grows by the rows the delete actually removed, which can differ from the
                ' number of IDs if another session removed some first.
                sum += workComm.ExecuteNonQuery
                ' Commits the duplicate delete when a transaction is attached to the command.
                If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
            End If
            '------------------------------------------------------------
            workComm.CommandText = "select ID, ControlID as ID1, DetailID as ID2 from AccControlDetail WITH(NOLOCK) " & _
                "where Str(ControlID)+'*'+Str(DetailID) in (select Str(ControlID)+'*'+Str(DetailID) " & _
                "from AccControlDetail WITH(NOLOCK) group by ControlID, DetailID having Count(*)>1) order by ControlID, DetailID"
            ' Second duplicate pass, for AccControlDetail pairs of ControlID and DetailID; the
            ' query, the keep-first loop and the comma-trimmed IN list work as in the
            ' AccTotalControl pass.
            dataReader = workComm.ExecuteReader()
            tbleId = 0 : tbleId2 = 0 : comStr = String.Empty
            While dataReader.Read()
                If tbleId <> dataReader("ID1") Then
                    tbleId = CType(dataReader("ID1"), Long)
                    tbleId2 = CType(dataReader("ID2"), Long)
                Else
                    If tbleId2 <> dataReader("ID2") Then
                        tbleId2 = CType(dataReader("ID2"), Long)
                    Else
                        comStr &= dataReader("ID") & ","
                    End If
                End If
            End While
            dataReader.Close()
            If comStr <> String.Empty Then
                comStr = comStr.Substring(0, comStr.Length - 1)
                workComm.CommandText = "Delete From AccControlDetail Where ID in (" & comStr & ")"
                Dim sysEx As EvaluateException = New EvaluateException(comStr.ToString & " DellIDs - " & workComm.CommandText)
                ReportErrors(sysEx)
                ' Adds the removed AccControlDetail rows to sum before the optional commit.
                sum += workComm.ExecuteNonQuery
                If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
            End If
            '------------------------------------------------------------
            workComm.CommandText = "select ID, DetailID1 as ID1, DetailID2 as ID2 from AccDetailDetail WITH(NOLOCK) " & _
                "where Str(DetailID1)+'*'+Str(DetailID2) in (select Str(DetailID1)+'*'+Str(DetailID2) " & _
                "from AccDetailDetail WITH(NOLOCK) group by DetailID1, DetailID2 having Count(*)>1) order by DetailID1, DetailID2"
            ' Third duplicate pass, for AccDetailDetail pairs of DetailID1 and DetailID2, with the
            ' same keep-first rule.
            dataReader = workComm.ExecuteReader()
            tbleId = 0 : tbleId2 = 0 : comStr = String.Empty
            While dataReader.Read()
                If tbleId <> dataReader("ID1") Then
                    tbleId = CType(dataReader("ID1"), Long)
                    tbleId2 = CType(dataReader("ID2"), Long)
                Else
                    If tbleId2 <> dataReader("ID2") Then
                        tbleId2 = CType(dataReader("ID2"), Long)
                    Else
                        comStr &= dataReader("ID") & ","
                    End If
                End If
            End While
            dataReader.Close()
            If comStr <> String.Empty Then
                comStr = comStr.Substring(0, comStr.Length - 1)
                workComm.CommandText = "Delete From AccDetailDetail Where ID in (" & comStr & ")"
                Dim sysEx As EvaluateException = New EvaluateException(comStr.ToString & " DellIDs - " & workComm.CommandText)
                ReportErrors(sysEx)
                sum += workComm.ExecuteNonQuery
                If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
            End If
            ' Progress checkpoint that goes to ReportErrors only while Shift is held at the moment
            ' this line runs; the later numbered checkpoints behave the same way.
            If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors02: " & Now.ToLongDateString))

            ' The batch repeats while any Title occurs more than once in AccTotal, appending '*'
            ' to one row of a duplicated title on each pass. Three rows titled 'Cash' can end as
            ' 'Cash', 'Cash*' and 'Cash**', because once one becomes 'Cash*' a later pass may mark
            ' a second 'Cash*' again. Which row changes is not ordered, and the rows changed here
            ' are not added to sum.
            workComm.CommandText = "while exists(select COUNT(*) as c " & _
" from AccTotal  WITH(NOLOCK) group by Title having COUNT(*)>1)" & vbCrLf & vbTab & _
"update AccTotal set Title = Title+'*' where ID in (select top 1 ID from " & _
"AccTotal  WITH(NOLOCK) where Title in (select top 1 Title " & _
" from AccTotal  WITH(NOLOCK) group by Title having COUNT(*)>1))"
            workComm.ExecuteNonQuery()
            ' Same title de-duplication for AccControl, also left out of sum.
            workComm.CommandText = "while exists(select COUNT(*) as c " & _
" from AccControl  WITH(NOLOCK) group by Title having COUNT(*)>1)" & vbCrLf & vbTab & _
"update AccControl set Title = Title+'*' where ID in (select top 1 ID from " & _
"AccControl  WITH(NOLOCK) where Title in (select top 1 Title " & _
" from AccControl  WITH(NOLOCK) group by Title having COUNT(*)>1))"
            workComm.ExecuteNonQuery()

            ' Everything up to the Else runs only when the lock query found no object locks on the
            ' other user tables; otherwise the pass only reports that it returned early and moves
            ' on to the final checks.
            If Locked = 0 Then
                ' #DocItem keeps a single copy of the AccDocItem IDs, and many orphan checks below
                ' test against it. Rows deleted from AccDocItem later in this pass stay in that
                ' copy, so checks that run after those deletes still treat those IDs as present.
                ' NOT IN skips rows whose column is NULL, because NULL NOT IN (...) is unknown;
                ' separate IS NULL steps handle those.
                workComm.CommandText = "Select ID into #DocItem from AccDocItem WITH(NoLock)"
                workComm.ExecuteNonQuery()

                ' Counts non-admin users whose Username contains a fixed Unicode pattern, and
                ' marks them as admin users when any exist.
                workComm.CommandText = "Select Count(*) From SecUser where IsAdminUser=0 and Username Like N'%مدير سيستم%'"
                ' The count decides whether the update runs and appears in the log text; sum
                ' receives the update's own row count.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update SecUser set IsAdminUser=1 where Username like N'%مدير سيستم%'"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' AccChequeFree rows that point at a doc item absent from the snapshot get
                ' DocItemID 0. A value of 0 counts as absent unless AccDocItem holds a row with ID
                ' 0, so rows already at 0 are caught and rewritten to 0 again.
                workComm.CommandText = "Select Count(ID) FROM AccChequeFree WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccChequeFree set DocItemID=0 where not DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same zeroing of orphan DocItemID for AccChequeOut; the same step is repeated
                ' later, after the item-info clean-up.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOut WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccChequeOut set DocItemID=0 where not DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same zeroing for AccFactorDetail rows.
                workComm.CommandText = "Select Count(ID) FROM AccFactorDetail WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccFactorDetail set DocItemID=0 where not DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' AccFactorDetail rows with orderID at or above 10000000 get orderID 0; the count
                ' runs first, so the log entry and the update happen only when such rows exist.
                workComm.CommandText = "Select Count(ID) FROM AccFactorDetail WITH(NOLOCK) where orderid >= 10000000"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccFactorDetail set orderID=0 where orderid >= 10000000"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' AccSellFactorTrucks rows with SellFactorID at or above 10000000 are deleted
                ' outright rather than reset, and this step commits when a transaction is
                ' attached.
                workComm.CommandText = "select COUNT(*) from AccSellFactorTrucks  WITH(NOLOCK) where SellFactorID >= 10000000"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "delete from AccSellFactorTrucks where SellFactorID >= 10000000"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Orphan DocItemID on truck rows becomes 0.
                workComm.CommandText = "Select Count(ID) FROM AccSellFactorTrucks WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccSellFactorTrucks set DocItemID=0 where not DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Orphan DocItemID on sell factors becomes 0.
                workComm.CommandText = "Select Count(ID) FROM AccSellFactor WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccSellFactor set DocItemID=0 where not DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Factor details whose FactorID has no AccFactor row are deleted; the subquery
                ' reads AccFactor directly rather than any copy.
                workComm.CommandText = "Select Count(ID) FROM AccFactorDetail WITH(NOLOCK) where not FactorID in (select ID from AccFactor WITH(NOLOCK))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "delete AccFactorDetail where not FactorID in (select ID from AccFactor WITH(NOLOCK))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Factors of types 5, 6 and 7 are removed with their details. The details go
                ' first, while the subquery can still find their parent IDs. createdDocCount
                ' counts factors, so both log entries show the factor count and not the detail
                ' count.
                workComm.CommandText = "Select Count(ID) FROM AccFactor WITH(NOLOCK) where Type in (5,6,7)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "delete AccFactorDetail where FactorID in (Select ID FROM AccFactor WITH(NOLOCK) where Type in (5,6,7))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "delete AccFactor where  Type in (5,6,7)"
                    sysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    ' Commits both deletes together when a transaction is attached.
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Checkpoint, reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors03: " & Now.ToLongDateString))

                ' NULL CashDocItemID on outgoing cheque item info becomes 0, so that the NOT IN
                ' and "=0" tests below see these rows; NOT IN alone would skip a NULL.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOutItemInfo WITH(NOLOCK) where CashDocItemID is null"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccChequeOutItemInfo set CashDocItemID=0 WHERE ID in (Select ID FROM AccChequeOutItemInfo WITH(NOLOCK) where CashDocItemID is null)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same NULL-to-0 step for ReturnDocItemID on outgoing cheque item info.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOutItemInfo WITH(NOLOCK) where ReturnDocItemID is null"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeOutItemInfo set ReturnDocItemID=0 WHERE ID in (Select ID FROM AccChequeOutItemInfo WITH(NOLOCK) where ReturnDocItemID is null)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same NULL-to-0 step for DocItemID on incoming cheques.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where DocItemID is null"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set DocItemID=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where DocItemID is null)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same NULL-to-0 step for CashDocItemID on incoming cheques.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where CashDocItemID is null"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set CashDocItemID=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where CashDocItemID is null)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same NULL-to-0 step for ReturnDocItemID on incoming cheques.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where ReturnDocItemID is null"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set ReturnDocItemID=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where ReturnDocItemID is null)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Cash references on outgoing cheque item info that point at a doc item absent
                ' from the snapshot are zeroed; because the NULL step ran first, every row now
                ' holds a number to compare.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOutItemInfo WITH(NOLOCK) where not CashDocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeOutItemInfo set CashDocItemID=0 WHERE ID in (Select ID FROM AccChequeOutItemInfo WITH(NOLOCK) where not CashDocItemID in (Select ID from #DocItem))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' Outgoing cheque headers that have no item-info row are deleted, and the step
                ' commits.
                workComm.CommandText = "Select Count(ID) FROM AccChequeout WITH(NOLOCK) where not ID in (select ChequeOutID from AccChequeOutItemInfo WITH(NOLOCK))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "delete AccChequeout where not id in (select ChequeOutID from AccChequeOutItemInfo WITH(NOLOCK))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Outgoing cheques whose DocItemID is absent from the snapshot get 0. This puts
                ' them in the DocItemID=0 cascade further down, so the order of the two steps
                ' matters.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOut WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeOut set DocItemID=0 WHERE ID in (Select ID FROM AccChequeOut WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Orphan cash references on incoming cheques are zeroed before the status step
                ' below, which depends on them being 0.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where not CashDocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set CashDocItemID=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where not CashDocItemID in (Select ID from #DocItem))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' An incoming cheque marked Cashed whose CashDocItemID is 0 goes back to Normal.
                ' Together with the zeroing above, a cashed cheque whose cash document vanished
                ' ends here. The enum values enter the SQL as plain numbers through the D format.
                workComm.CommandText = $"Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where CashDocItemID=0 and status = {AccTypes.ChequeStatus.Cashed:D}"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = $"update AccChequeIn set Status={AccTypes.ChequeStatus.Normal:D} WHERE CashDocItemID=0 and " &
                        $"status = {AccTypes.ChequeStatus.Cashed:D}"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same reset to Normal for Returned cheques that have no return document.
                workComm.CommandText = $"Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where ReturnDocItemID=0 and status = {AccTypes.ChequeStatus.Returned:D}"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = $"update AccChequeIn set Status={AccTypes.ChequeStatus.Normal:D} WHERE ReturnDocItemID=0 and " &
                        $"status = {AccTypes.ChequeStatus.Returned:D}"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Orphan return references on incoming cheques become 0.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where not ReturnDocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set ReturnDocItemID=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where not ReturnDocItemID in (Select ID from #DocItem))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' Incoming cheques with an orphan DocItemID get 0, which places them in the delete
                ' of DocItemID=0 cheques further down.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where not DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set DocItemID=0 WHERE not DocItemID in (Select ID from #DocItem)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' An incoming cheque with neither a cash nor a return document and a non-zero
                ' status gets status 0.
                workComm.CommandText = "Select Count(ID) FROM AccChequeIn WITH(NOLOCK) where [STATUS]<>0 AND CashDocItemID=0 AND ReturnDocItemID=0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeIn set [Status]=0 WHERE ID in (Select ID FROM AccChequeIn WITH(NOLOCK) where [STATUS]<>0 AND CashDocItemID=0 AND ReturnDocItemID=0)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' VRequest is capped at Request wherever it exceeds it; a row with VRequest 12 and
                ' Request 10 ends with VRequest 10.
                workComm.CommandText = "Select Count(*) from AccWarehouseDetails with(nolock) where VRequest > Request"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccWarehouseDetails set  VRequest = Request  where VRequest > Request "
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same status reset for outgoing cheque item info that has neither a cash nor a
                ' return document.
                workComm.CommandText = "Select Count(ID) FROM AccChequeOutItemInfo WITH(NOLOCK) where CashDocItemID=0 AND ReturnDocItemID=0 AND [Status]<>0 "
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccChequeOutItemInfo set [Status]=0 WHERE ID in (Select ID FROM AccChequeOutItemInfo WITH(NOLOCK) where [STATUS]<>0 AND CashDocItemID=0 AND ReturnDocItemID=0)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' ExecuteScalar returns the first column of the first row, so with GROUP BY this
                ' is the size of one duplicated group, not the number of groups. When nothing
                ' repeats there is no row, ExecuteScalar returns Nothing, and CInt turns that into
                ' 0.
                workComm.CommandText = "Select Count(*) from AccTotalControl WITH(NOLOCK) group by TotalID, ControlID having COUNT(*)>1"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    ' The batch deletes one row per pass: the highest ID whose TotalID/ControlID
                    ' pair is repeated. It stops once no pair repeats. sum
                    ' takes the value counted above rather than the rows the batch removed.
                    workComm.CommandText = "while exists(select top 1 * from AccTotalControl WITH(NOLOCK) where Str(TotalID)+'*'+Str(ControlID) in (select Str(TotalID)+'*'+Str(ControlID) from AccTotalControl WITH(NOLOCK) " & _
                "group by TotalID, ControlID having COUNT(*)>1) order by id desc) " & _
                "delete AccTotalControl where id in (select top 1 id from AccTotalControl WITH(NOLOCK) where Str(TotalID)+'*'+Str(ControlID) in (select Str(TotalID)+'*'+Str(ControlID) from " & _
                "AccTotalControl WITH(NOLOCK) group by TotalID, ControlID having COUNT(*)>1) order by id desc)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += createdDocCount
                    workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Incoming cheques with DocItemID 0 or ChequeNo 0 are deleted together with their
                ' credit and owner rows, children first so that no child row remains pointing at a
                ' removed cheque. Earlier steps set orphan and NULL DocItemIDs to 0, so those
                ' cheques are removed here as well.
                workComm.CommandText = "Select Count(ID) From AccChequeIn WITH(NOLOCK) where DocItemID=0 or ChequeNo=0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete AccChequeInCredit where ChequeInID in (Select ID From AccChequeIn WITH(NOLOCK) Where DocItemID=0 or ChequeNo=0)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "Delete AccChequeInOwner where ChequeInID in (Select ID From AccChequeIn WITH(NOLOCK) Where DocItemID=0 or ChequeNo=0)"
                    SysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "Delete AccChequeIn Where ID in (Select ID FROM AccChequeIn WITH(NOLOCK) Where DocItemID=0 or ChequeNo=0)"
                    SysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Same cascade for outgoing cheques with DocItemID 0: debit rows, then item info,
                ' then the cheque, followed by a commit.
                workComm.CommandText = "Select Count(ID) From AccChequeOut WITH(NOLOCK) where DocItemID=0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete AccChequeOutDebit where ChequeOutID in (Select ID From AccChequeOut WITH(NOLOCK) Where DocItemID=0)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "Delete AccChequeOutItemInfo where ChequeOutID in (Select ID From AccChequeOut WITH(NOLOCK) Where DocItemID=0)"
                    SysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "Delete AccChequeOut Where ID in (Select ID FROM AccChequeOut WITH(NOLOCK) Where DocItemID=0)"
                    SysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Outgoing cheque item info whose ChequeOutID matches no AccChequeOut row is
                ' deleted.
                workComm.CommandText = "Select Count(ID) From AccChequeOutItemInfo  WITH(NOLOCK) where not ChequeOutID in (select ID from AccChequeOut WITH(NoLock) )"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete AccChequeOutItemInfo where not ChequeOutID in (select ID from AccChequeOut WITH(NoLock))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Owner rows of incoming cheques with status 0 are deleted; this runs after the
                ' status resets above, so cheques reset there lose their owner rows too.
                workComm.CommandText = "Select Count(ID) FROM AccChequeInOwner WITH(NOLOCK) where ChequeInID in (Select ID From AccChequeIn WITH(NOLOCK) WHERE [Status]=0)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete From AccChequeInOwner where ID in (Select ID FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID in (Select ID From AccChequeIn WITH(NOLOCK) WHERE [Status]=0))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Doc items with HeaderID 0 are deleted, except a row whose own ID is 0.
                workComm.CommandText = "Select Count(ID) FROM AccDocItem WITH(NOLOCK) where HeaderID=0 and id<>0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete AccDocItem where id in (Select ID FROM AccDocItem WITH(NOLOCK) where HeaderID=0 and id<>0)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Checkpoint, reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors04: " & Now.ToLongDateString))

                ' A header with no items and no attachments counts as empty. Truck rows that point
                ' at such headers first get DocHeaderID 0, then the headers are deleted, so no
                ' truck row keeps a removed header ID. Both log entries carry the header count.
                workComm.CommandText = "select Count(ID) from AccDocHeader WITH(NOLOCK) where not id in (Select HeaderID from AccDocItem WITH(NoLock)) " &
                    "AND not id in (Select DocHeaderID from AccDocAttach WITH(NoLock))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Update AccSellFactorTrucks set DocHeaderID=0  " &
                        "WHERE DocHeaderID in (select ID from AccDocHeader WITH(NOLOCK) where not id in (Select HeaderID from AccDocItem " &
                        "WITH(NOLOCK)) AND not id in (Select DocHeaderID from AccDocAttach WITH(NOLOCK)))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "delete AccDocHeader where id in (select ID from AccDocHeader WITH(NOLOCK) where not id in (Select HeaderID from AccDocItem WITH(NoLock)) " &
                        "AND not id in (Select DocHeaderID from AccDocAttach WITH(NoLock)))"
                    SysEx = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Empty Docs - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Header row 0 is kept, with Number and UserNumber forced to 0 when Number is not
                ' already 0.
                workComm.CommandText = "select Count(ID) FROM AccDocHeader WITH(NOLOCK) WHERE ID=0 and Number<>0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccDocHeader set Number=0, UserNumber=0 WHERE ID=0 and Number<>0"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Doc items whose header does not exist are deleted. The empty-header delete above
                ' only removes headers that have no items, so it adds no rows to this set.
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where not HeaderID in (Select ID from AccDocHeader WITH(NoLock))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Delete from AccDocItem where not HeaderID in (Select ID from AccDocHeader WITH(NoLock))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If
                ' Warehouse detail rows with an orphan DocItemID get 0; the test uses the snapshot
                ' taken before the doc item deletes above.
                workComm.CommandText = "Select Count(ID) FROM AccWarehouseDetails WITH(NOLOCK) where NOT DocItemID in (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccWarehouseDetails SET DocItemID=0 WHERE NOT DocItemID in (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Header references on AccWarehouse are zeroed when the header is gone; these
                ' tests read AccDocHeader directly, so they see the header deletes made above.
                workComm.CommandText = "Select Count(ID) FROM AccWarehouse WITH(NOLOCK) WHERE NOT HamlDocHeaderID IN (SELECT ID FROM AccDocHeader WITH(NOLOCK))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccWarehouse SET HamlDocHeaderID=0 WHERE NOT HamlDocHeaderID IN (SELECT ID FROM AccDocHeader WITH(NOLOCK))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same zeroing for the second header reference on AccWarehouse.
                workComm.CommandText = "Select Count(ID) FROM AccWarehouse WITH(NOLOCK) WHERE NOT TakhfifDocHeaderID IN (SELECT ID FROM AccDocHeader WITH(NOLOCK) )"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccWarehouse SET TakhfifDocHeaderID=0 WHERE NOT TakhfifDocHeaderID IN (SELECT ID FROM AccDocHeader WITH(NOLOCK) )"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Item references on AccWarehouse are checked against the snapshot instead of
                ' AccDocItem.
                workComm.CommandText = "Select Count(ID) FROM AccWarehouse WITH(NOLOCK) WHERE NOT HamlDocItemID IN (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccWarehouse SET HamlDocItemID=0 WHERE NOT HamlDocItemID IN (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Same snapshot test for the second item reference on AccWarehouse.
                workComm.CommandText = "Select Count(ID) FROM AccWarehouse WITH(NOLOCK) where NOT TakhfifDocItemID IN (Select ID from #DocItem)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccWarehouse SET TakhfifDocItemID=0 WHERE NOT TakhfifDocItemID IN (Select ID from #DocItem)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' In AccWarehouseInfo an unmatched TotalID becomes NULL rather than 0; ControlID,
                ' DetailID1 and DetailID2 get the same treatment in the next three steps.
                workComm.CommandText = "select Count(*) from AccWarehouseInfo where not TotalID in (select id from AccTotal)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccWarehouseInfo set TotalID = null where not TotalID in (select id from AccTotal)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(*) from AccWarehouseInfo where not ControlID in (select id from AccControl)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccWarehouseInfo set ControlID = null where not ControlID in (select id from AccControl)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(*) from AccWarehouseInfo where not DetailID1 in (select id from AccDetail)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccWarehouseInfo set DetailID1 = null where not DetailID1 in (select id from AccDetail)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(*) from AccWarehouseInfo where not DetailID2 in (select id from AccDetail)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccWarehouseInfo set DetailID2 = null where not DetailID2 in (select id from AccDetail)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Deletes rows that still hold a positive, non-null ID matching no master row. The
                ' explicit IS NULL and >0 tests keep rows set to NULL above, and rows holding 0 or
                ' less, out of the delete.
                workComm.CommandText = "select Count(*) from AccWarehouseInfo where " &
                    "(not TotalID is null and TotalID>0 and not TotalID in (select id from AccTotal))" &
                    " OR (not ControlID is null and ControlID>0 and not ControlID in (select id from AccControl))" &
                    " OR (not DetailID1  is null and DetailID1>0 and not DetailID1 in (select id from AccDetail))" &
                    " OR (not DetailID2  is null and DetailID2>0 and not DetailID2 in (select id from AccDetail))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "delete AccWarehouseInfo where " &
                        "(not TotalID is null and TotalID>0 and not TotalID in (select id from AccTotal))" &
                        " OR (not ControlID is null and ControlID>0 and not ControlID in (select id from AccControl))" &
                        " OR (not DetailID1  is null and DetailID1>0 and not DetailID1 in (select id from AccDetail))" &
                        " OR (not DetailID2  is null and DetailID2>0 and not DetailID2 in (select id from AccDetail))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End If

                ' Doc items that reference a missing AccTotal ID get the row copied back from
                ' AccTotalTemp. IDENTITY_INSERT must be on to insert explicit IDs, and SQL Server
                ' allows it on for only one table per session, so it is turned off right after.
                ' select distinct * relies on AccTotalTemp having the columns of the insert list,
                ' in that order.
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where TotalID > 0 and not TotalID in (Select ID from AccTotal)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "SET IDENTITY_INSERT AccTotal ON"
                    workComm.ExecuteNonQuery()
                    workComm.CommandText = "Insert into AccTotal([ID],[Code],[Title],[Type],[CreditType],[Description],[CommitteRef]," &
                        "[Credit],[Debit],[UpdateDate],[Updater],[AttachPath],[TitleNoSpace]) select distinct * from AccTotalTemp where id in" &
                        " (select TotalID from AccDocItem WITH(NOLOCK) where TotalID > 0 and not TotalID in (Select ID from AccTotal))"
                    Dim sysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "SET IDENTITY_INSERT AccTotal OFF"
                    workComm.ExecuteNonQuery()
                End If

                ' Same restore for AccControl from AccControlTemp, with IDENTITY_INSERT switched
                ' on and off around the insert.
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where ControlID > 0 and not ControlID in (Select ID from AccControl)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "SET IDENTITY_INSERT AccControl ON"
                    workComm.ExecuteNonQuery()
                    workComm.CommandText = "Insert into AccControl([ID],[Code],[Title],[Type],[CreditType],[Description],[Credit],[Debit],[UpdateDate]," &
                            "[Updater],[Active],[AttachPath],[TitleNoSpace]) select distinct * from AccControlTemp where id in " &
                            "(select ControlID from AccDocItem WITH(NOLOCK) where ControlID > 0 and not ControlID in (Select ID from AccControl))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "SET IDENTITY_INSERT AccControl OFF"
                    workComm.ExecuteNonQuery()
                End If

                ' Same restore for AccDetail from AccDetailTemp for DetailID1. The DetailID2 step
                ' checks AccDetail again, so an ID needed by both columns is inserted once, by
                ' this step.
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where DetailID1 > 0 and not DetailID1 in (Select ID from AccDetail)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "SET IDENTITY_INSERT AccDetail ON"
                    workComm.ExecuteNonQuery()
                    workComm.CommandText = "Insert into AccDetail([ID],[Code],[Title],[Type],[CreditType],[Description],[Credit],[Debit]" &
                        ",[UpdateDate],[Updater],[Active],[AttachPath],[TitleNoSpace]) select distinct * from AccDetailTemp where id " &
                        "in (select DetailID1 from AccDocItem WITH(NOLOCK) where DetailID1 > 0 and not DetailID1 in (Select ID from AccDetail));"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "SET IDENTITY_INSERT AccDetail OFF"
                    workComm.ExecuteNonQuery()
                End If

                ' Restore of AccDetail rows referenced through DetailID2.
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where DetailID2 > 0 and not DetailID2 in (Select ID from AccDetail)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "SET IDENTITY_INSERT AccDetail ON"
                    workComm.ExecuteNonQuery()
                    workComm.CommandText = "Insert into AccDetail([ID],[Code],[Title],[Type],[CreditType],[Description],[Credit],[Debit]," &
                       "[UpdateDate],[Updater],[Active],[AttachPath],[TitleNoSpace]) select distinct * from AccDetailTemp where id in " &
                       "(select DetailID2 from AccDocItem WITH(NOLOCK) where DetailID2 > 0 and not DetailID2 in (Select ID from AccDetail))"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "SET IDENTITY_INSERT AccDetail OFF"
                    workComm.ExecuteNonQuery()
                End If
                '------------------------------------------------------------
                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where ControlID > 0 " & _
                    "and not 1000000*TotalID  + ControlID  in (select 1000000*TotalID+ControlID  from AccTotalControl) and TotalID in " & _
                    "(select id from AccTotal) and ControlID in (select id from AccControl)"
                ' Doc items whose TotalID/ControlID pair is missing from AccTotalControl, while
                ' both IDs exist, get the pair inserted. The pair is encoded as 1000000*TotalID +
                ' ControlID, so 3 and 42 give 3000042; this stays unique only while ControlID is
                ' below 1000000. The insert relies on AccTotalControl taking exactly these two
                ' values in this order.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "insert into AccTotalControl select distinct TotalID, ControlID" & _
                        " from AccDocItem WITH(NOLOCK) where ControlID  > 0 " & _
                        "and not 1000000*TotalID  + ControlID  in (select 1000000*TotalID+ControlID  from AccTotalControl) and TotalID in " & _
                        "(select id from AccTotal) and ControlID in (select id from AccControl)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where DetailID1 > 0 " & _
                    "and not 1000000*ControlID + DetailID1 in (select 1000000*ControlID+DetailID  from AccControlDetail) and ControlID in " & _
                    "(select id from AccControl) and DetailID1 in (select id from AccDetail)"
                ' Same pair insert for AccControlDetail from ControlID and DetailID1, with the
                ' same 1000000 encoding and the same limit on DetailID.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "insert into AccControlDetail select distinct ControlID,DetailID1 " & _
                        " from AccDocItem WITH(NOLOCK) where DetailID1 > 0 " & _
                        "and not 1000000*ControlID + DetailID1 in (select 1000000*ControlID+DetailID  from AccControlDetail) and ControlID in " & _
                        "(select id from AccControl) and DetailID1 in (select id from AccDetail)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(ID) from AccDocItem WITH(NOLOCK) where DetailID2 > 0 " & _
                    "and not 1000000*DetailID1+DetailID2 in (select 1000000*DetailID1+DetailID2  from AccDetailDetail)and DetailID1 in " & _
                    "(select id from AccDetail) and DetailID2 in (select id from AccDetail)"
                ' Same pair insert for AccDetailDetail from DetailID1 and DetailID2.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "insert into AccDetailDetail select distinct DetailID1,DetailID2" & _
                        " from AccDocItem WITH(NOLOCK) where DetailID2 > 0 " & _
                        "and not 1000000*DetailID1+DetailID2 in (select 1000000*DetailID1+DetailID2  from AccDetailDetail) and DetailID1 in " & _
                        "(select id from AccDetail) and DetailID2 in (select id from AccDetail)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If
                ' Checkpoint, reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors05: " & Now.ToLongDateString))

                workComm.CommandText = "select Count(ID) from Accdocitem where " & _
                    "(RelationTableID=0 and relationID>0 and (RelationTable in (3)) and Debit>0) OR " & _
                    "(relationID>0 and (RelationTable in (3))  and Debit>0 " & _
                    "and not (Debit+credit) in (select ChequeValue from AccChequeIn))"
                ' Counts doc items with RelationTable 3 and a positive Debit that either have
                ' RelationTableID 0 or whose Debit+Credit equals no ChequeValue in AccChequeIn.
                ' Only a list is shown; no data changes. These reads have no NOLOCK hint, so they
                ' take shared locks under the open transaction.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select Description from Accdocitem where " & _
                        "(RelationTableID=0 and relationID>0 and (RelationTable in (3)) and Debit>0) OR " & _
                        "(relationID>0 and (RelationTable in (3))  and Debit>0 " & _
                        "and not (Debit+credit) in (select ChequeValue from AccChequeIn))"
                    ' The descriptions are appended to the fixed message, one per line with a
                    ' marker, between the BLU tags, and the message is shown through
                    ' DorraTia.DalsaTor.Show.
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "اطلاعات مرتبط اسناد دریافتی بندهای سند به شرح ذیل موجود نیست." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، این بندها حذف و چک‌های مربوطه مجدد ثبت شود.</B>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ " & dataReader("Description")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Any '.' in BarnameSerial becomes '/'; the count decides only whether the update
                ' runs.
                workComm.CommandText = "select Count(*) from AccSellFactorTrucks where CHARINDEX('.',  BarnameSerial)>0"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "update AccSellFactorTrucks set BarnameSerial = REPLACE(BarnameSerial , '.', '/');"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                workComm.CommandText = "select Count(*) from(select Description" & _
                    "  from AccDocItem with(nolock) where RelationID>0 and RelationTable = 12 group by Description,RelationTableID " & _
                    "having COUNT(*)>2) t"
                ' The outer count gives the number of groups of more than two doc items sharing
                ' Description and RelationTableID under RelationTable 12; the list query shows
                ' their descriptions without changing them.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select Description , COUNT(*) " & _
                        "from AccDocItem with(nolock) where RelationID>0 and RelationTable = 12 " & _
                        " group by Description,RelationTableID having COUNT(*)>2"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، اسناد صورتحساب(های) خرید با شرح بند سند ذیل تکراری است." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، بندهای اضافی را حذف نمایید.</B>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ " & dataReader("Description")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                workComm.CommandText = "Select Count(*) from AccChequeIn with(nolock) " & _
                    "where DocItemID in (select DocItemID from AccChequeIn with(nolock) group by DocItemID having count(*)>1)"
                ' Incoming cheques that share a DocItemID with another cheque are listed by number
                ' and value; two cheques both on DocItemID 77 would both appear.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select ChequeNo, ChequeValue from AccChequeIn with(nolock) " & _
                        "where DocItemID in (select DocItemID from AccChequeIn with(nolock) group by DocItemID having count(*)>1)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، اسناد حسابداری چک‌های دریافتی به شرح ذیل دارای مشکل هم‌پوشانی هستند." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، چک‌ها و اسناد آنها را حذف و مجدد ثبت کنید.</B>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ چک شماره " & dataReader("ChequeNo") & " به مبلغ " & dataReader("ChequeValue")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' A factor whose positive WareOutID matches no warehouse row gets WareOutID 0.
                workComm.CommandText = "Select Count(*) from AccFactor with(nolock) where WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "UPDATE AccFactor SET WareOutID=0 where ID in (Select ID from AccFactor with(nolock) where WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock)))"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Lists factors not flagged FromWarehouse=1 whose WareOutID points at a warehouse
                ' row whose FromForm is not 1, showing the name FactorFormName gives their Type
                ' plus their number. Because the reset above ran first, only links to existing
                ' warehouse rows remain here, together with links to rows whose FromForm is not 1.
                workComm.CommandText = "Select Count(*) from AccFactor with(nolock) where FromWarehouse<>1 and WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=1)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select Number, Type  from AccFactor with(nolock) where FromWarehouse<>1 and WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=1)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، رسید/ حواله‌های صورتحساب‌های به شرح ذیل دارای مشکل هستند." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، رسید/ حواله‌های آن‌ها را مجدد تولید نمایید.</B>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= (vbCr & "◄ «" & FactorFormName(CType(dataReader("Type"), AccTypes.FactorType)) & "» شماره ") & dataReader("Number")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Sell factors whose WareOutID points at no FromForm 2 warehouse row are listed
                ' first and then reset to 0. The list has to be read before the update, because
                ' afterwards those rows no longer match the query.
                workComm.CommandText = "Select Count(*) from AccSellFactor with(nolock) where WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=2)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select Number, Type  from AccSellFactor with(nolock) where WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=2)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، رسید/حواله‌های سفارش‌های به شرح ذیل دارای مشکل هستند." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، رسید/حواله‌های آن‌ها را مجدد تولید نمایید.</B>" & _
                        "<RED>این پیغام یک بار نمایش داده می‌شود. لذا در صورت لزوم کپی بگیرید.</RED>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ «سفارش» شماره " & dataReader("Number")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                    workComm.CommandText = "UPDATE AccSellFactor SET WareOutID=0 where WareOutID>0 and not WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=2)"
                    Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(sysEx)
                    sum += workComm.ExecuteNonQuery()
                End If

                ' Factors linked to a FromForm 2 warehouse row are listed only.
                workComm.CommandText = "Select Count(*) from AccFactor with(nolock) where  FromWarehouse<>1 and WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=2)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select Number, Type  from AccFactor with(nolock) where  FromWarehouse<>1 and WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=2)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، رسید/حواله‌های صورتحساب‌های به شرح ذیل دارای مشکل هستند." & vbCr & _
                        "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، رسید/حواله‌های آن‌ها را مجدد تولید نمایید..</B>" & _
                        "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= (vbCr & "◄ «" & FactorFormName(CType(dataReader("Type"), AccTypes.FactorType)) & "» شماره ") & dataReader("Number")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Sell factors linked to a FromForm 1 warehouse row are listed only;
                ' FactorFormName receives the sell factor's Type here.
                workComm.CommandText = "Select Count(*) from AccSellFactor with(nolock) where WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=1)"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select Number, Type  from AccSellFactor with(nolock) where WareOutID in (select ID from AccWarehouse with(nolock) where FromForm=1)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، رسید/حواله‌های سفارش‌های به شرح ذیل دارای مشکل هستند." & vbCr & _
    "<B> خواهشمند است ضمن گزارش موضوع به پشتیبانی، رسید/حواله‌های آن‌ها را مجدد تولید نمایید..</B>" & _
    "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= (vbCr & "◄ «" & FactorFormName(CType(dataReader("Type"), AccTypes.FactorType)) & "» شماره ") & dataReader("Number")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Doc items with RelationTable 19, a positive Debit and an empty FormData are
                ' listed by description.
                workComm.CommandText = "select Count(*) from AccDocItem with(nolock) where debit>0 and RelationTable=19 and FormData = ''"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select Description from AccDocItem with(nolock) where debit>0 and RelationTable=19 and FormData = ''"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، سندهای دریافت/پرداخت نقدی به شرح ذیل دارای مشکل هستند." & vbCr & _
"<B> خواهشمند است آن‌ها را حذف و مجدد ثبت کنید و در صورت تکرار به پشتیبانی گزارش نمایید.</B>" & _
"<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ " & dataReader("Description")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Incoming cheques whose DocItemID is NULL or missing from AccDocItem are listed.
                ' The IS NULL test is needed because NOT IN skips NULLs, and this reads AccDocItem
                ' itself rather than the snapshot.
                workComm.CommandText = "select Count(*) From AccChequeIn with(nolock) Where DocItemID Is null or not DocItemID in (select id from AccDocItem with(nolock))"
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select ChequeNo , ChequeValue, Description From AccChequeIn with(nolock) Where DocItemID Is null or not DocItemID in (select id from AccDocItem with(nolock))"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، اسناد دریافتی زیر دارای مشکل هستند." & vbCr & _
"<B> خواهشمند است برای رفع آن‌ها به پشتیبانی گزارش نمایید.</B>" & _
"<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ شماره:" & dataReader("ChequeNo") & " مقدار:" & dataReader("ChequeValue")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' For outgoing cheques in the same state, the count is of AccChequeOut rows, but
                ' the list shows the numbers and values of their item-info rows, so one header can
                ' produce several lines.
                workComm.CommandText = "select Count(*) From AccChequeOut with(nolock) Where DocItemID Is null or not DocItemID in (select id from AccDocItem with(nolock)) "
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "Select ChequeNo , ChequeValue from AccChequeOutItemInfo with(nolock) where ChequeOutID in " & _
                        "(select id From AccChequeOut with(nolock) Where DocItemID Is null or not DocItemID in (select id from AccDocItem with(nolock)))"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، اسناد پرداختی زیر دارای مشکل هستند." & vbCr & _
"<B> خواهشمند است برای رفع آن‌ها به پشتیبانی گزارش نمایید.</B>" & _
"<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ شماره:" & dataReader("ChequeNo") & " مقدار:" & dataReader("ChequeValue")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Checkpoint, reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors05-2: " & Now.ToLongDateString))

                workComm.CommandText = "Select COUNT(*) from(select  RelationTableID from AccDocItem " & _
                    "where Description like N'% ف %' group by Description, RelationTableID, RelationTable having COUNT(*)>2) t"
                ' Lists groups of more than two doc items that share Description, RelationTableID
                ' and RelationTable among descriptions matching the LIKE pattern, with the size of
                ' each group.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select  Description, RelationTableID, RelationTable, COUNT(*) as Num from AccDocItem" & _
                        " where Description like N'% ف %' group by Description, RelationTableID, RelationTable having COUNT(*)>2"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "به نظر می‌رسد، اسناد سفارشات زیر دارای مشکل هستند." & vbCr & _
"<B> خواهشمند است آن‌ها را حذف و در صورت رفع نشدن مشکل، به پشتیبانی گزارش نمایید.</B>" & _
"<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & "◄ شرح بند:" & dataReader("Description") & " تعداد:" & dataReader("Num")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Checkpoint, reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors05-2: " & Now.ToLongDateString))

                workComm.CommandText = "select Count(*) from (select RelationTableID from AccDocItem with(nolock)" & _
                    " where LEFT(Description,4) in ('خريد','فروش') and RelationTable in (1,2) " & _
                    "group by RelationTableID having Count(*)>4) t"
                ' Counts RelationTableIDs having more than four doc items of RelationTable 1 or 2
                ' whose description starts with one of two fixed four-character words, and lists
                ' the description of the lowest-ID item in each such group.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select Description from AccDocItem with(nolock)" & _
                        " where id in (select min(ID) from AccDocItem with(nolock) where LEFT(Description,4) in ('خريد','فروش') and RelationTable in (1,2) " & _
                        " group by RelationTableID having Count(*)>4)"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = " اسناد سفارشات به شرح ذیل تکراری هستند." & vbCr & _
"<B> خواهشمند است آن‌ها را حذف و در صورت رفع نشدن مشکل، به پشتیبانی گزارش نمایید.</B>" & _
"<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & dataReader("Description")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Runs only while Caps Lock is on and Alt is held. It finds header/relation pairs
                ' whose items mix more than one RelationTable and lists every item description in
                ' those pairs. The pair is encoded as HeaderID*1000000+RelationID, so header 8
                ' with relation 15 gives 8000015.
                If My.Computer.Keyboard.CapsLock AndAlso My.Computer.Keyboard.AltKeyDown Then
                    workComm.CommandText = "Select COUNT(*) from " &
                    "(SELECT HeaderID, RelationID, COUNT(*) as Num, COUNT(distinct RelationTable) as numTable " &
                    "FROM AccDocItem WITH(NOLOCK) WHERE RelationID>0 group by headerID,RelationID having COUNT(distinct RelationTable)>1) t"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    If createdDocCount > 0 Then
                        workComm.CommandText = "SELECT Description FROM AccDocItem WITH(NOLOCK) " &
                        "WHERE HeaderID*1000000+RelationID in " &
                        "(SELECT HeaderID*1000000+RelationID FROM AccDocItem WITH(NOLOCK) " &
                        "WHERE RelationID>0 group by headerID,RelationID " &
                        "having COUNT(distinct RelationTable)>1)"
                        dataReader = workComm.ExecuteReader()
                        Dim message As String = " اسناد به شرح ذیل دارای مشکل وضعیت ارتباط با فرم هستند." & vbCr &
                        "<B> خواهشمند است برای رفع آن‌ها به پشتیبانی گزارش نمایید.</B>" & _
                        "<BLU>" & vbCr
                        While dataReader.Read()
                            message &= vbCr & dataReader("Description")
                        End While
                        message &= "</BLU>"
                        dataReader.Close()
                        DorraTia.DalsaTor.Show(message)
                    End If
                End If

                ' Removes duplicate AccTotalControl pairs one row at a time, highest ID first,
                ' with a round trip per row. The query returns that ID, or Nothing when no pair
                ' repeats, which CInt turns into 0 to end the loop. If pair (4, 9) has rows 30, 31
                ' and 35, the loop deletes 35, then 31, and stops once 30 stands alone.
                workComm.CommandText = "select top 1 ID from AccTotalControl" & _
                    " where TotalID*1000000+ControlID in (select TotalID*1000000+ControlID from AccTotalControl group by TotalID,ControlID having COUNT(ControlID)>1)" & _
                    " order by ID desc"
                createdDocCount = CInt(workComm.ExecuteScalar)
                While createdDocCount > 0
                    workComm.CommandText = "Delete AccTotalControl where ID in" & _
                        " (select top 1 ID from AccTotalControl" & _
                        " where TotalID*1000000+ControlID in (select TotalID*1000000+ControlID from AccTotalControl group by TotalID,ControlID having COUNT(ControlID)>1)" & _
                        " order by ID desc)"
                    ' The number in this log entry is the ID about to be deleted, not a count.
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "select top 1 ID from AccTotalControl" & _
                    " where TotalID*1000000+ControlID in (select TotalID*1000000+ControlID from AccTotalControl group by TotalID,ControlID having COUNT(ControlID)>1)" & _
                    " order by ID desc"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    ' Commits after each deleted row when a transaction is attached to the
                    ' command.
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End While
                ' Same one-row-at-a-time removal for AccControlDetail, keyed as
                ' ControlID*1000000+DetailID.
                workComm.CommandText = "select top 1 ID from AccControlDetail" & _
                    " where ControlID*1000000+DetailID in (select ControlID*1000000+DetailID from AccControlDetail group by ControlID,DetailID having COUNT(DetailID)>1)" & _
                    " order by ID desc"
                createdDocCount = CInt(workComm.ExecuteScalar)
                While createdDocCount > 0
                    workComm.CommandText = "Delete AccControlDetail where ID in" & _
                        " (select top 1 ID from AccControlDetail" & _
                        " where ControlID*1000000+DetailID in (select ControlID*1000000+DetailID from AccControlDetail group by ControlID,DetailID having COUNT(DetailID)>1)" & _
                        " order by ID desc)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "select top 1 ID from AccControlDetail" & _
                        " where ControlID*1000000+DetailID in (select ControlID*1000000+DetailID from AccControlDetail group by ControlID,DetailID having COUNT(DetailID)>1)" & _
                        " order by ID desc"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End While
                ' Same one-row-at-a-time removal for AccDetailDetail, keyed as
                ' DetailID1*1000000+DetailID2.
                workComm.CommandText = "select top 1 ID from AccDetailDetail" & _
                    " where DetailID1*1000000+DetailID2 in (select DetailID1*1000000+DetailID2 from AccDetailDetail group by DetailID1,DetailID2 having COUNT(DetailID2)>1)" & _
                    " order by ID desc"
                createdDocCount = CInt(workComm.ExecuteScalar)
                While createdDocCount > 0
                    workComm.CommandText = "Delete AccDetailDetail where ID in" & _
                        " (select top 1 ID from AccDetailDetail" & _
                        " where DetailID1*1000000+DetailID2 in (select DetailID1*1000000+DetailID2 from AccDetailDetail group by DetailID1,DetailID2 having COUNT(DetailID2)>1)" & _
                        " order by ID desc)"
                    Dim SysEx As New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                    ReportErrors(SysEx)
                    sum += workComm.ExecuteNonQuery()
                    workComm.CommandText = "select top 1 ID from AccDetailDetail" & _
                        " where DetailID1*1000000+DetailID2 in (select DetailID1*1000000+DetailID2 from AccDetailDetail group by DetailID1,DetailID2 having COUNT(DetailID2)>1)" & _
                        " order by ID desc"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                End While
                '-------------------------------------
                workComm.CommandText = "select COUNT(*) from AccChequeOutItemInfo WITH(nolock)" & _
                    " where not ChequeNo in (select Out.ChequeNo from AccChequeOutItemInfo Out WITH(nolock) inner join AccChequeInfo Info WITH(nolock) " & _
                    "on Out.ChequeNo  between Info.NoFrom and Info.NoTo)"
                ' Outgoing cheque numbers that fall in no AccChequeInfo range from NoFrom to NoTo
                ' are listed in order. With a single range of 100 to 149, cheque 160 is listed and
                ' cheque 120 is not.
                createdDocCount = CInt(workComm.ExecuteScalar)
                If createdDocCount > 0 Then
                    workComm.CommandText = "select ChequeNo from AccChequeOutItemInfo WITH(nolock)" & _
                        " where not ChequeNo in (select Out.ChequeNo from AccChequeOutItemInfo Out WITH(nolock) inner join AccChequeInfo Info WITH(nolock) " & _
                        "on Out.ChequeNo  between Info.NoFrom and Info.NoTo) order by ChequeNo"
                    dataReader = workComm.ExecuteReader()
                    Dim message As String = "چک‌های اسناد پرداختنی زیر در هیچ دسته چکی وجود ندارند." & vbCr & _
                    "لطفا با اضافه کردن دسته چک مربوطه از مشکلات آتی پیش‌گیری کنید." & vbCr & _
                    "<BLU>" & vbCr
                    While dataReader.Read()
                        message &= vbCr & dataReader("ChequeNo")
                    End While
                    message &= "</BLU>"
                    dataReader.Close()
                    DorraTia.DalsaTor.Show(message)
                End If

                ' Two more checkpoints, each reported only while Shift is held.
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors06: " & Now.ToLongDateString))
                If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors07: " & Now.ToLongDateString))
                '----------------------------------------------------------------------------
                If workComm.Connection.ServerVersion.StartsWith("1") Then
                    ' Runs only when ServerVersion starts with '1'. The batch returns 1 when
                    ' change data capture is on for this database and a service whose name
                    ' contains Agent reports status 4 (running). It returns 0 when capture is on
                    ' but no such service runs, and 2 when capture is off. Only 0 brings up the
                    ' warning, and a failure here is reported without ending the pass.
                    Try
                        workComm.CommandText = "if exists (SELECT * FROM sys.databases WHERE is_cdc_enabled = 1 and name = @DbName)" & vbCr &
                        vbTab & vbTab & "if exists (SELECT * FROM sys.dm_server_services dss WHERE status=4 and dss.[servicename] LIKE N'%Agent%')" & vbCr &
                        vbTab & vbTab & vbTab & "Select 1" & vbCr &
                        vbTab & vbTab & "else" & vbCr & vbTab & vbTab & "select 0" & vbCr &
                        vbTab & "else" & vbCr & _
                        vbTab & vbTab & "select 2"
                        ' @DbName was cleared after the lock query, so adding it again here does
                        ' not clash.
                        workComm.Parameters.AddWithValue("@DbName", workComm.Connection.Database)
                        createdDocCount = CInt(workComm.ExecuteScalar)
                        ' Cleared again so that later commands run without the parameter.
                        workComm.Parameters.Clear()
                        If createdDocCount = 0 Then DorraTia.DalsaTor.Show("برنامه SQL Server Agents" & vbCr &
                            "اجرا نشده است و در نتیجه سابقه تغییرات نگهداری نخواهند شد." & vbCr &
                            "برای رفع این مشکل با پشتیبانی ارتباط بگیرید.", "SQL Server Agents")
                    Catch ex As Exception
                        ReportErrors(ex)
                    End Try
                End If
                '----------------------------------------------------------------------------
                workComm.CommandText = "DROP TABLE #DocItem"
                ' Drops the snapshot table; it is created again on the next pass by the SELECT
                ' INTO above.
                workComm.ExecuteNonQuery()
                ' Commits the main transaction, disposes it and sets LockTrans to Nothing, so the
                ' later commit and the Finally rollback both skip it. A failed commit is reported
                ' and the pass carries on with the checks after this block.
                Try
                    LockTrans.Commit()
                    LockTrans.Dispose()
                    LockTrans = Nothing
                Catch ex As Exception
                    ReportErrors(ex, ex.Message)
                End Try
            Else
                ' Reached when Locked is non-zero; the report includes the lock count, the last
                ' command text and the date.
                ReportErrors(New Exception("CorrectErrors Return. Locked: " & Locked.ToString & workComm.CommandText & Now.ToLongDateString))
            End If

            ' These unit checks run whether or not the main block ran. When AllSameUnit is set and
            ' a configured unit is positive, each truck row or sell factor whose unit differs or
            ' is NULL takes that unit. The NULL test is needed because unit<>N is not true for
            ' NULL, and the configured value is written into the SQL text directly.
            If AppConfig.Company.SellFactor.AllSameUnit Then
                If AppConfig.Company.SellFactor.TruckUnit > 0 Then
                    workComm.CommandText = "Select Count(ID) from AccSellfactorTrucks WITH(NOLOCK) where unit<>" & AppConfig.Company.SellFactor.TruckUnit & " or Unit is null"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    If createdDocCount > 0 Then
                        workComm.CommandText = "UPDATE AccSellfactorTrucks SET Unit=" & AppConfig.Company.SellFactor.TruckUnit & " WHERE unit<>" & AppConfig.Company.SellFactor.TruckUnit & " or Unit is null"
                        Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                        ReportErrors(sysEx)
                        sum += workComm.ExecuteNonQuery()
                    End If
                End If
                If AppConfig.Company.SellFactor.Unit > 0 Then
                    workComm.CommandText = "Select Count(ID) from AccSellfactor WITH(NOLOCK) WHERE RequestUnit<>" & AppConfig.Company.SellFactor.Unit & " or RequestUnit is null"
                    createdDocCount = CInt(workComm.ExecuteScalar)
                    If createdDocCount > 0 Then
                        workComm.CommandText = "UPDATE AccSellfactor SET RequestUnit=" & AppConfig.Company.SellFactor.Unit & " WHERE RequestUnit<>" & AppConfig.Company.SellFactor.Unit & " or RequestUnit is null"
                        Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                        ReportErrors(sysEx)
                        sum += workComm.ExecuteNonQuery()
                    End If
                End If
            End If

            ' Lists the numbers of factors whose detail rows share a positive DocItemID with
            ' another factor. Detail rows are first reduced to distinct (DocItemID, FactorID)
            ' pairs, then any DocItemID tied to more than one factor marks its factors. If
            ' DocItemID 77 appears in details of factors 5 and 9, both are listed; two details of
            ' factor 5 alone on 77 are not.
            workComm.CommandText = "select COUNT(*) from AccFactor WITH(NOLOCK) where ID in " &
                "(select FactorID from AccFactorDetail WITH(NOLOCK) where DocItemID>0 and DocItemID in " &
                "(select DocItemID from (select DocItemID, FactorID from AccFactorDetail WITH(NOLOCK) group by " &
                "DocItemID, FactorID) t group by DocItemID having COUNT(*)> 1))"
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "به نظر میرسد، اسناد تولید شده فاکتورهای زیر دارای اشکال هستند." &
                    "<RED><B>"
                workComm.CommandText = "select Number from AccFactor WITH(NOLOCK) where ID in " &
                "(select FactorID from AccFactorDetail WITH(NOLOCK) where DocItemID>0 and DocItemID in " &
                "(select DocItemID from (select DocItemID, FactorID from AccFactorDetail WITH(NOLOCK) group by " &
                "DocItemID, FactorID) t group by DocItemID having COUNT(*)> 1))"
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("Number")
                End While
                dataReader.Close()
                Hint &= "</B></RED>" & vbCr &
                "<BLU>لطفا ابتدا اسناد حسابداری همه فاکتورهای فوق را حذف و سپس از ابتدا درج در سند کنید. در این مرحله به خطاهای احتمالی اهمیت ندهید. سپس مجدد وارد سیستم شوید. اگر مشکل رفع نشد به پشتیبانی اطلاع دهید.</BLU>"
                DorraTia.DalsaTor.Show(Hint, "سیستم فروش")
            End If

            ' Warehouse rows from form 1 with a negative FormID are listed as a label that the
            ' query builds from the number and the warehouse ID with LTRIM(STR(...)).
            workComm.CommandText = "select Count(*) from AccWarehouse WITH(NOLOCK) where FromForm=1 and FormID<0"
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "حواله‌های مربوط به صورتحساب فروش به شرح زیر بدون ارتباط با صورتحساب هستند." &
                    "<RED><B>"
                workComm.CommandText = "select LTRIM(STR(number))+'-(انبار'+LTRIM(STR(WarehouseID))+')' as WareNum from AccWarehouse WITH(NOLOCK) where FromForm=1 and FormID<0"
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("WareNum")
                End While
                dataReader.Close()
                Hint &= "</B></RED>" & vbCr &
                    "<BLU>" &
                    "لطفا ابتدا حواله‌های فوق را بررسی و حذف و مجدد تولید کنید. اگر مشکل رفع نشد یا این پیغام تکرار شد، به پشتیبانی اطلاع دهید.</BLU>"
                DorraTia.DalsaTor.Show(Hint, "سیستم فروش")
            End If

            ' Same listing for warehouse rows from form 2 with a negative FormID.
            workComm.CommandText = "select Count(*) from AccWarehouse WITH(NOLOCK) where FromForm=2 and FormID<0"
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "حواله‌های مربوط به سفارشات به شرح زیر بدون ارتباط با سفارش هستند." & _
                    "<RED><B>"
                workComm.CommandText = "select LTRIM(STR(number))+'-(انبار'+LTRIM(STR(WarehouseID))+')' as WareNum from AccWarehouse WITH(NOLOCK) where FromForm=2 and FormID<0"
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("WareNum")
                End While
                dataReader.Close()
                Hint &= "</B></RED>" & vbCr &
                    "<BLU>" &
                    "لطفا ابتدا حواله‌های فوق را بررسی و حذف و مجدد تولید کنید. اگر مشکل رفع نشد یا این پیغام تکرار شد، به پشتیبانی اطلاع دهید.</BLU>"
                DorraTia.DalsaTor.Show(Hint, "سیستم فروش")
            End If

            ' Factors of type SellerDetail are listed, then converted to BuyerStockIn. The list is
            ' read first, because after the update those rows no longer match the query.
            workComm.CommandText = "select COUNT(*) from AccFactor WITH(NOLOCK) where Type=" & AccTypes.FactorType.SellerDetail
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "صورتحساب‌های تولید شده از سفارشات به شماره‌های زیر، ممکنه تکراری باشند یا سریال نباشند." &
                    vbCr & "<RED><B>توجه: این پیغام تکرار نخواهد شد. لطفا شماره‌ها را یادداشت نمایید."
                workComm.CommandText = "select Number from AccFactor WITH(NOLOCK) where Type=" & AccTypes.FactorType.SellerDetail
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("Number")
                End While
                dataReader.Close()

                workComm.CommandText = "Update AccFactor SET Type=" & AccTypes.FactorType.BuyerStockIn & " where Type=" & AccTypes.FactorType.SellerDetail
                Dim sysEx As EvaluateException = New EvaluateException("Auto Correct:" & createdDocCount.ToString & " Items - " & workComm.CommandText)
                ReportErrors(sysEx)
                sum += workComm.ExecuteNonQuery()

                Hint &= "</B></RED>" & vbCr & vbCr &
                    "<BLU>در صورت تکرار این پیغام به پشتیبانی اطلاع دهید.</BLU>"
                DorraTia.DalsaTor.Show(Hint, "سیستم فروش")
            End If

            ' Lists receipts (InOROut 0) from form 2 that no sell factor or truck row references
            ' through WareInID; the >0 filters keep zeros out of the UNION list. The dialog
            ' defaults to No. Deletion happens only on Yes while Ctrl and Shift are both held at
            ' that moment: details go first, then the receipts, followed by a commit and a message
            ' with the number removed.
            workComm.CommandText = "select Count(*) from AccWarehouse with(nolock) where " &
                "not id in (select WareInID as WareID from AccSellFactor with(nolock) where WareInID>0 union " &
                "select WareInID as WareID from AccSellFactorTrucks with(nolock) where WareInID>0) and " &
                "FromForm = 2 and InOROut=0"
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "رسید‌های تولید شده از سفارشات به شرح زیر تکراری هستند." & _
                    vbCr & "آن‌ها را بررسی و در صورت تکراری نبودن با پشتیبانی ارتباط بگیرید." & vbCr & _
                    "<RED>" & "جهت حذف گروهی آن‌ها، کلیدهای Ctrl و Shift را نگه داشته و این پیغام را تایید کنید.</RED> " & _
                    "برای این منظور نباید دیگران در حال ثبت رسید/حواله باشند."
                workComm.CommandText = "select distinct Number, WarehouseID from AccWarehouse with(nolock) where " &
                "not id in (select WareInID as WareID from AccSellFactor with(nolock) where WareInID>0 union " &
                "select WareInID as WareID from AccSellFactorTrucks with(nolock) where WareInID>0) and " &
                "FromForm = 2 and InOROut=0"
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("Number") & " انبار " & dataReader("WarehouseID")
                End While
                dataReader.Close()
                Dim showMessage As DialogResult = DorraTia.DalsaTor.Show(Hint, "سفارشات و انبار", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                If showMessage = DialogResult.Yes Then
                    If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
                        Try
                            workComm.CommandText = "Delete from AccWarehouseDetails where WarehouseID in " &
                                "(select distinct ID from AccWarehouse with(nolock) where " &
                                "not id in (select WareInID as WareID from AccSellFactor with(nolock) where WareInID>0 union " &
                                "select WareInID as WareID from AccSellFactorTrucks with(nolock) where WareInID>0) and " &
                                "FromForm = 2 and InOROut=0)"
                            Dim SysEx As New EvaluateException(workComm.CommandText)
                            ReportErrors(SysEx)
                            sum += workComm.ExecuteNonQuery()
                            workComm.CommandText = "Delete from AccWarehouse where " &
                                "not id in (select WareInID as WareID from AccSellFactor with(nolock) where WareInID>0 union " &
                                "select WareInID as WareID from AccSellFactorTrucks with(nolock) where WareInID>0) and " &
                                "FromForm = 2 and InOROut=0"
                            SysEx = New EvaluateException(workComm.CommandText)
                            ReportErrors(SysEx)
                            ' createdDocCount now holds the receipts actually deleted, which is
                            ' the figure shown to the user, while sum also includes the detail
                            ' rows.
                            createdDocCount = workComm.ExecuteNonQuery()
                            sum += createdDocCount
                            If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                            DorraTia.DalsaTor.Show("تعداد «" & createdDocCount.ToString & "» رسید حذف شد.")
                        Catch ex As Exception
                            ' A failure in the optional delete is reported and shown, and the pass
                            ' continues with the next check.
                            ReportErrors(ex)
                            DorraTia.azExceptionShow.Show(ex, ex.Message, "عملیات آغازین")
                        End Try
                    End If
                End If
            End If

            ' Same check and optional two-step delete for issued notes (InOROut 1), matched
            ' against WareOutID.
            workComm.CommandText = "select Count(*) from AccWarehouse with(nolock) where " &
            "not id in (select WareOutID as WareID from AccSellFactor with(nolock) where WareOutID>0 union " &
            "select WareOutID as WareID from AccSellFactorTrucks with(nolock) where WareOutID>0) and " &
            "FromForm = 2 and InOROut=1"
            createdDocCount = CInt(workComm.ExecuteScalar)
            If createdDocCount > 0 Then
                Dim Hint As String = "حواله‌های تولید شده از سفارشات به شرح زیر تکراری هستند." & _
                    vbCr & "آن‌ها را بررسی و در صورت تکراری نبودن با پشتیبانی ارتباط بگیرید." & vbCr & _
                    "<RED>" & "جهت حذف گروهی آن‌ها، کلیدهای Ctrl و Shift را نگه داشته و این پیغام را تایید کنید.</RED>."
                workComm.CommandText = "select distinct Number, WarehouseID from AccWarehouse with(nolock) where " &
                "not id in (select WareOutID as WareID from AccSellFactor with(nolock) where " &
                "WareOutID>0 union select WareOutID as WareID from AccSellFactorTrucks with(nolock) where " &
                "WareOutID>0) and FromForm = 2 and InOROut=1"
                dataReader = workComm.ExecuteReader()
                While dataReader.Read()
                    Hint &= vbCrLf & dataReader("Number") & " انبار " & dataReader("WarehouseID")
                End While
                dataReader.Close()
                Dim showMessage As DialogResult = DorraTia.DalsaTor.Show(Hint, "سفارشات و انبار", MessageBoxButtons.YesNo, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                If showMessage = DialogResult.Yes Then
                    If My.Computer.Keyboard.ShiftKeyDown AndAlso My.Computer.Keyboard.CtrlKeyDown Then
                        Try
                            workComm.CommandText = "Delete from AccWarehouseDetails where WarehouseID in " &
                            "(select distinct ID from AccWarehouse with(nolock) where " &
                            "not id in (select WareOutID as WareID from AccSellFactor with(nolock) where " &
                            "WareOutID>0 union select WareOutID as WareID from AccSellFactorTrucks with(nolock) where " &
                            "WareOutID>0) and FromForm = 2 and InOROut=1)"
                            Dim SysEx As New EvaluateException(workComm.CommandText)
                            ReportErrors(SysEx)
                            sum += workComm.ExecuteNonQuery()
                            workComm.CommandText = "Delete from AccWarehouse where" &
                            " not id in (select WareOutID as WareID from AccSellFactor with(nolock) where " &
                            "WareOutID>0 union select WareOutID as WareID from AccSellFactorTrucks with(nolock) where " &
                            "WareOutID>0) and FromForm = 2 and InOROut=1"
                            SysEx = New EvaluateException(workComm.CommandText)
                            ReportErrors(SysEx)
                            createdDocCount = workComm.ExecuteNonQuery()
                            sum += createdDocCount
                            If workComm.Transaction IsNot Nothing Then workComm.Transaction.Commit()
                            DorraTia.DalsaTor.Show("تعداد «" & createdDocCount.ToString & "» حواله حذف شد.")
                        Catch ex As Exception
                            ReportErrors(ex)
                            DorraTia.azExceptionShow.Show(ex, ex.Message, "عملیات آغازین")
                        End Try
                    End If
                End If
            End If

            ' When the stored AllSameUnit setting is the string 'False', UnitMultiply is forced to
            ' '1'. ExecuteScalar returns an Object and the comparison is late-bound; a missing row
            ' yields Nothing, which compares as an empty string, so nothing changes in that case.
            workComm.CommandText = "select TheValue from AppSetting where Name = 'Company.SellFactor.AllSameUnit'"
            If workComm.ExecuteScalar = "False" Then
                workComm.CommandText = "SELECT TheValue FROM dbo.AppSetting WHERE Name = 'Company.SellFactor.UnitMultiply'"
                If workComm.ExecuteScalar <> "1" Then
                    workComm.CommandText = "update AppSetting set TheValue='1' WHERE Name = 'Company.SellFactor.UnitMultiply'"
                    workComm.ExecuteNonQuery()
                End If
            End If

            If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors06: " & Now.ToLongDateString))
            ' On the path where the main block was skipped, this commits the duplicate and title
            ' fixes that are still pending; it is skipped once LockTrans is Nothing or its
            ' Connection is gone.
            If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then LockTrans.Commit()
            ' The total is written to SecLog, as a warning in the debug section, only when some
            ' rows changed.
            If sum > 0 Then SecLog.SaveLog("Automatic Correction of " & sum & " Records!",
                                           SecLog.JournalSectioID.jdDebug, SecLog.JournalType.jtWarning)
            If My.Computer.Keyboard.ShiftKeyDown Then ReportErrors(New Exception("CorrectErrors08: " & Now.ToLongDateString))
        Catch ex As SqlException
            ' SQL errors are reported, errors 3728 and 3902 are not shown to the user, and the
            ' transaction is then rolled back and cleared.
            ReportErrors(ex)
            If ex.Number <> 3728 AndAlso ex.Number <> 3902 Then DorraTia.azExceptionShow.Show(ex, "AutoCorrect")
            If LockTrans IsNot Nothing Then LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
        Catch ex As Exception
            ' Other failures are reported and shown, and the transaction is rolled back only if it
            ' is still live.
            ReportErrors(ex)
            DorraTia.azExceptionShow.Show(ex, ex.Message, "عملیات آغازین")
            If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then
                LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            End If
        Finally
            ' Rolls back anything still pending when the Try ends, so no path leaves an open
            ' transaction on the shared field.
            If LockTrans IsNot Nothing AndAlso LockTrans.Connection IsNot Nothing Then
                LockTrans.Rollback() : LockTrans.Dispose() : LockTrans = Nothing
            End If
        End Try
        ' sum is returned even after an error; it adds up the row counts the statements reported,
        ' including rows that a rollback later undid.
        Return sum
    End Function

End Class
