' Maintains accounting documents in bulk: it deletes a range of documents by number, combines
' documents by ID or by date, moves items into another document, shifts document numbers, lists a
' document's item IDs, and loads counterpart rows for a report table. Most shared methods use
' SharedData.MainConnection. They open it only if it is closed and close it only if they opened
' it, so a caller that already holds it open keeps it open. DeleteDocs is the only method here
' that wraps its statements in its own transaction. The other database work is handed to stored
' procedures.
Imports System.Data.SqlClient

Imports AccWin.AccTools
Imports AccWinData
Imports DorraTia
Imports System.Runtime.Remoting.Messaging
Imports ShamsiDate

Partial Public Class Document
    Implements IDisposable

    ''' <summary>
    ''' Values run from 0 through 21 and then jump to 30 and 31, so code that iterates or
    ''' range-checks these values cannot assume they are contiguous.
    ''' </summary>
    Public Enum RelatedObjectType
        None = 0
        SellFactor = 1
        SellFactorTrucks = 2
        ChequeIn = 3
        ChequeInCash = 4
        ChequeInReturn = 5
        ChequeOut = 6
        ChequeOutCash = 7
        ChequeOutReturn = 8
        Warehouse = 9
        WarehouseBreif = 10
        ChequeFree = 11
        Factor = 12
        FactorBreif = 13
        POS = 14
        POSDetail = 15
        WarehouseTakhfif = 16
        WarehouseHaml = 17
        Chikcen = 18
        Cash = 19
        Paya = 20
        SellFactorMain = 21
        WarehouseMaliat = 30
        WarehouseAvarez = 31
    End Enum

    ''' <summary>
    ''' Runs SP_DeleteDocDetailFromHeader on the caller's command, so it uses whatever connection
    ''' and transaction that command already carries. A Nothing HeaderID does nothing. Parameters
    ''' are added rather than replaced, so the command passed in should not already hold parameters
    ''' with these names.
    ''' </summary>
    Private Shared Sub DeleteDocDetails(ByVal comm As SqlClient.SqlCommand, ByVal HeaderID As Long?, Optional ByVal where As String = "", Optional ByVal DeleteChekDocItem As Boolean = True, Optional ByVal JustNoneComplate As Boolean = False)
        If HeaderID Is Nothing Then
            Exit Sub
        End If
        comm.Parameters.Add("@HeaderID", SqlDbType.BigInt).Value = HeaderID
        comm.CommandType = CommandType.StoredProcedure
        comm.CommandText = "SP_DeleteDocDetailFromHeader"
        ' The parameter has a size of 500, so a longer filter string is cut to that length when it
        ' is sent.
        comm.Parameters.Add("@where", SqlDbType.VarChar, 500).Value = where
        comm.Parameters.Add("@DeleteChekDocItem", SqlDbType.Bit).Value = DeleteChekDocItem
        comm.Parameters.Add("@JustNoneComplate", SqlDbType.Bit).Value = JustNoneComplate

        comm.ExecuteNonQuery()
    End Sub


    ''' <summary>
    ''' Deletes every document whose number lies between NumFrom and NumTo, both ends included. Rows
    ''' in the cheque, factor, warehouse, chicken and POS tables that point at the doomed items are
    ''' first unlinked by setting their item and relation IDs to 0. Free cheques are deleted
    ''' instead. Items are removed next and headers last. It returns the number of headers removed,
    ''' or 0 after a caught error.
    ''' </summary>
    Public Shared Function DeleteDocs(ByVal NumFrom As Int64, ByVal NumTo As Int64) As Integer
        SecLog.SaveLog(String.Format("Document Shared DeleteDocs Num {0} to {1}", NumFrom, NumTo))
        Using Comm As New SqlClient.SqlCommand("", SharedData.MainConnection)
            Dim ConnOpened As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            ' Each of the roughly twenty statements below joins this one transaction, so a failure
            ' in any of them rolls back the whole deletion.
            Dim SqlTrans As SqlClient.SqlTransaction = SharedData.MainConnection.BeginTransaction(IsolationLevel.ReadCommitted)
            Comm.Transaction = SqlTrans
            Try
                ' The ID>0 and id>0 filters leave rows with non-positive IDs untouched. For
                ' example, NumFrom 10 and NumTo 12 covers the headers numbered 10, 11 and 12.
                Dim Where = String.Format("where ID>0 AND HeaderID in (Select ID from AccDocHeader where number BETWEEN {0} AND {1})", NumFrom, NumTo)
                ' This text is embedded as a subquery in each statement, so it is evaluated again
                ' every time, always against items that have not yet been deleted.
                Dim selectCommand As String = String.Format("Select ID From AccDocitem with(nolock) {0}", Where)
                Comm.CommandText = String.Format("Delete AccChequeFree where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccChequeIn set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccChequeIn set CashDocItemID=0, CashItemRelationID=0 where CashDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccChequeIn set ReturnDocItemID=0, ReturnItemRelationID=0 where ReturnDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()

                Comm.CommandText = String.Format("Update AccChequeout set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccChequeOutItemInfo set CashDocItemID=0, CashDocItemRelationID=0 where CashDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccChequeOutItemInfo set ReturnDocItemID=0, ReturnItemRelationID=0 where ReturnDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                ' Attachments are keyed by header rather than by item, so this statement filters
                ' on the header numbers directly.
                Comm.CommandText = String.Format("Delete AccDocAttach where DocHeaderID in (Select ID from AccDocHeader where number BETWEEN {0} AND {1})", NumFrom, NumTo)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccFactorDetail set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccSellFactor set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccSellFactorTrucks set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccWarehouse set HamlDocItemID=0 where HamlDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccWarehouse set TakhfifDocItemID=0 where TakhfifDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccWarehouse set MaliatDocItemID=0 where MaliatDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccWarehouse set AvarezDocItemID=0 where AvarezDocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update AccWarehouseDetails set DocItemID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()

                Comm.CommandText = String.Format("Update Chicken set DocItemID=0, DocItemRelationID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update POSCash Set DocItemID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()
                Comm.CommandText = String.Format("Update POSMain Set DocItemID=0 where DocItemID in ({0})", selectCommand)
                Comm.ExecuteNonQuery()

                ' Items are deleted only after every referencing row above has been cleared or
                ' deleted.
                Comm.CommandText = String.Format("Delete AccDocitem {0}", Where)
                Comm.ExecuteNonQuery()

                ' The count is taken inside the transaction before the delete and uses the same
                ' filter, so it equals the number of headers the next statement removes.
                Comm.CommandText = String.Format("Select Count(ID) FROM AccDocHeader with(nolock) where id>0 AND number BETWEEN {0} AND {1}", NumFrom, NumTo)
                Dim RecordCount As Integer = Comm.ExecuteScalar()

                Comm.CommandText = String.Format("Delete AccDocHeader where id>0 AND number BETWEEN {0} AND {1}", NumFrom, NumTo)
                Comm.ExecuteNonQuery()
                SqlTrans.Commit()
                Return RecordCount
            Catch ex As Exception
                SqlTrans.Rollback()
                ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "حذف گروهی اسناد", ex.Message)
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
        ' This line is reached only after a caught exception, because the success path returns
        ' inside the Try. The function then ends with the Integer default of 0.
        SecLog.SaveLog(String.Format("Document Shared DeleteDocs END Num {0} to {1}", NumFrom, NumTo))
    End Function

    ''' <summary>
    ''' Calls the CombineDocs procedure with the two header IDs and converts its scalar result to
    ''' Integer. There is no Catch, so errors reach the caller after the connection is restored to
    ''' its earlier state.
    ''' </summary>
    Public Shared Function CombineDocs(ByVal IDFrom As Int64, ByVal IDTo As Int64) As Integer
        SecLog.SaveLog("Document Shared CombineDocs ID " & IDFrom & " Into ID " & IDTo)
        Using Comm As New SqlClient.SqlCommand("CombineDocs", SharedData.MainConnection)
            Dim ConnOpened As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            Try
                Comm.CommandType = CommandType.StoredProcedure
                Comm.Parameters.Add("@IDFrom", SqlDbType.BigInt)
                Comm.Parameters("@IDFrom").Value = IDFrom
                Comm.Parameters.Add("@IDTo", SqlDbType.BigInt)
                Comm.Parameters("@IDTo").Value = IDTo
                Return Comm.ExecuteScalar
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The date-based variant calls CombineDocsByDate. Errors are reported and shown here instead
    ''' of being thrown, and in that case 0 is returned. On success the procedure's scalar is
    ''' returned, and the END log line is skipped.
    ''' </summary>
    Public Shared Function CombineDocs(ByVal DateInto As DateTime, ByVal DateUntil As DateTime) As Integer
        SecLog.SaveLog("Document Shared CombineDocs DateInto " & DateInto.ToString("yyyy/MM/dd") & " DateUntil " & DateUntil.ToString("yyyy/MM/dd"))
        Using Comm As New SqlClient.SqlCommand("CombineDocsByDate", SharedData.MainConnection)
            Dim ConnOpened As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            Try
                Comm.CommandType = CommandType.StoredProcedure
                ' ConnectionTimeout is the connection's login timeout in seconds. It is reused as
                ' the command timeout because combining by date can run long.
                Comm.CommandTimeout = SharedData.MainConnection.ConnectionTimeout()
                Comm.Parameters.Add("@DateInto", SqlDbType.DateTime)
                Comm.Parameters("@DateInto").Value = DateInto
                Comm.Parameters.Add("@DateUntil", SqlDbType.DateTime)
                Comm.Parameters("@DateUntil").Value = DateUntil
                Return Comm.ExecuteScalar
            Catch ex As Exception
                ReportErrors(ex, "", True)
                azExceptionShow.Show(ex, "ترکیب اسناد", ex.Message)
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
        SecLog.SaveLog("Document Shared CombineDocs END DateInto " & DateInto.ToString("yyyy/MM/dd") & " DateUntil " & DateUntil.ToString("yyyy/MM/dd"))
        Return 0
    End Function

    ''' <summary>
    ''' Passes the comma-separated ID text and both numbers to the MoveDocItems procedure and
    ''' returns its raw scalar untyped. DocIDs is not modified here.
    ''' </summary>
    Public Shared Function MoveDocItems(ByRef DocIDs As String, ByVal MaxRelationID As Integer, ByVal IDTo As Long) As Object
        SecLog.SaveLog("Document Shared MoveDocItems IDs " & DocIDs & " Into DocID " & IDTo)
        Using Comm As New SqlClient.SqlCommand("MoveDocItems", SharedData.MainConnection)
            Dim ConnOpened As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            Try
                Comm.CommandType = CommandType.StoredProcedure
                ' No size is given, so SqlClient infers the parameter size from the length of the
                ' string.
                Comm.Parameters.Add("@DocIDs", SqlDbType.VarChar)
                Comm.Parameters("@DocIDs").Value = DocIDs
                Comm.Parameters.Add("@MaxRelationID", SqlDbType.Int)
                Comm.Parameters("@MaxRelationID").Value = MaxRelationID
                Comm.Parameters.Add("@IDTo", SqlDbType.BigInt)
                Comm.Parameters("@IDTo").Value = IDTo
                Return Comm.ExecuteScalar
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Finds the longest run of consecutive IDs in a comma-separated list, returns it through
    ''' IDFrom and IDTo, and cuts it out of IDs. Lists shorter than 500 characters, and lists
    ''' containing any piece that does not parse (an empty piece left by a trailing comma, for
    ''' example), return False. Otherwise it returns True, even when no run qualifies. In that case
    ''' IDs is unchanged and IDFrom and IDTo hold whatever the scan ended with.
    ''' </summary>
    Public Shared Function GetIDRange(ByRef IDs As String, ByRef IDFrom As Int64, ByRef IDTo As Int64) As Boolean
        If IDs.Length < 500 Then
            Return False
        End If
        IDFrom = 0
        IDTo = 0
        Dim sp() As String = IDs.Split(",")
        Dim lastID As Int64
        Dim RangeCount As Integer = 0
        Dim MaxRangeCount As Integer = 0
        Dim MaxRangeIDFrom As Int64 = 0
        Dim MaxRangeIDTo As Int64 = 0
        For Each s As String In sp
            If Not Int64.TryParse(s, lastID) Then
                Return False
            End If
            ' A value of 0 means that no run has started yet, so an ID of 0 in the list behaves
            ' like a reset.
            If IDFrom = 0 Then
                IDFrom = lastID
            ElseIf IDTo = 0 Then
                If IDFrom + 1 = lastID Then
                    IDTo = lastID
                Else
                    IDFrom = lastID
                End If
            Else
                ' A run is measured only when a later ID breaks it, so the run that ends the list
                ' is never considered. For example, "5,6,7,9" starts at 5, extends to 7, then 9
                ' breaks the run: range 5..7 is recorded with a count of 2, and scanning restarts
                ' at 9.
                If IDTo + 1 = lastID Then
                    IDTo = lastID
                Else
                    If MaxRangeCount < IDTo - IDFrom Then
                        MaxRangeIDFrom = IDFrom
                        MaxRangeIDTo = IDTo
                        MaxRangeCount = IDTo - IDFrom
                        RangeCount += MaxRangeCount
                    End If
                    IDFrom = lastID
                    IDTo = 0
                End If
            End If
        Next
        Dim Req As String = String.Empty
        ' The count is IDTo minus IDFrom, so a run needs at least 22 consecutive IDs to pass. For
        ' example, the run 100..130 has a count of 30 and builds the text "100,101,...,130,".
        If MaxRangeCount > 20 Then
            IDFrom = MaxRangeIDFrom
            IDTo = MaxRangeIDTo
            For i As Int64 = IDFrom To IDTo
                Req &= i.ToString & ","
            Next
        End If
        If Req.Length > 0 Then
            ' The removal is a plain text replace. It works because a recorded run is always
            ' followed by the comma before the ID that broke it.
            IDs = IDs.Replace(Req, "")
        End If
        Return True
    End Function

    Friend Function GetItemIDs(ByVal headerID As Long, ByVal relationID As Integer) As String
        If headerID <= 0 OrElse relationID <= 0 Then
            Return "-1"
        End If
        Using Comm As New SqlCommand("Declare @listStr VARCHAR(MAX)
Select @listStr = COALESCE(@listStr+',' ,'') + LTRIM(Str(ID)) FROM AccDocItem with(nolock) where Headerid=" & headerID & " And relationid=" & relationID & "
Select @listStr", myConnection)
            Comm.CommandTimeout = Comm.Connection.ConnectionTimeout
            ' When OpenConn returns True, the command joins LockTrans. CloseConn runs in every
            ' case.
            If OpenConn() Then
                Comm.Transaction = LockTrans
            End If
            Try
                Dim Result As Object = Comm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return "-1"
                End If
                Return Result
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Runs the FillOtherArticle procedure for one item and appends every returned row to dt. The
    ''' rows are loaded into a throwaway table first, and ImportRow then copies them across.
    ''' </summary>
    Friend Sub FillOtherArticle(ByVal DocItemID As Int64, ByVal dt As dsReports.AccDocumentGoodsDataTable)
        Using Comm As New SqlClient.SqlCommand("FillOtherArticle", SharedData.MainConnection)
            Dim ConnOpened As Boolean = False
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            Try
                Comm.CommandType = CommandType.StoredProcedure
                Comm.Parameters.Add("@BaseID", SqlDbType.BigInt)
                Comm.Parameters("@BaseID").Value = DocItemID
                Using dtchild As New dsReports.AccDocumentGoodsDataTable
                    dtchild.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
                    For Each Row As dsReports.AccDocumentGoodsRow In dtchild
                        dt.ImportRow(Row)
                    Next
                End Using
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Looks up counterpart rows for each row of dt by calling the single-item overload, which
    ''' collects them in dtLocal. It compares the row count before and after each call to find rows
    ''' that got nothing. New rows are added to dt only after the loop, because changing a DataTable
    ''' while enumerating its rows throws. It returns the number of rows added.
    ''' </summary>
    Friend Function FillOtherArticle(ByVal dt As dsReports.AccDocumentGoodsDataTable) As Integer
        Dim NotFoundCount As Integer = 0
        WaitMessage.Show("در حال جستجوی بندهای مقابل", "")
        Dim RowCountBefore As Integer
        Using dtLocal As New dsReports.AccDocumentGoodsDataTable
            For Each Row As dsReports.AccDocumentGoodsRow In dt
                RowCountBefore = dtLocal.Rows.Count
                FillOtherArticle(Row.ItemID, dtLocal)
                If RowCountBefore = dtLocal.Rows.Count Then
                    NotFoundCount += 1
                    ' Rows that found no counterpart are painted orange, and the message then
                    ' reports how many there were. For example, with three rows where only the
                    ' second finds nothing, the count is 1.
                    Row.BackColor = Color.Orange.ToArgb
                End If
            Next
            WaitMessage.Hide()
            If NotFoundCount > 0 Then
                DalsaTor.Show("بند مقابل «" & NotFoundCount & "» ردیف یافت نشد که با رنگ زمینه نارنجی مشخص شده‌اند.")
            End If
            WaitMessage.Show("در حال نمایش اطلاعات", "")
            For Each Row As dsReports.AccDocumentGoodsRow In dtLocal
                dt.ImportRow(Row)
            Next
            WaitMessage.Hide()
            Return dtLocal.Count
        End Using
    End Function

    ''' <summary>
    ''' Adds NumInc to the number of every header whose number is NumStart or higher. It returns the
    ''' affected-row count halved with CInt, which rounds halves to even: 7 becomes 4 (from 3.5),
    ''' and 5 becomes 2 (from 2.5).
    ''' </summary>
    Public Shared Function IncreaseDocNumbers(ByVal NumStart As Decimal, ByVal NumInc As Decimal, ByVal UserNumerAsNumber As Boolean) As Integer
        SecLog.SaveLog("Document IncreaseDocNumbers")
        Using comm As New SqlCommand("", SharedData.MainConnection)
            If UserNumerAsNumber Then
                ' In an UPDATE statement, every right-hand expression sees the values from before
                ' the update, so UserNumber receives the old Number plus NumInc, which equals the
                ' new Number.
                comm.CommandText = "update AccDocHeader set Number=Number+" & NumInc & ", UserNumber=Number+" & NumInc & " where Number >= " & NumStart
            Else
                comm.CommandText = "update AccDocHeader set Number=Number+" & NumInc & " where Number >= " & NumStart
            End If
            Dim ConnOpened As Boolean = False
            comm.CommandTimeout = comm.Connection.ConnectionTimeout
            If SharedData.MainConnection.State = ConnectionState.Closed Then
                SharedData.MainConnection.Open()
                ConnOpened = True
            End If
            Try
                Dim Result As Object = comm.ExecuteNonQuery
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return 0
                End If
                Return CInt(CInt(Result) / 2)
            Finally
                If ConnOpened = True Then SharedData.MainConnection.Close()
            End Try
        End Using
    End Function
End Class
