' Saves one sales order in AccSellFactor: it updates the row when OrderID is positive and inserts
' a new row otherwise. The order, seller and buyer codes are first resolved to detail IDs through
' Tools.FindAccListRow on the open connection. A transaction is then started, the next invoice
' number and request unit are read inside it, and one command runs the existence check and the
' update, or the insert with its SCOPE_IDENTITY read. ErrCode carries 0 or a code from 1000 to
' 1008, and the return value is the new or passed-in ID, or 0 after an exception.
Imports System.Data.SqlClient
Namespace ZenviLix.CRMJoin
Public Class Orders
    ''' <summary>
    ''' Shared and writable, so every order can be pointed at another database before Order is
    ''' called; the doubled quotes put quotation marks around the catalog name so its space stays
    ''' part of it.
    ''' </summary>
    Public Shared ConnStr As String = "Data Source=.;Initial Catalog=""PRILALIO 1397"";Integrated Security=True"
    ''' <summary>
    ''' Compile-time constants written straight into the SQL text; the three ...ControlID values
    ''' also choose which control's details each code lookup searches.
    ''' </summary>
    Const OrderTotalID As Long = 0L
    Const SellerTotalID As Long = 0L
    Const BuyerTotalID As Long = 0L
    Const OrderControlID As Long = 0L
    Const SellerControlID As Long = 0L
    Const BuyerControlID As Long = 0L

    ''' <summary>
    ''' Read ErrCode, not only the return value: on codes 1001 to 1008 the passed OrderID comes back
    ''' unchanged. Example: OrderID 0 with a successful insert returns the new identity and ErrCode
    ''' 0; OrderID 42 with no row 42 returns 42 and ErrCode 1001.
    ''' </summary>
    Public Shared Function Order(ByRef ErrCode As Integer,
                                 ByVal OrderID As Long,
                                 ByVal OrderDate As Date,
                                 ByVal OrderCode As String,
                                 ByVal Source As String,
                                 ByVal BuyerCode As String,
                                 ByVal SellerCode As String,
                                 ByVal Request As String,
                                 ByVal RequestDesc As String,
                                 ByVal SellType As Integer,
                                 ByVal SellTime As Integer,
                                 ByVal SellPrice As Decimal,
                                 ByVal BuyType As Integer,
                                 ByVal BuyTime As Integer,
                                 ByVal BuyPrice As Decimal,
                                 ByVal City As String,
                                 ByVal Dest As String,
                                 ByVal Address As String,
                                 ByVal Description As String,
                                 ByVal Trailer As Boolean,
                                 ByVal NationalId As String,
                                 ByVal Tel As String,
                                 ByVal Postcode As String,
                                 ByVal ActivityCode As String) As Long
        Dim Conn As SqlConnection = New SqlConnection(ConnStr)
        Dim Command As SqlCommand = New SqlCommand("", Conn)
        Command.CommandTimeout = Command.Connection.ConnectionTimeout

        Dim Scalar As Object
        Dim OrderDetailID1 As Long = 0L
        Dim SellerDetailID1 As Long = 0L
        Dim BuyerDetailID1 As Long = 0L

        ErrCode = 0

        Try
            Conn.Open()
            ' The code lookups run before BeginTransaction because Tools.FindAccListRow builds its
            ' commands without a transaction, and SqlClient rejects such commands while a local
            ' transaction is pending. A miss yields 0, which the <= 0 tests catch.
            OrderDetailID1 = Tools.FindAccListRow(Conn, OrderCode, OrderControlID)
            If OrderDetailID1 <= 0L Then
                ErrCode = 1002
                Return OrderID
            End If
            SellerDetailID1 = Tools.FindAccListRow(Conn, SellerCode, SellerControlID)
            If SellerDetailID1 <= 0L Then
                ErrCode = 1003
                Return OrderID
            End If
            BuyerDetailID1 = Tools.FindAccListRow(Conn, BuyerCode, BuyerControlID)
            If BuyerDetailID1 <= 0L Then
                ErrCode = 1004
                Return OrderID
            End If
            ' A failed lookup returns -1, so the sum is 0. An empty table gives number 1. The number is
            ' read in the transaction that writes the invoice, so a second order waits for it.
            Dim Tran As SqlTransaction = Conn.BeginTransaction()
            ' From here on, every command on this connection must carry Tran, which is why the
            ' Tools calls below receive it.
            Command.Transaction = Tran
            Dim SellFactorNumber As Long = Tools.GetLasSellFactorNumber(Conn, Tran) + 1L
            If SellFactorNumber = 0L Then
                ErrCode = 1005
                Return OrderID
            End If
            Dim SellFactorUnit As Long = Tools.GetSellFactorRequestUnit(Conn, Tran)
            If SellFactorUnit = 0L Then
                ErrCode = 1006
                Return OrderID
            End If
            ' Both types must be 0 to 9 before any write runs. Types, times and lookup IDs are
            ' concatenated into the SQL as numbers. Example: SellType 10 returns ErrCode 1007 with
            ' nothing written.
            If SellType >= 0 AndAlso SellType <= 9 AndAlso BuyType >= 0 AndAlso BuyType <= 9 Then
                ' Null strings become empty strings, because a parameter added with Nothing is
                ' sent without a value.
                Command.Parameters.AddWithValue("@Source", If(Source, ""))
                Command.Parameters.AddWithValue("@Request", If(Request, ""))
                Command.Parameters.AddWithValue("@RequestText", If(RequestDesc, ""))
                Command.Parameters.AddWithValue("@City", If(City, ""))
                Command.Parameters.AddWithValue("@Destination", If(Dest, ""))
                Command.Parameters.AddWithValue("@Address", If(Address, ""))
                Command.Parameters.AddWithValue("@Description", If(Description, ""))
                Command.Parameters.AddWithValue("@MelliCode", If(NationalId, ""))
                Command.Parameters.AddWithValue("@Tel", If(Tel, ""))
                Command.Parameters.AddWithValue("@PostalCode", If(Postcode, ""))
                ' The date and prices go in as parameters, so the current culture's formats cannot change them.
                Command.Parameters.AddWithValue("@OrderDate", OrderDate.Date)
                Command.Parameters.AddWithValue("@SellPrice", SellPrice)
                Command.Parameters.AddWithValue("@BuyPrice", BuyPrice)
                ' A positive OrderID means editing an existing invoice; the parameter set above
                ' serves both statements.
                If OrderID > 0L Then
                    Command.CommandText = "select ID from AccSellFactor Where ID=" & OrderID
                    Scalar = Command.ExecuteScalar()
                    If Scalar Is Nothing OrElse Scalar Is DBNull.Value Then
                        ErrCode = 1001
                        Return OrderID
                    End If
                    ' Number and RequestUnit are not updated, so the values read above go unused
                    ' on this path; IIf turns Trailer into 1 or 0.
                    Command.CommandText = "update AccSellFactor set" & " OrderDate=@OrderDate" & ", OrderTotalID=" & OrderTotalID & ", OrderControlID=" & OrderControlID & ", OrderDetailID1=" & OrderDetailID1 & ", OrderDetailID2=0" & ", Type=0" & ", Source=@Source" & ", BuyerTotalID=" & BuyerTotalID & ", BuyerControlID=" & BuyerControlID & ", BuyerDetailID1=" & BuyerDetailID1 & ", BuyerDetailID2=0" & ", SellerTotalID=" & SellerTotalID & ", SellerControlID=" & SellerControlID & ", SellerDetailID1=" & SellerDetailID1 & ", SellerDetailID2=0" & ", Request=@Request" & ", RequestText=@RequestText" & ", ControlA=1" & ", ControlB=0" & ", ControlC=0" & ", ControlD=0" & ", SellType=" & SellType & ", SellTime=" & SellTime & ", SellPrice=@SellPrice" & ", BuyType=" & BuyType & ", BuyTime=" & BuyTime & ", BuyPrice=@BuyPrice" & ", City=@City, Destination=@Destination, Address=@Address" & ", Description=@Description" & ", Trailer=" & IIf(Trailer, 1, 0) & ", MelliCode=@MelliCode" & ", Tel=@Tel" & ", PostalCode=@PostalCode" & " Where ID = " & OrderID
                    Command.ExecuteNonQuery()
                    ' This branch then falls through to Close and the final Return, giving back
                    ' the same OrderID with ErrCode 0.
                    Tran.Commit()
                Else
                    ' The batch inserts and then selects SCOPE_IDENTITY, so ExecuteScalar returns
                    ' the identity made by this insert in this scope.
                    Command.CommandText = "insert into AccSellFactor" &
                        "(Number, OrderDate, OrderTotalID, OrderControlID, OrderDetailID1, OrderDetailID2, Type, Source, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2" &
                        ", Request, RequestUnit, RequestText, ControlA, ControlB, ControlC, ControlD" &
                        ", SellType, SellTime, SellPrice, BuyType, BuyTime, BuyPrice, City, Destination, Address, DocItemID, DocItemRelationID, DocItemType, Description, UpdateDate, Updater, Trailer, PrintCount, CancelDate, ProfitType, BuyerRef, AddDescriptionToDoc, BuyerPaid, SellerPaid, IsPermanent, MelliCode, Tel, BuyPrice2, SellPrice2, InsertDate, Inserter, Barbari, Canceler, PermanentDate, Permanenter, Sender, WareOutID, WareInID, PostalCode, FinancialCode, WareOrderID, AppData, FactorID, Sign1User, Sign1Date, Sign2User, Sign2Date) " &
                        " Values(" & SellFactorNumber & ",@OrderDate," & OrderTotalID & "," & OrderControlID & "," & OrderDetailID1 & ",0, 0, @Source, " & BuyerTotalID & ", " & BuyerControlID & ", " & BuyerDetailID1 & ", 0, " & SellerTotalID & ", " & SellerControlID & ", " & SellerDetailID1 & ", 0, @Request, " & SellFactorUnit & ", @RequestText, 1, 0, 0, 0, " & SellType & ", " & SellTime & ", @SellPrice, " & BuyType & ", " & BuyTime & ", @BuyPrice, @City, @Destination, @Address, 0, 0, 1, @Description, GetDate(), 0, " & IIf(Trailer, 1, 0) & ", 0, GetDate()" &
                        ", 0, 0, 1, 0, 0, 1, @MelliCode, @Tel, 0, 0, GetDate(), 0" &
                        ", '', 0, GetDate(), 0, 0, 0, 0, @PostalCode, '', 0, '', 0, 0, GetDate(), 0, GetDate()); select SCOPE_IDENTITY()"
                    Scalar = Command.ExecuteScalar()
                    Tran.Commit()
                    If Scalar Is DBNull.Value Then
                        ErrCode = 1008
                        Return OrderID
                    Else
                        ' The decimal from SCOPE_IDENTITY is converted to Long here by late
                        ' binding.
                        OrderID = Scalar
                        Return OrderID
                    End If
                End If
            Else
                ErrCode = 1007
                Return OrderID
            End If
            Conn.Close()

        Catch ex As Exception
            ' Any exception, including a failed Open, yields 1000 and 0. Closing the connection
            ' rolls back a transaction that is still pending.
            ErrCode = 1000
            Return 0L
        Finally
            ' Runs on every path, including the early Returns made after BeginTransaction.
            If Conn.State = ConnectionState.Open Then
                Conn.Close()
            End If
        End Try

        Return OrderID
    End Function
End Class
End Namespace
