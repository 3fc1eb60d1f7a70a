' Reads accounting document data for the Document class. Loaders fill a caller-supplied dsDoc with
' a record plus the document items, headers and attachments tied to it, UpdateMain writes header
' changes back, and the scalar getters return first, last, count or lookup values. Each read
' builds a SqlCommand on myConnection and enlists it in LockTrans whenever OpenConn returns True.
' CloseConn sits in a Finally block, so it runs even when a query throws. Every SELECT uses
' WITH(NOLOCK), so results can include uncommitted rows from other sessions, and the scalar
' getters turn a missing or NULL result into a per-method sentinel.
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools.Common.ErrorHandler
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports AccWin.AccTools.DB
Imports AccWinData
Imports AccWin.AccTools.Common
Imports AccWin.AccTools.SecLog
Imports AccWin.My.Resources
Imports AccWin.Tools

Partial Public Class Document
    Implements IDisposable

    ''' <summary>
    ''' Wraps the Sub overload with a fresh dsDoc, so the returned row lives in its own new dataset
    ''' together with its header and attachments. When several items carry the same table reference,
    ''' the first loaded row is returned, and Nothing comes back when none match.
    ''' </summary>
    Public Function FindItemByTableRef(ByVal RelationTable As RelatedObjectType, ByVal RelationTableID As Long) As dsDoc.AccDocItemRow
        SaveLog("Document RelationTableID RelationTable=" & RelationTable & ", RelationTableID=" & RelationTableID)
        Dim ds As New dsDoc
        FindItemByTableRef(RelationTable, RelationTableID, ds)
        If ds.AccDocItem.Count > 0 Then
            SaveLog("Document RelationTableID Sucess")
            Return ds.AccDocItem(0)
        Else
            SaveLog("Document RelationTableID Failed")
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Fills ds with every item whose RelationTable and RelationTableID match, then the headers of
    ''' those items, then the attachments of those headers. Rows already in ds with the same key are
    ''' overwritten by OverwriteChanges rather than duplicated.
    ''' </summary>
    Public Sub FindItemByTableRef(ByVal RelationTable As RelatedObjectType, ByVal RelationTableID As Long, ByVal ds As dsDoc)
        Using myComm As New SqlCommand("", myConnection)
            ' Each query waits as long as the connection-string timeout instead of the SqlCommand
            ' default of 30 seconds; a connection timeout of 0 would let commands wait without
            ' limit.
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            ' When OpenConn returns True the command joins LockTrans, so these reads see that
            ' transaction's uncommitted work; otherwise it runs with no transaction.
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                ' Items load before their headers, so constraints stay off while loading. Turning
                ' them back on re-checks the whole dataset and raises ConstraintException if any
                ' loaded row breaks a constraint.
                ds.EnforceConstraints = False
                myComm.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & RelationTable & " AND RelationTableID=" & RelationTableID
                ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                ' Headers and attachments repeat the item filter as a subquery rather than using
                ' IDs from loaded rows, so they match exactly the items selected here even when ds
                ' already held other items.
                myComm.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & RelationTable & " AND RelationTableID=" & RelationTableID & ")"
                ds.AccDocHeader.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                myComm.CommandText = "SELECT * FROM AccDocAttach WITH(NOLOCK) WHERE DocHeaderID IN (SELECT HeaderID FROM AccDocItem WITH(NOLOCK) WHERE RelationTable=" & RelationTable & " AND RelationTableID=" & RelationTableID & ")"
                ds.AccDocAttach.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                ds.EnforceConstraints = True
            Finally
                CloseConn()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Loads one incoming cheque with its credit and owner rows. It then loads up to three document
    ''' items the cheque points to, the lines sharing the main item's header and RelationID, and the
    ''' headers of the pointed-to items.
    ''' </summary>
    Public Sub FindChequeInByID(ByVal ID As Long, ByVal ds As dsDoc)
        SaveLog("Document FindChequeInByID ID=" & ID & " AccChequeInCount=" & ds.AccChequeIn.Count)
        Using myComm As New SqlCommand("", myConnection)
            Dim IDList As String
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                ds.EnforceConstraints = False
                myComm.CommandText = "SELECT * FROM AccChequeIn WITH(NOLOCK) WHERE ID=" & ID
                ds.AccChequeIn.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                ' IDList is appended straight after IN, so GetIDList must return a parenthesised
                ' list. It is built from the whole AccChequeIn table, which also holds any cheque
                ' rows the caller loaded earlier.
                IDList = Common.GetIDList(ds.AccChequeIn, "ID")
                myComm.CommandText = "SELECT * FROM AccChequeInCredit WITH(NOLOCK) WHERE ChequeInID IN " & IDList
                ds.AccChequeInCredit.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)

                myComm.CommandText = "SELECT * FROM AccChequeInOwner WITH(NOLOCK) WHERE ChequeInID IN " & IDList
                ds.AccChequeInOwner.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                ' FindByID returns Nothing when the ID matched no cheque, and all item and header
                ' loads are then skipped.
                Dim ChequeInRow As dsDoc.AccChequeInRow = ds.AccChequeIn.FindByID(ID)
                If Not ChequeInRow Is Nothing Then
                    ' Null item IDs become 0 so the IN list always holds three numbers, and ID <>
                    ' 0 filters the placeholders out again. For example, DocItemID 120 with the
                    ' other two null gives IN (120,0,0), which loads only item 120. Writing 0 also
                    ' marks an unchanged row as Modified in the dataset.
                    If ChequeInRow.IsCashDocItemIDNull Then ChequeInRow.CashDocItemID = 0
                    If ChequeInRow.IsReturnDocItemIDNull Then ChequeInRow.ReturnDocItemID = 0
                    If ChequeInRow.IsDocItemIDNull Then ChequeInRow.DocItemID = 0
                    ' From here IDList holds a WHERE fragment rather than an ID list, and the
                    ' header query below reuses it inside its subquery.
                    IDList = "WITH(NOLOCK) WHERE ID <> 0 AND ID IN (" & ChequeInRow.DocItemID & "," & ChequeInRow.CashDocItemID & "," & ChequeInRow.ReturnDocItemID & ")"
                    myComm.CommandText = "SELECT * FROM AccDocItem " & IDList
                    ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    Dim LinkedItemRow As dsDoc.AccDocItemRow = ds.AccDocItem.FindByID(ChequeInRow.DocItemID)
                    If Not LinkedItemRow Is Nothing Then
                        ' This uses the cheque's linked item row. It pulls every line of that
                        ' header that shares its RelationID.
                        myComm.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID <> 0 AND HeaderID=" & LinkedItemRow.HeaderID & " AND RelationID=" & LinkedItemRow.RelationID
                        ' The linked item is itself among these rows and is simply replaced by
                        ' key.
                        ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    End If
                    ' Header IDs come only from the three referenced items. The sibling lines
                    ' loaded above share the linked item's HeaderID, so their header is covered as
                    ' well.
                    myComm.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem " & IDList & ")"
                    ds.AccDocHeader.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                End If
                ds.EnforceConstraints = True
            Finally
                CloseConn()
            End Try
        End Using
        SaveLog("Document FindChequeInByID End AccChequeInCount=" & ds.AccChequeIn.Count)
    End Sub
    ''' <summary>
    ''' Loads one AccChequeOutItemInfo row, its parent AccChequeOut row and that cheque's debit
    ''' rows. It then loads the cash, return and cheque-level document items, the main item's
    ''' sibling lines, and the headers of the referenced items.
    ''' </summary>
    Public Sub FindChequeOutItemInfoByID(ByVal ID As Long, ByVal ds As dsDoc)
        SaveLog("Document FindChequeOutItemInfoByID ID=" & ID & " AccChequeOutItemInfoCount=" & ds.AccChequeOutItemInfo.Count)
        Using myComm As New SqlCommand("", myConnection)
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                ds.EnforceConstraints = False
                ' The AccChequeInfo table is read in full only while ds has none of its rows, so
                ' repeated calls with the same ds skip it. SetChequeInfoTitle runs right after
                ' that load.
                If ds.AccChequeInfo.Count <= 0 Then
                    myComm.CommandText = "SELECT * FROM AccChequeInfo WITH(NOLOCK)"
                    ds.AccChequeInfo.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    ChequeOut.SetChequeInfoTitle(ds.AccChequeInfo)
                End If
                myComm.CommandText = "SELECT * FROM AccChequeOutItemInfo WITH(NOLOCK) WHERE ID=" & ID
                ds.AccChequeOutItemInfo.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                Dim IDList As String
                Dim ChequeOutItemInfoRow As dsDoc.AccChequeOutItemInfoRow = ds.AccChequeOutItemInfo.FindByID(ID)
                If Not ChequeOutItemInfoRow Is Nothing Then
                    ' The parent cheque row must already be in ds, because its DocItemID is read
                    ' below through the AccChequeOutRow relation.
                    myComm.CommandText = "SELECT * FROM AccChequeOut WITH(NOLOCK) WHERE ID=" & ChequeOutItemInfoRow.ChequeOutID
                    ds.AccChequeOut.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    myComm.CommandText = "SELECT * FROM AccChequeOutDebit WITH(NOLOCK) WHERE ChequeOutID=" & ChequeOutItemInfoRow.ChequeOutID
                    ds.AccChequeOutDebit.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    ' These are the same zero placeholders as in the incoming-cheque loader. The
                    ' list mixes this row's own cash and return items with the parent cheque's
                    ' DocItemID, and ID <> 0 drops any that are missing.
                    If ChequeOutItemInfoRow.IsCashDocItemIDNull Then ChequeOutItemInfoRow.CashDocItemID = 0
                    If ChequeOutItemInfoRow.IsReturnDocItemIDNull Then ChequeOutItemInfoRow.ReturnDocItemID = 0
                    If ChequeOutItemInfoRow.AccChequeOutRow.IsDocItemIDNull Then ChequeOutItemInfoRow.AccChequeOutRow.DocItemID = 0
                    IDList = "WITH(NOLOCK) WHERE ID <> 0 AND ID IN (" & ChequeOutItemInfoRow.CashDocItemID & "," & ChequeOutItemInfoRow.ReturnDocItemID & "," & ChequeOutItemInfoRow.AccChequeOutRow.DocItemID & ")"
                    myComm.CommandText = "SELECT * FROM AccDocItem " & IDList
                    ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    ' Sibling lines are keyed on the parent cheque's DocItemID, not on the cash or
                    ' return item.
                    Dim LinkedItemRow As dsDoc.AccDocItemRow = ds.AccDocItem.FindByID(ChequeOutItemInfoRow.AccChequeOutRow.DocItemID)
                    If Not LinkedItemRow Is Nothing Then
                        myComm.CommandText = "SELECT * FROM AccDocItem WITH(NOLOCK) WHERE ID <> 0 AND HeaderID=" & LinkedItemRow.HeaderID & " AND RelationID=" & LinkedItemRow.RelationID
                        ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    End If
                    myComm.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem " & IDList & ")"
                    ds.AccDocHeader.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                End If
                ds.EnforceConstraints = True
            Finally
                CloseConn()
            End Try
        End Using
        SaveLog("Document FindChequeOutItemInfoByID END AccChequeOutItemInfoCount=" & ds.AccChequeOutItemInfo.Count)
    End Sub
    ''' <summary>
    ''' Loads one AccChequeOut row with all its AccChequeOutItemInfo and AccChequeOutDebit rows,
    ''' then the referenced document items and their headers for each item-info row. Unlike the
    ''' other loaders, it leaves EnforceConstraints as the caller set it and loads no sibling lines.
    ''' </summary>
    Public Sub FindChequeOutByID(ByVal ID As Long, ByVal ds As dsDoc)
        Using myComm As New SqlCommand("", myConnection)
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Dim IDList As String
                myComm.CommandText = "SELECT * FROM AccChequeOut WITH(NOLOCK) WHERE ID=" & ID
                ds.AccChequeOut.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                myComm.CommandText = "SELECT * FROM AccChequeOutItemInfo WITH(NOLOCK) WHERE ChequeOutID=" & ID
                ds.AccChequeOutItemInfo.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                myComm.CommandText = "SELECT * FROM AccChequeOutDebit WITH(NOLOCK) WHERE ChequeOutID=" & ID
                ds.AccChequeOutDebit.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                Dim ChequeOutRow As dsDoc.AccChequeOutRow = ds.AccChequeOut.FindByID(ID)
                If Not ChequeOutRow Is Nothing Then
                    ' The cheque's DocItemID is zeroed once, before the loop, because every
                    ' iteration places it in the IN list next to that row's cash and return IDs.
                    If ChequeOutRow.IsDocItemIDNull Then ChequeOutRow.DocItemID = 0
                    For Each ChequeOutItemInfoRow As dsDoc.AccChequeOutItemInfoRow In ChequeOutRow.GetAccChequeOutItemInfoRows
                        If ChequeOutItemInfoRow.IsCashDocItemIDNull Then ChequeOutItemInfoRow.CashDocItemID = 0
                        If ChequeOutItemInfoRow.IsReturnDocItemIDNull Then ChequeOutItemInfoRow.ReturnDocItemID = 0
                        ' Each item-info row costs two queries, so a cheque with 3 such rows
                        ' issues 6 more after the first 3. The shared cheque item is fetched again
                        ' on every pass and overwritten by key.
                        IDList = "WITH(NOLOCK) WHERE ID <> 0 AND ID IN (" & ChequeOutItemInfoRow.CashDocItemID & "," & ChequeOutItemInfoRow.ReturnDocItemID & "," & ChequeOutItemInfoRow.AccChequeOutRow.DocItemID & ")"
                        myComm.CommandText = "SELECT * FROM AccDocItem " & IDList
                        ds.AccDocItem.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                        myComm.CommandText = "SELECT * FROM AccDocHeader WITH(NOLOCK) WHERE ID IN (SELECT HeaderID FROM AccDocItem " & IDList & ")"
                        ds.AccDocHeader.Load(myComm.ExecuteReader, LoadOption.OverwriteChanges)
                    Next
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Sends inserted, modified and deleted AccDocHeader rows to the database through daDocHeader;
    ''' other tables in ds are not saved here. Nothing runs when the header table has no rows.
    ''' </summary>
    Public Sub UpdateMain(ByVal ds As dsDoc)
        If ds.AccDocHeader.Count > 0 Then
            SaveLog("Document UpdateMain Number(0)=" & ds.AccDocHeader(0).Number & " AccDocHeaderCount=" & ds.AccDocHeader.Count)
            ' The adapter gets LockTrans only when OpenConn returns True. It is pointed at
            ' myConnection for the update, and SetConnection is called again without a connection
            ' in Finally, so that step runs even if Update throws.
            If OpenConn() Then SetDataAdapterTransaction(daDocHeader, LockTrans)
            SetConnection(daDocHeader, myConnection)
            Try
                daDocHeader.Update(ds.AccDocHeader)
            Finally
                SetConnection(daDocHeader)
                CloseConn()
            End Try
            SaveLog("Document UpdateMain END Number(0)=" & ds.AccDocHeader(0).Number & " AccDocHeaderCount=" & ds.AccDocHeader.Count)
        End If
    End Sub
    ''' <summary>
    ''' Returns, as Object, the smallest Field value among rows with ID &gt; 0, or Nothing when no
    ''' row qualifies. Table and Field go into the SQL text as written. SQL Server sorts NULL first
    ''' in ascending order, so a single NULL in Field makes this return Nothing.
    ''' </summary>
    Public Function GetFirst(ByVal Table As String, ByVal Field As String)
        SaveLog("Document GetFirst Table=" & Table & " Field=" & Field)
        Using myComm As New SqlCommand("SELECT Top 1 " & Field & " FROM " & Table & " WITH(NOLOCK) WHERE ID > 0 ORDER BY " & Field & " ASC", myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return Nothing
                End If
                Return Result
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Mirrors GetFirst with descending order. NULL sorts last here, so Nothing comes back only
    ''' when no row qualifies or every qualifying value is NULL.
    ''' </summary>
    Public Function GetLast(ByVal Table As String, ByVal Field As String)
        SaveLog("Document GetLast Table=" & Table & " Field=" & Field)
        Using myComm As New SqlCommand("SELECT Top 1 " & Field & " FROM " & Table & " WITH(NOLOCK) WHERE ID > 0 ORDER BY " & Field & " DESC", myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return Nothing
                End If
                Return Result
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Counts items whose header DocDate is on or after AfterDate. The date is written as yyyyMMdd
    ''' with the invariant culture, a form SQL Server reads the same under any language setting, and
    ''' any time part of AfterDate is dropped.
    ''' </summary>
    Public Function GetItemCount(ByVal AfterDate As Date) As Long
        Using myComm As New SqlCommand("SELECT Count(*) FROM AccDocItem WITH(NOLOCK) where " & _
                    " HeaderID in (Select ID from AccDocHeader WITH(NOLOCK) where DOCDATE >= '" & AfterDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "')", myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                ' COUNT(*) always returns one row, so this branch only guards the conversion.
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return 0
                Else
                    Return CType(Result, Long)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns the highest RelationID among the header's items, or 0 when the header has no items
    ''' or every RelationID is NULL; NULLs sort last in descending order.
    ''' </summary>
    Public Function GetMaxRelationID(ByVal HeaderID As Long) As Integer
        SaveLog("Document GetMaxRelationID HeaderID=" & HeaderID)
        Using myComm As New SqlCommand("SELECT Top 1 RelationID FROM AccDocItem WITH(NOLOCK) WHERE HeaderID=" & HeaderID & " ORDER BY RelationID DESC", myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return 0
                Else
                    Return CType(Result, Integer)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' These four wrappers only fix the table name passed to GetFirst and GetLast.
    ''' </summary>
    Public Function GetHeaderFirst(ByVal Field As String)
        Return GetFirst("AccDocHeader", Field)
    End Function

    Public Function GetHeaderLast(ByVal Field As String)
        Return GetLast("AccDocHeader", Field)
    End Function
    Public Function GetItemFirst(ByVal Field As String)
        Return GetFirst("AccDocItem", Field)
    End Function
    Public Function GetItemLast(ByVal Field As String)
        Return GetLast("AccDocItem", Field)
    End Function
    ''' <summary>
    ''' Returns the smallest header Number; 0 stands for no qualifying header or a NULL result.
    ''' </summary>
    Public Function GetFirstNumber() As Long
        Dim Result As Object
        Result = GetHeaderFirst("Number")
        If Result Is Nothing Then
            Return 0
        Else
            Return CType(Result, Long)
        End If
    End Function
    ''' <summary>
    ''' Returns the largest header Number, with 0 for no qualifying header.
    ''' </summary>
    Public Function GetLastNumber() As Long
        Dim Result As Object
        Result = GetHeaderLast("Number")
        If Result Is Nothing Then
            Return 0
        Else
            Return CType(Result, Long)
        End If
    End Function
    ''' <summary>
    ''' Returns the largest UserNumber, with 0 when none is found.
    ''' </summary>
    Public Function GetLastUserNumber() As Long
        Dim Result As Object
        Result = GetHeaderLast("UserNumber")
        If Result Is Nothing Then
            Return 0
        Else
            Return CType(Result, Long)
        End If
    End Function
    ''' <summary>
    ''' Returns the smallest UserNumber. Because NULL sorts first, one header with a NULL UserNumber
    ''' makes this return 0.
    ''' </summary>
    Public Function GetFirstUserNumber() As Long
        Dim Result As Object
        Result = GetHeaderFirst("UserNumber")
        If Result Is Nothing Then
            Return 0
        Else
            Return CType(Result, Long)
        End If
    End Function
    ''' <summary>
    ''' Date.MinValue marks no result here, unlike GetDate and GetDateByNumber, which fall back to
    ''' the earliest value SQL Server's datetime type can hold.
    ''' </summary>
    Public Function GetFirstDate() As Date
        Dim Result As Object
        Result = GetHeaderFirst("DocDate")
        If Result Is Nothing Then
            Return Date.MinValue
        Else
            Return CType(Result, Date)
        End If
    End Function
    ''' <summary>
    ''' Returns the latest header DocDate, or Date.MinValue when none exists.
    ''' </summary>
    Public Function GetLastDate() As Date
        Dim Result As Object
        Result = GetHeaderLast("DocDate")
        If Result Is Nothing Then
            Return Date.MinValue
        Else
            Return CType(Result, Date)
        End If
    End Function
    ''' <summary>
    ''' Debit and Credit are read from item rows, not headers. The 0.0 literal is converted to a
    ''' Decimal zero when nothing is found.
    ''' </summary>
    Public Function GetFirstDebit() As Decimal
        Dim Result As Object
        Result = GetItemFirst("Debit")
        If Result Is Nothing Then
            Return 0.0
        Else
            Return CType(Result, Decimal)
        End If
    End Function
    ''' <summary>
    ''' Returns the largest item Debit, or zero.
    ''' </summary>
    Public Function GetLastDebit() As Decimal
        Dim Result As Object
        Result = GetItemLast("Debit")
        If Result Is Nothing Then
            Return 0.0
        Else
            Return CType(Result, Decimal)
        End If
    End Function
    ''' <summary>
    ''' Returns the smallest item Credit; as with GetFirst, a NULL Credit in any qualifying row
    ''' yields zero.
    ''' </summary>
    Public Function GetFirstCredit() As Decimal
        Dim Result As Object
        Result = GetItemFirst("Credit")
        If Result Is Nothing Then
            Return 0.0
        Else
            Return CType(Result, Decimal)
        End If
    End Function
    ''' <summary>
    ''' Returns the largest item Credit, or zero.
    ''' </summary>
    Public Function GetLastCredit() As Decimal
        Dim Result As Object
        Result = GetItemLast("Credit")
        If Result Is Nothing Then
            Return 0.0
        Else
            Return CType(Result, Decimal)
        End If
    End Function
    ''' <summary>
    ''' Returns the header ID for a Number, or -1 when none exists. If several headers share the
    ''' Number, ExecuteScalar takes whichever row SQL Server returns first, since no order is given.
    ''' </summary>
    Public Function GetIDByNumber(ByVal Number As Long) As Long
        SaveLog("Document GetIDByNumber Number=" & Number)
        Using myComm As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number, myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return -1
                Else
                    Return CType(Result, Long)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Same lookup keyed on UserNumber, with the same -1 result and the same unordered pick among
    ''' duplicates.
    ''' </summary>
    Public Function GetIDByUserNumber(ByVal UserNumber As Long) As Long
        SaveLog("Document GetIDByNumber UserNumber=" & UserNumber)
        Using myComm As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE UserNumber=" & UserNumber, myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return -1
                Else
                    Return CType(Result, Long)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Reverse lookup that returns -1 when the ID is absent or its Number is NULL.
    ''' </summary>
    Public Function GetNumberByID(ByVal ID As Long) As Long
        SaveLog("Document GetNumberByID ID=" & ID)
        Using myComm As New SqlCommand("SELECT Number FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID, myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return -1
                Else
                    Return CType(Result, Long)
                End If

            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns the header's DocDate. When the row is missing or the date is NULL, it returns the
    ''' earliest SQL Server datetime instead of Date.MinValue.
    ''' </summary>
    Public Function GetDate(ByVal ID As Long) As Date
        SaveLog("Document GetDate ID=" & ID)
        Using myComm As New SqlCommand("SELECT DocDate FROM AccDocHeader WITH(NOLOCK) WHERE ID=" & ID, myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return New Date(1753, 1, 1)
                Else
                    Return CType(Result, Date)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Same as GetDate but keyed on Number; duplicates of Number give an unordered first match.
    ''' </summary>
    Public Function GetDateByNumber(ByVal Number As Long) As Date
        SaveLog("Document GetDateByNumber ID=" & Number)
        Using myComm As New SqlCommand("SELECT DocDate FROM AccDocHeader WITH(NOLOCK) WHERE Number=" & Number, myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return New Date(1753, 1, 1)
                Else
                    Return CType(Result, Date)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function
    ''' <summary>
    ''' Returns the ID of the header with the largest Number below the given one, since
    ''' ExecuteScalar keeps the first row of the descending order. With Numbers 5, 8 and 12, passing
    ''' 12 gives the ID for Number 8 and passing 5 gives -1. Unlike GetFirst and GetLast, this query
    ''' has no ID &gt; 0 filter.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Long) As Long
        Using myComm As New SqlCommand("SELECT ID FROM AccDocHeader WITH(NOLOCK) WHERE Number <" & Number & " ORDER BY Number DESC", myConnection)
            Dim Result As Object
            myComm.CommandTimeout = myComm.Connection.ConnectionTimeout
            If OpenConn() Then
                myComm.Transaction = LockTrans
            End If
            Try
                Result = myComm.ExecuteScalar
                If Result Is Nothing OrElse Result Is DBNull.Value Then
                    Return -1
                Else
                    Return CType(Result, Long)
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

End Class
