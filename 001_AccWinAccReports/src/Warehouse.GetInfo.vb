' Provides read-only lookups over warehouse documents, their detail rows, factors and the lock
' state of warehouse rows, plus bulk loads into the typed dsDoc dataset. Each method that runs a
' query follows the same sequence: build the SQL text, copy the connection timeout onto the
' command, call OpenConn and enlist the command in LockTrans only when it returns True, execute,
' then call CloseConn in a Finally block so it runs even when the query throws. A missing row or a
' NULL result is mapped to a sentinel rather than raised: 0, -1, "0" or an empty string, depending
' on the method. Most reads use WITH(NOLOCK) so they don't wait on rows other sessions hold locks
' on, while IsLocked and IsWareCountLocked pair READPAST with NOLOCK to detect those locks.
Imports AccWinData
Imports AccWin.AccTools
Imports AccWin.AccTools.SharedData

Partial Public Class Warehouse
    Implements IDisposable

#Region " Private Members "

#End Region 'Private Members

#Region " Get Info "

    ''' <summary>
    ''' Returns the highest Number across AccWarehouse and the AccDocHeader rows with ID&gt;0. Each
    ''' inner MAX yields one row, and the outer MAX picks the larger. MAX ignores NULL, so an empty
    ''' table gives way to the other one. For example, a warehouse maximum of 120 and a header
    ''' maximum of 95 give 120. When both tables are empty the outer MAX is NULL, which arrives as
    ''' DBNull and is returned as 0.
    ''' </summary>
    Public Function GetLastRecNumber() As Long
        Dim myCommand As New SqlClient.SqlCommand("select max(Number) as Number FROM (SELECT max(Number) as Number FROM AccWarehouse WITH(NOLOCK) UNION select max(Number) as Number FROM AccDocHeader WITH(NOLOCK) WHERE ID>0) t", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return 0
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the NetPrice of the newest matching row in ViwAccWareHouse, taken as the highest ID,
    ''' whose form type and four order IDs equal those of the given account row. The row's values
    ''' are concatenated into the SQL text, so ac must not be Nothing. When nothing matches, or the
    ''' price is NULL, the result is 0.
    ''' </summary>
    Public Function GetLastPrice(ByVal type As AccTypes.WarehouseType, ByVal ac As dsAccounts.AccListRow) As Decimal
        Dim myCommand As New SqlClient.SqlCommand("SELECT Top 1 NetPrice FROM dbo.ViwAccWareHouse WITH(NOLOCK) WHERE FormType=" & CInt(type) & " AND OrderTotalID=" & ac.TotalID & " AND OrderControlID=" & ac.ControlID & " AND OrderDetailID1=" & ac.DetailID1 & " AND OrderDetailID2=" & ac.DetailID2 & " ORDER BY ID DESC", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return 0
            Else
                Return CType(ret, Decimal)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Both the plain type code and the code plus 1000 are accepted, so Type 2 searches InOROut in
    ''' (2,1002). If several headers match, ExecuteScalar returns the ID from the first row the
    ''' server sends. -1 means no header has that Number in that warehouse.
    ''' </summary>
    Public Function GetIDByNumber(ByVal Number As Long, ByVal Type As AccTypes.WarehouseType, ByVal WarehouseID As Integer) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE Number=" & Number & " AND InOROut in (" & CInt(Type) & "," & CInt(Type) + 1000 & ") AND WarehouseID=" & WarehouseID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the ID of one detail row belonging to the header. With TOP 1 and no ORDER BY, which
    ''' row comes back is not fixed when the header has several. -1 means the header has no detail
    ''' rows.
    ''' </summary>
    Public Function GetDetailID(ByVal ParentID As Long) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT top 1 ID FROM AccWarehouseDetails WITH(NOLOCK) WHERE WarehouseID=" & ParentID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same lookup as GetIDByNumber, including the Type and Type+1000 pair, but it matches
    ''' UserNumber instead of Number.
    ''' </summary>
    Public Function GetIDByUserNumber(ByVal UserNumber As Long, ByVal Type As AccTypes.WarehouseType, ByVal WarehouseID As Integer) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE UserNumber=" & UserNumber & " AND InOROut in (" & CInt(Type) & "," & CInt(Type) + 1000 & ") AND WarehouseID=" & WarehouseID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Resolves the detail row to its header and formats it as "Number/WarehouseID". STR pads to a
    ''' fixed width and LTRIM strips the padding, so Number 57 in warehouse 3 gives "57/3". "0" is
    ''' returned when either the detail row or its header is missing.
    ''' </summary>
    Public Function GetNumberWarehouseByDetailID(ByVal ID As Long) As String
        Dim myCommand As New SqlClient.SqlCommand("SELECT Ltrim(Str(Number))+N'/'+ltrim(Str(WarehouseID)) FROM AccWarehouse WITH(NOLOCK) WHERE ID = (Select WarehouseID From AccWarehouseDetails WHERE id=" & ID & ")", myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return "0"
            Else
                Return ret.ToString
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Runs two queries on one command. The first builds the header text from Number, the literal
    ''' label and WarehouseID, and returns "" if there is no header. That early return leaves
    ''' Mojavez and Mabda untouched. The second reloads the full detail row into a typed table so
    ''' that SFMojavez, SFMabda and Description can be read.
    ''' </summary>
    Public Function GetWarehouseInfoByDetailID(ByVal ID As Long, ByRef Mojavez As String, ByRef Mabda As String) As String
        Dim myCommand As New SqlClient.SqlCommand("SELECT Ltrim(Str(Number))+N' انبار '+ltrim(Str(WarehouseID)) FROM AccWarehouse WITH(NOLOCK) WHERE ID = (Select WarehouseID From AccWarehouseDetails WITH(NOLOCK) WHERE id=" & ID & ")", myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return ""
            Else
                Using dt As New dsDoc.AccWarehouseDetailsDataTable
                    ' Reusing myCommand keeps the second query on the same connection and in the
                    ' same LockTrans as the first.
                    myCommand.CommandText = String.Format("Select * From AccWarehouseDetails WITH(NOLOCK) WHERE id={0}", ID)
                    dt.Load(myCommand.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                    If dt.Count > 0 Then
                        ' Typed row accessors throw on NULL columns, so each NULL is overwritten
                        ' with an empty string in the local row before it is read. The database is
                        ' not changed.
                        If dt(0).IsSFMojavezNull Then dt(0).SFMojavez = String.Empty
                        Mojavez = dt(0).SFMojavez
                        If dt(0).IsSFMabdaNull Then dt(0).SFMabda = String.Empty
                        Mabda = dt(0).SFMabda
                        If dt(0).IsDescriptionNull Then dt(0).Description = String.Empty
                        Return ret.ToString & "(" & dt(0).Description & ")"
                    Else
                        ' Reached only if the detail row disappears between the two queries. The
                        ' header text is then returned without a description, and the ByRef
                        ' outputs keep their incoming values.
                        Return ret.ToString
                    End If
                End Using
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Unlike GetWarehouseInfoByDetailID, this returns the parent header's ID as text, not its
    ''' Number. The description is appended in parentheses when it is not NULL: a detail row under
    ''' header 812 with description "x" gives "812(x)", and with a NULL description it gives "812".
    ''' "" means the detail row does not exist.
    ''' </summary>
    Public Function GetSFInfoByDetailID(ByVal ID As Long) As String
        Dim myCommand As New SqlClient.SqlCommand("Select WarehouseID From AccWarehouseDetails WITH(NOLOCK) WHERE id=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return ""
            Else
                myCommand.CommandText = String.Format("Select Description From AccWarehouseDetails WHERE id={0}", ID)
                Dim ret2 As Object = myCommand.ExecuteScalar
                If ret2 Is Nothing OrElse ret2 Is DBNull.Value Then
                    Return ret.ToString
                Else
                    Return ret.ToString & "(" & ret2.ToString & ")"
                End If
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns "0" for non-positive IDs without querying. Otherwise it returns "Number-(label N)",
    ''' where the bracketed part is then replaced by the configured warehouse name when one is set.
    ''' For example, "57-(label 3)" with WareNames(3) = "Main" becomes "57-Main".
    ''' </summary>
    Public Function GetNumberWarehouseByID(ByVal ID As Long) As String
        If ID <= 0 Then Return "0"
        Dim myCommand As New SqlClient.SqlCommand("SELECT Ltrim(Str(Number))+N'-(انبار '+ltrim(Str(WarehouseID))+')' FROM AccWarehouse WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return "0"
            Else
                Dim tmp As String = ret.ToString
                ' The closing parenthesis is part of each search string, so warehouse 1 does not
                ' match the text of warehouse 12. Only the first match is replaced, and the loop
                ' then exits. Names of one character or less, or warehouse numbers above
                ' MaxWarehouseCount, leave the label text as built. WareNames must have an entry
                ' for every index from 1 to MaxWarehouseCount.
                For i As Integer = 1 To AppConfig.Warehouse.MaxWarehouseCount
                    If tmp.Contains("(انبار " & i & ")") AndAlso AppConfig.Warehouse.WareNames(i).Trim.Length > 1 Then
                        tmp = tmp.Replace("(انبار " & i & ")", AppConfig.Warehouse.WareNames(i).Trim)
                        Exit For
                    End If
                Next
                Return tmp
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Collects every header created from the given factor, meaning FromForm=1 and FormID equal to
    ''' ID, with no ORDER BY, so line order follows the server. Each line gets the same
    ''' warehouse-name substitution as GetNumberWarehouseByID, and rows with a NULL text are
    ''' skipped.
    ''' </summary>
    Public Function GetNumberWarehouseByFactorID(ByVal ID As Long) As String
        Dim myCommand As New SqlClient.SqlCommand("SELECT Ltrim(Str(Number))+N'-(انبار '+ltrim(Str(WarehouseID))+')' FROM AccWarehouse WITH(NOLOCK) WHERE FromForm=1 and Formid=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            ' One line is produced for each warehouse document linked to the factor, each
            ' ending in vbCr. The result is an empty string when none exist. CloseConnection
            ' is left to CloseConn, so closing the reader keeps the connection open.
            Dim Dr As SqlClient.SqlDataReader = myCommand.ExecuteReader()
            Dim str As String = String.Empty
            Dim i As Integer = 0
            While Dr.Read
                If Not Dr.IsDBNull(0) Then
                    Dim tmp As String = CStr(Dr(0))
                    For j As Integer = 1 To AppConfig.Warehouse.MaxWarehouseCount
                        If tmp.Contains("(انبار " & j & ")") AndAlso AppConfig.Warehouse.WareNames(j).Trim.Length > 1 Then
                            tmp = tmp.Replace("(انبار " & j & ")", AppConfig.Warehouse.WareNames(j).Trim)
                            Exit For
                        End If
                    Next
                    str = str & tmp & vbCr
                    i += 1
                End If
            End While
            ' The reader must be closed here because the connection is shared with the following
            ' calls, and a connection cannot run another command while a reader is still open on
            ' it.
            Dr.Close()
            Return str
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw InOrOut code, which can be either the base type or the base type plus 1000.
    ''' -1 means there is no header with that ID.
    ''' </summary>
    Public Function GetTypeByID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT InOrOut FROM AccWarehouse WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same as GetTypeByID but starting from a detail row; the IN subquery maps the detail to its
    ''' header. -1 covers both a missing detail row and a missing header.
    ''' </summary>
    Public Function GetTypeByDetailID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT InOrOut FROM AccWarehouse WITH(NOLOCK) WHERE ID in (Select WarehouseID from AccWarehouseDetails WITH(NOLOCK) where id=" & ID & ")", myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the warehouse number of the header, or -1 when the header doesn't exist.
    ''' </summary>
    Public Function GetWarehouseByID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT WarehouseID FROM AccWarehouse WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same as GetWarehouseByID but starting from a detail row ID, resolved through the IN subquery
    ''' to its parent header.
    ''' </summary>
    Public Function GetWarehouseByDetailID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT WarehouseID FROM AccWarehouse WITH(NOLOCK) WHERE ID in (Select WarehouseID from AccWarehouseDetails WITH(NOLOCK) where id=" & ID & ")", myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Reads from AccFactor, not AccWarehouse. -1 means no factor has that ID.
    ''' </summary>
    Public Function GetFactorNumberByID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT Number FROM AccFactor WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the sum of TotalPrice over the factor's detail rows. SUM skips NULL prices and
    ''' returns NULL when the factor has no detail rows, and that case becomes 0.
    ''' </summary>
    Public Function GetFactorSumByID(ByVal ID As Long) As Decimal
        Dim myCommand As New SqlClient.SqlCommand("SELECT Sum(TotalPrice) FROM AccFactorDetail WITH(NOLOCK) WHERE FactorID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return 0
            Else
                Return CType(ret, Decimal)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' The two sentinels are distinct: 0 means the ID was non-positive and no query ran, while -1
    ''' means the query found no header.
    ''' </summary>
    Public Function GetNumberByID(ByVal ID As Long) As Integer
        If ID <= 0 Then Return 0
        Dim myCommand As New SqlClient.SqlCommand("SELECT Number FROM AccWarehouse WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as GetFactorNumberByID but reads AccSellFactor. -1 means not found.
    ''' </summary>
    Public Function GetSellFactorNumberByID(ByVal ID As Long) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT Number FROM AccSellFactor WITH(NOLOCK) WHERE ID=" & ID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Integer)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Returns the parent header ID of a detail row as a Long, or -1 when the detail row is
    ''' missing.
    ''' </summary>
    Public Function GetIDByDetailID(ByVal DetailID As Long) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT WarehouseID FROM AccWarehouseDetails WITH(NOLOCK) WHERE ID=" & DetailID, myConnection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' The column name is spliced directly into the SQL, so Filed must name an existing
    ''' AccWarehouse column. CInt rounds non-integral values to the nearest even integer. An empty
    ''' table returns 0.
    ''' </summary>
    Private Function GetMax(ByVal Filed As String) As Integer
        Dim myCommand As New SqlClient.SqlCommand("SELECT Max(" & Filed & ") FROM AccWarehouse WITH(NOLOCK)", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return 0
            Else
                Return CInt(ret)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Navigates to the previous document of the same type family and warehouse. Sorting descending
    ''' and taking the first row yields the largest Number below the given one. With Numbers 10, 14
    ''' and 20, Number 15 gives the ID of 14, and Number 10 gives -1.
    ''' </summary>
    Public Function GetPrevNumberID(ByVal Number As Long, ByVal Type As AccTypes.WarehouseType, ByVal WarehouseID As Long) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE InOROut in (" & CInt(Type) & "," & CInt(Type) + 1000 & ") AND WarehouseID=" & WarehouseID & " AND Number <" & Number & " ORDER BY Number DESC", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Mirror of GetPrevNumberID. Sorting ascending yields the smallest Number above the given one,
    ''' so with Numbers 10, 14 and 20, Number 15 gives the ID of 20 and Number 20 gives -1.
    ''' </summary>
    Public Function GetNextNumberID(ByVal Number As Long, ByVal Type As AccTypes.WarehouseType, ByVal WarehouseID As Long) As Long
        Dim myCommand As New SqlClient.SqlCommand("SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE InOROut in (" & CInt(Type) & "," & CInt(Type) + 1000 & ") AND WarehouseID=" & WarehouseID & " AND Number >" & Number & " ORDER BY Number ASC", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                Return -1
            Else
                Return CType(ret, Long)
            End If
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' READPAST skips rows that other transactions have locked, and NOLOCK sees them anyway. A row
    ''' missed by the first query but found by the second therefore exists and is locked, which
    ''' returns True. An unlocked row is found by the first query, and a missing row is missed by
    ''' both, and both cases return False.
    ''' </summary>
    Public Function IsLocked(ByVal ID As Long) As Boolean
        Dim myCommand As New SqlClient.SqlCommand("", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            myCommand.CommandText = String.Format("SELECT ID FROM AccWarehouse WITH(READPAST) WHERE ID={0}", ID)
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                myCommand.CommandText = String.Format("SELECT ID FROM AccWarehouse WITH(NOLOCK) WHERE ID={0}", ID)
                ret = myCommand.ExecuteScalar
                If Not (ret Is Nothing OrElse ret Is DBNull.Value) Then
                    Return True
                End If
            End If
            Return False
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Same two-query lock probe as IsLocked, applied to the WareCount table.
    ''' </summary>
    Public Function IsWareCountLocked(ByVal ID As Long) As Boolean
        Dim myCommand As New SqlClient.SqlCommand("", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            myCommand.CommandText = String.Format("SELECT ID FROM WareCount WITH(READPAST) WHERE ID={0}", ID)
            Dim ret As Object = myCommand.ExecuteScalar
            If ret Is Nothing OrElse ret Is DBNull.Value Then
                myCommand.CommandText = String.Format("SELECT ID FROM WareCount WITH(NOLOCK) WHERE ID={0}", ID)
                ret = myCommand.ExecuteScalar
                If Not (ret Is Nothing OrElse ret Is DBNull.Value) Then
                    Return True
                End If
            End If
            Return False
        Finally
            CloseConn()
        End Try
    End Function

    ''' <summary>
    ''' Takes the newest detail row, by highest ID, whose header has InOROut=0 and whose four order
    ''' IDs match Order. Unit receives that row's RequestUnit and the row's NetPrice is returned.
    ''' When no row matches, Unit is set to 0 and 0 is returned. The values are read before Using
    ''' disposes the table, so returning from inside the block is fine.
    ''' </summary>
    Public Function GetLastNextPrice(Order As dsAccounts.AccListRow, ByRef Unit As Integer) As Decimal
        Dim myCommand As New SqlClient.SqlCommand("SELECT TOP 1 * FROM AccWarehouseDetails With(NOLOCK) WHERE WarehouseID In (Select id from AccWarehouse where InOROut=0) And OrderTotalID=" & Order.TotalID & " And OrderControlID=" & Order.ControlID & " And OrderDetailID1=" & Order.DetailID1 & " And OrderDetailID2=" & Order.DetailID2 & " ORDER BY ID DESC", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        Using dt As New dsDoc.AccWarehouseDetailsDataTable
            If OpenConn() Then myCommand.Transaction = LockTrans
            Try
                dt.Load(myCommand.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
                If dt.Count <= 0 Then
                    Unit = 0
                    Return 0
                Else
                    Unit = CInt(dt(0).RequestUnit)
                    Return dt(0).NetPrice
                End If
            Finally
                CloseConn()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns the header most recently updated by the given user, ordered by UpdateDate
    ''' descending, or Nothing when the user has updated none. The returned row remains attached to
    ''' its local table, which the caller keeps alive through the row.
    ''' </summary>
    Public Function GetLastWarehouse(ByVal UserID As Long) As dsDoc.AccWarehouseRow
        Dim myCommand As New SqlClient.SqlCommand("Select TOP 1 * FROM AccWarehouse With(NOLOCK) WHERE Updater=" & UserID & " ORDER BY UpdateDate DESC", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        Dim dt As New dsDoc.AccWarehouseDataTable
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            dt.Load(myCommand.ExecuteReader(CommandBehavior.SequentialAccess), LoadOption.OverwriteChanges)
            If dt.Count > 0 Then Return dt(0) Else Return Nothing
        Finally
            CloseConn()
        End Try
    End Function

#End Region 'Get Info

#Region " Select "

    ''' <summary>
    ''' WhereStr is raw SQL placed after WHERE, so it must be a non-empty condition. A fresh dataset
    ''' is used, with constraint checking turned off before loading. The unfiltered DataTable.Select
    ''' then returns every header row that was loaded.
    ''' </summary>
    Public Function [Select](ByVal WhereStr As String) As dsDoc.AccWarehouseRow()
        Dim ds As New dsDoc
        ds.EnforceConstraints = False
        [Select](WhereStr, ds)
        Return CType(ds.AccWarehouse.Select, dsDoc.AccWarehouseRow())
    End Function

    ''' <summary>
    ''' Loads into the caller's dataset without clearing it, so rows from repeated calls accumulate.
    ''' With OverwriteChanges, an incoming row whose primary key matches an existing row replaces
    ''' both its current and original values.
    ''' </summary>
    Public Sub [Select](ByVal WhereStr As String, ByVal ds As dsDoc)
        Dim myCommand As New SqlClient.SqlCommand("Select * FROM AccWarehouse With(NOLOCK) WHERE " & WhereStr, Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            ds.AccWarehouse.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
        Finally
            CloseConn()
        End Try
    End Sub

    Public Sub Fill(ByVal ds As dsDoc)
        Dim myCommand As New SqlClient.SqlCommand("", Connection)
        myCommand.CommandTimeout = Connection.ConnectionTimeout
        If OpenConn() Then myCommand.Transaction = LockTrans
        Try
            ' Clearing first makes Fill replace the dataset's contents rather than merge into
            ' them.
            ds.Clear()
            Dim ErrorCount As Integer = ClearErrors()
            ' Constraints stay off while the five tables load one after another. This means rows
            ' that reference tables not yet loaded are accepted in the meantime.
            ds.EnforceConstraints = False
            myCommand.CommandText = "Select * FROM AccWarehouse With(NOLOCK)"
            ds.AccWarehouse.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
            myCommand.CommandText = "Select * FROM AccWarehouseDetails With(NOLOCK)"
            ds.AccWarehouseDetails.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
            myCommand.CommandText = "Select * FROM ViwAccWarehouseDetails With(NOLOCK)"
            ds.ViwAccWarehouseDetails.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
            myCommand.CommandText = "Select * FROM AccDocItem With(NOLOCK)"
            ds.AccDocItem.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
            myCommand.CommandText = "Select * FROM AccDocHeader With(NOLOCK)"
            ds.AccDocHeader.Load(myCommand.ExecuteReader, LoadOption.OverwriteChanges)
            ' Turning constraints back on validates every loaded row at once, and a violation
            ' throws here. CloseConn still runs through the Finally block.
            ds.EnforceConstraints = True
        Finally
            CloseConn()
        End Try
    End Sub

#End Region 'Select

End Class
