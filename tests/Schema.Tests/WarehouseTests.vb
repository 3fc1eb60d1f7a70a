' Checks the stock, invoice, sell-order and truck procedures on the shared company database. Form
' inserts a warehouse form header and returns its ID. Detail rows, invoices, sell orders, trucks
' and voucher lines are then tied to it through ID columns, and First reads a procedure's single
' returned value from D.Proc's DataSet. Each test runs the procedures and checks quantities,
' prices, deleted rows, links reset to 0 or new numbers with D.Scalar and D.Column. The tests that
' store form dates use their own months of 2032, so date-bounded procedures see only that test's
' forms.
Imports System.Data.SqlClient
Imports AccWin.AccTools
Imports AccWinData
Imports Xunit
Imports Db = Schema.Tests.CompanyDatabase

''' <summary>
''' Invoice, sell order and warehouse procedures as Warehouse, Factor, SellFactor,
''' Warehouse8ColBalancePanel and SharedData call them, on forms of 2032.
''' </summary>
<Collection("Company database")>
Public Class WarehouseTests
    Private ReadOnly D As CompanyDatabase

    Public Sub New(ByVal D As CompanyDatabase)
        Me.D = D
    End Sub

    ''' <summary>
    ''' Inserts an AccWarehouse header from its type (InOROut), number, date and warehouse. More
    ''' appends further column and value pairs in the same flat name, value order, and the new ID
    ''' comes back.
    ''' </summary>
    Private Function Form(ByVal Type As Integer, ByVal Number As Long, ByVal Day As Date, ByVal WarehouseNo As Long, ParamArray More() As Object) As Long
        Return D.Insert("AccWarehouse", New Object() {"InOROut", Type, "Number", Number, "Date", Day, "WarehouseID", WarehouseNo}.Concat(More).ToArray)
    End Function

    ''' <summary>The first column of a procedure's first row, as ExecuteScalar reads it.</summary>
    Private Function First(ByVal Name As String, ParamArray Params() As SqlParameter) As Object
        ' Throws when the procedure returns no result set or no row, since Tables(0) and Rows(0)
        ' are indexed directly.
        Return D.Proc(Name, Params).Tables(0).Rows(0)(0)
    End Function

    ''' <summary>
    ''' One good in two warehouses: its remainder (Warehouse.GetRemainder), its cost price
    ''' (Warehouse.ComputeNetPrice, with the caller's @UseHaml, @UseTakhfif and @ReqValue) and the
    ''' eight-column balance by date and by voucher number (@ByDate NULL).
    ''' </summary>
    <Fact>
    Public Sub StockQuantitiesPricesAndEightColumnBalance()
        Dim Goods = D.Insert("AccTotal", "Code", "51", "Title", "Goods"), Grain = D.Insert("AccControl", "Code", "01", "Title", "Grain")
        Dim Rice = D.Insert("AccDetail", "Code", "101", "Title", "Rice")
        Dim Doc501 = D.Voucher(501, #2/1/2032#, 1)(0), Doc502 = D.Voucher(502, #2/15/2032#, 1)(0)
        ' Five forms of one good: in warehouse 1, a type 2 form of 10 on 1/1, a type 0 form of 20
        ' with Haml 60 on 2/1 and a type 1 form of 8 on 2/15. In warehouse 2, a type 0 form of 5
        ' on 3/1 and a Flags 8 form of 100 on 3/5. Each tuple holds the form, Request, Value2,
        ' TotalPrice and extra detail columns.
        For Each f In {(Form(2, 1, #1/1/2032#, 1), 10D, 1D, 1000D, New Object() {}), (Form(0, 1, #2/1/2032#, 1), 20D, 2D, 2600D, {"Haml", 60D, "DocHeaderID", Doc501}),
                       (Form(1, 1, #2/15/2032#, 1), 8D, 1D, 960D, {"DocHeaderID", Doc502}), (Form(0, 2, #3/1/2032#, 2), 5D, 0D, 1000D, {}),
                       (Form(0, 3, #3/5/2032#, 2, "Flags", 8L), 100D, 0D, 100D, {})}
            ' NetPrice is derived as TotalPrice / Request, for example 2600 / 20 = 130.
            D.Insert("AccWarehouseDetails", New Object() {"WarehouseID", f.Item1, "OrderTotalID", Goods, "OrderControlID", Grain, "OrderDetailID1", Rice, "OrderDetailID2", 0L,
                     "Request", f.Item2, "Value2", f.Item3, "NetPrice", f.Item4 / f.Item2, "TotalPrice", f.Item4}.Concat(f.Item5).ToArray)
        Next

        Dim Acc = {Db.P("@TotalID", SqlDbType.BigInt, Goods), Db.P("@ControlID", SqlDbType.BigInt, Grain), Db.P("@DetailID1", SqlDbType.BigInt, Rice), Db.P("@DetailID2", SqlDbType.BigInt, 0)}
        ' In warehouse 1 only, RequestIn is 30 = 10 (type 2) + 20 (type 0) and RequestOut is 8
        ' (type 1). The second unit gives 1 + 2 = 3 in and 1 out, and warehouse 2's forms are not
        ' counted.
        Dim InOut = D.Proc("AccWarehouseGetInOut", Acc.Concat({Db.P("@WarehouseNo", SqlDbType.BigInt, 1)}).ToArray).Tables(0).Rows(0)
        Assert.Equal({30D, 8D, 3D, 1D}, {"RequestIn", "RequestOut", "RequestIn2", "RequestOut2"}.Select(Function(c) CDec(InOut(c))))

        ' Precision and scale are set on the output decimal so that it can carry four decimals.
        Dim TheMean = Db.Out("@TheMean", SqlDbType.Decimal)
        TheMean.Precision = 18 : TheMean.Scale = 4 : TheMean.Value = 0
        ' Fresh parameter objects are built here, since a SqlParameter still held by another
        ' command's collection cannot be added to a new one.
        Acc = {Db.P("@TotalID", SqlDbType.BigInt, Goods), Db.P("@ControlID", SqlDbType.BigInt, Grain), Db.P("@DetailID1", SqlDbType.BigInt, Rice), Db.P("@DetailID2", SqlDbType.BigInt, 0)}
        ' This runs up to 2/20 in warehouse 1, with Haml and discounts included. SumPrice is 3660
        ' = 1000 + 2600 + 60 Haml, SumNum is 30 = 10 + 20, and Mean is 3660 / 30 = 122, which also
        ' comes back in @TheMean. The type 1 form of 8 adds to neither sum.
        Dim Price = D.Proc("WareComputeNetPrice", Acc.Concat({Db.P("@UptoDate", SqlDbType.DateTime, "2032/02/20"), Db.P("@MeanType", SqlDbType.Int, 0),
            Db.P("@WarehouseID", SqlDbType.BigInt, 0), Db.P("@WarehouseNo", SqlDbType.BigInt, 1), Db.P("@MeanOnly", SqlDbType.Bit, 0), TheMean,
            Db.P("@UseHaml", SqlDbType.Bit, 1), Db.P("@UseTakhfif", SqlDbType.Bit, 1), Db.P("@ReqValue", SqlDbType.Decimal, 1D)}).ToArray).Tables(0).Rows(0)
        Assert.Equal({3660D, 30D, 122D, 122D}, {CDec(Price("SumPrice")), CDec(Price("SumNum")), CDec(Price("Mean")), CDec(TheMean.Value)})

        ' Warehouse8ColBalancePanel with the control 51-01 picked: every form type checked, all
        ' warehouses, note forms left out (@Flags2 -8).
        Dim Balance = Function(ByDate As Object, StartNum As Long, EndNum As Long)
                          ' The end date is 3/31 plus 20 hours less 0.1 s, that is 19:59:59.9.
                          ' With @WarehouseNo 0 and empty @WarehouseNums, forms of both warehouses
                          ' are counted.
                          Dim r = D.Proc("AccWarehouse8ColBalance", Db.P("@ByDate", SqlDbType.Bit, ByDate), Db.P("@StartDate", SqlDbType.DateTime, #2/1/2032#),
                              Db.P("@EndDate", SqlDbType.DateTime, #3/31/2032#.AddSeconds(60 * 60 * 20 - 0.1)), Db.P("@StartNum", SqlDbType.BigInt, StartNum),
                              Db.P("@EndNum", SqlDbType.BigInt, EndNum), Db.P("@TotalID", SqlDbType.BigInt, Goods), Db.P("@ControlID", SqlDbType.BigInt, Grain),
                              Db.P("@DetailID", SqlDbType.BigInt, 0), Db.P("@ParentCode", SqlDbType.NVarChar, "51-01"), Db.P("@WarehouseNo", SqlDbType.BigInt, 0),
                              Db.P("@WarehouseNums", SqlDbType.NVarChar, ""), Db.P("@Filter", SqlDbType.NVarChar, " FormType in (0,1,2,3,4,5,6,7,8,9,10,11,12,120,121) "),
                              Db.P("@Flags", SqlDbType.Int, "0"), Db.P("@Flags2", SqlDbType.Int, -8L)).Tables(0)
                          ' Each row becomes the account code, the title and the nine quantity and
                          ' rial columns in a fixed order, rounded to whole numbers.
                          Return r.Rows.Cast(Of DataRow).Select(Function(x) $"{x("AccCode")} {x("Title")} " & String.Join(" ",
                              {"RequestFirst", "RequestIn", "RequestOut", "RequestFirstRial", "RequestInRial", "RequestOutRial", "RequestFirst2", "RequestIn2", "RequestOut2"}.Select(Function(c) CDec(x(c)).ToString("0")))).ToArray
                      End Function
        ' By date from 2/1, RequestFirst 10 is the 1/1 form before the start, In is 25 = 20 + 5
        ' across both warehouses, and Out is 8. The rials are 1000, 3600 = 2600 + 1000 without the
        ' Haml, and 960. The second unit gives 1, 2 + 0 and 1. The Flags 8 form's 100 appears
        ' nowhere.
        Assert.Equal({"51-01-101 Rice 10 25 8 1000 3600 960 1 2 1"}, Balance(1, 0, 0))
        ' By voucher number 502 only, the 501 form's 20 (2600, 2) becomes the opening and the 502
        ' form gives the 8 out (960, 1). The forms with no voucher, the 10 and the 5, are not
        ' counted.
        Assert.Equal({"51-01-101 Rice 20 0 8 2600 0 960 2 0 1"}, Balance(DBNull.Value, 502, 502))
    End Sub

    ''' <summary>
    ''' Warehouse.DeleteFull, Factor.DeleteFull and SellFactor.DeleteFull: the form goes with its
    ''' voucher lines (and vouchers left empty), the forms it wrote, and the links other forms keep.
    ''' </summary>
    <Fact>
    Public Sub DeletingAFormTakesItsRelationsAlong()
        Dim Stock = D.Insert("AccTotal", "Code", "52", "Title", "Stock")
        ' Number of rows with the given ID, which is 0 once the row is deleted.
        Dim Count = Function(Table As String, ID As Long) CInt(D.Scalar("SELECT COUNT(*) FROM " & Table & " WHERE ID = @p0", ID))

        Dim Doc = D.Voucher(601, #4/1/2032#, 1, Db.Line(Stock, 0, 50), Db.Line(Stock, 50, 0))
        Dim Ware = Form(1, 9, #4/1/2032#, 1, "HamlDocItemID", Doc(2))
        Dim Detail = D.Insert("AccWarehouseDetails", "WarehouseID", Ware, "Request", 1D, "DocItemID", Doc(1))
        Dim Order = D.Insert("AccSellFactor", "Number", 9601, "WareOutID", Ware)
        Assert.Equal(1, CInt(First("DeleteWarehouseAndRelations", Db.P("@WarehouseID", SqlDbType.BigInt, Ware), Db.P("@OnlyRelation", SqlDbType.Bit, 0),
                                    Db.P("@wNotFactor", SqlDbType.Bit, 0), Db.P("@wNotSellFactor", SqlDbType.Bit, 0))))
        Assert.Equal({0, 0, 0, 0}, {Count("AccWarehouse", Ware), Count("AccWarehouseDetails", Detail), Count("AccDocHeader", Doc(0)), Count("AccDocItem", Doc(1))})
        Assert.Equal(0L, CLng(D.Scalar("SELECT WareOutID FROM AccSellFactor WHERE ID = @p0", Order)))

        Doc = D.Voucher(602, #4/2/2032#, 1, Db.Line(Stock, 0, 70), Db.Line(Stock, 70, 0))
        Dim Invoice = D.Insert("AccFactor", "Type", 1, "Number", 9602, "Date", #4/2/2032#)
        D.Insert("AccFactorDetail", "FactorID", Invoice, "Request", 1D, "DocItemID", Doc(1), "DocHeaderID", Doc(0))
        D.Insert("AccFactorPay", "FactorID", Invoice, "PayValue", 70D, "DocItemID", Doc(2), "DocHeaderID", Doc(0))
        Ware = Form(1, 10, #4/2/2032#, 1, "FromForm", 1, "FormID", Invoice)
        Order = D.Insert("AccSellFactor", "Number", 9602, "FactorID", Invoice)
        Assert.True(CBool(First("DeleteFactorAndRelations", Db.P("@FactorID", SqlDbType.BigInt, Invoice), Db.P("@OnlyRelation", SqlDbType.Bit, 0),
                                 Db.P("@fNotWare", SqlDbType.Bit, 0), Db.P("@fNotSellFactor", SqlDbType.Bit, 0))))
        ' The invoice, its details, the voucher and the warehouse form go, and the sell order
        ' stays with FactorID 0.
        Assert.Equal({0, 0, 0, 0}, {Count("AccFactor", Invoice), CInt(D.Scalar("SELECT COUNT(*) FROM AccFactorDetail WHERE FactorID = @p0", Invoice)), Count("AccDocHeader", Doc(0)), Count("AccWarehouse", Ware)})
        Assert.Equal(0L, CLng(D.Scalar("SELECT FactorID FROM AccSellFactor WHERE ID = @p0", Order)))

        Doc = D.Voucher(603, #4/3/2032#, 1, Db.Line(Stock, 0, 90), Db.Line(Stock, 90, 0))
        Invoice = D.Insert("AccFactor", "Type", 1, "Number", 9603, "Date", #4/3/2032#)
        Order = D.Insert("AccSellFactor", "Number", 9603, "DocItemID", Doc(1), "FactorID", Invoice)
        Dim Truck = D.Insert("AccSellFactorTrucks", "SellFactorID", Order, "DocItemID", Doc(2), "DocHeaderID", Doc(0))
        Ware = Form(1, 11, #4/3/2032#, 1, "FromForm", 2, "FormID", Order)
        Assert.True(CBool(First("DeleteSellFactorAndRelations", Db.P("@SellFactorID", SqlDbType.BigInt, Order), Db.P("@OnlyRelation", SqlDbType.Bit, 0),
                                 Db.P("@sNotWare", SqlDbType.Bit, 0), Db.P("@sNotFactor", SqlDbType.Bit, 0))))
        ' In the invoice case the order only lost its link, but here deleting the order also
        ' removes the linked invoice, along with the truck, the voucher and the warehouse form.
        Assert.Equal({0, 0, 0, 0, 0}, {Count("AccSellFactor", Order), Count("AccSellFactorTrucks", Truck), Count("AccDocHeader", Doc(0)), Count("AccWarehouse", Ware), Count("AccFactor", Invoice)})
    End Sub

    ''' <summary>
    ''' The renumbering of sell orders, invoices (of one type) and warehouse forms (of one type in
    ''' one warehouse) by date, as the ExecuteProcedure helpers call them; then SellFactor's
    ''' GetValueList (CreateIDList) lists the orders whose voucher line is gone.
    ''' </summary>
    <Fact>
    Public Sub FormsAreRenumberedByDateAndListed()
        ' The range renumbers orders 701 to 703 starting from 701. The DocItemID values serve
        ' CreateIDList at the end: one is 0 and two are IDs taken to be absent from AccDocItem.
        Dim Range = {Db.P("@StartNumber", SqlDbType.Int, 701), Db.P("@FromNumber", SqlDbType.Int, 701), Db.P("@ToNumber", SqlDbType.Int, 703)}
        Dim Orders = {D.Insert("AccSellFactor", "Number", 701, "OrderDate", #5/3/2032#, "DocItemID", 999999L),
                      D.Insert("AccSellFactor", "Number", 702, "OrderDate", #5/1/2032#, "DocItemID", 0L),
                      D.Insert("AccSellFactor", "Number", 703, "OrderDate", #5/2/2032#, "DocItemID", 999998L)}
        ' By OrderDate (5/1, 5/2, 5/3), Orders(1) takes 701, Orders(2) 702 and Orders(0) 703, and
        ' 3 is returned.
        Assert.Equal(3, CInt(First("ReorderSellFactorNumbers", Range)))
        Assert.Equal({Orders(1), Orders(2), Orders(0)}, D.Column("SELECT ID FROM AccSellFactor WHERE Number BETWEEN 701 AND 703 ORDER BY Number").Select(Function(o) CLng(o)))

        Dim Invoices = {D.Insert("AccFactor", "Type", 1, "Number", 801, "Date", #5/2/2032#), D.Insert("AccFactor", "Type", 1, "Number", 802, "Date", #5/1/2032#),
                        D.Insert("AccFactor", "Type", 2, "Number", 801, "Date", #5/9/2032#)}
        ' Only type 1 invoices are renumbered: the 5/1 invoice becomes 801 and the 5/2 invoice
        ' 802, and 2 is returned. The type 2 invoice keeps 801.
        Assert.Equal(2, CInt(First("ReorderFactorNumbers", Db.P("@FormType", SqlDbType.Int, 1), Db.P("@StartNumber", SqlDbType.Int, 801),
                            Db.P("@FromNumber", SqlDbType.Int, 801), Db.P("@ToNumber", SqlDbType.Int, 802))))
        Assert.Equal({802L, 801L, 801L}, Invoices.Select(Function(i) CLng(D.Scalar("SELECT Number FROM AccFactor WHERE ID = @p0", i))))

        Dim Forms = {Form(0, 5, #5/2/2032#, 3), Form(0, 9, #5/1/2032#, 3), Form(1, 7, #5/1/2032#, 3)}
        ' Type 0 forms of warehouse 3, with no range given, are numbered from 1: the 5/1 form (9)
        ' becomes 1 and the 5/2 form (5) becomes 2. The type 1 form keeps 7. The count of 2
        ' assumes no other type 0 forms in warehouse 3.
        Assert.Equal(2, CInt(First("ReorderWarehouseNumbers", Db.P("@FormType", SqlDbType.Int, 0), Db.P("@WarehouseNo", SqlDbType.BigInt, 3), Db.P("@StartNumber", SqlDbType.Int, 1))))
        Assert.Equal({2L, 1L, 7L}, Forms.Select(Function(i) CLng(D.Scalar("SELECT Number FROM AccWarehouse WHERE ID = @p0", i))))

        ' @@RESULT is an output parameter that receives the query's first column joined with
        ' commas, in query order.
        Dim Result = New SqlParameter("@@RESULT", SqlDbType.NVarChar, 8000) With {.Direction = ParameterDirection.Output}
        ' After renumbering, 701 carries DocItemID 0, which matches the ID 0 placeholder line,
        ' while 702 and 703 carry the absent IDs, so the result is 702,703.
        D.Proc("CreateIDList", New SqlParameter("@@CMD", SqlDbType.NVarChar, 8000) With {.Value = "Select Number from AccSellFactor WHERE Number BETWEEN 701 AND 703 AND not DocItemID in (Select ID from AccDocItem WITH(NOLOCK)) ORDER BY Number"}, Result)
        Assert.Equal("702,703", CStr(Result.Value))
    End Sub

    ''' <summary>SellFactor.CheckTruckDupplicate: the same truck on the same day, or the same waybill.</summary>
    <Fact>
    Public Sub TruckDuplicatesAreFound()
        ' One truck on 6/1 at 08:00, number 12-345, with waybill B1 and serial S1.
        Dim Truck = D.Insert("AccSellFactorTrucks", "Date", #6/1/2032 8:00:00 AM#, "TruckNo", "12-345", "Weigh", 1000D, "Pack", 10, "BarName", "B1", "BarnameSerial", "S1")
        Dim Check = Function(ExID As Long, Day As Date, TruckNo As String, Weight As Decimal, Pack As Integer, Barname As String, Serial As String)
                        ' @RESULT is read back as a Boolean, where nonzero means a duplicate.
                        Dim Result = New SqlParameter("@RESULT", SqlDbType.Int, 8) With {.Direction = ParameterDirection.Output}
                        D.Proc("CheckSellFactorTruckDupplicate", Db.P("@ExID", SqlDbType.BigInt, ExID), Db.P("@TruckDate", SqlDbType.DateTime, Day),
                               New SqlParameter("@TruckNo", SqlDbType.NVarChar, 50) With {.Value = TruckNo}, Db.P("@Weight", SqlDbType.Decimal, Weight),
                               Db.P("@Pack", SqlDbType.Int, Pack), New SqlParameter("@Barname", SqlDbType.NVarChar, 50) With {.Value = Barname},
                               New SqlParameter("@Serial", SqlDbType.NVarChar, 50) With {.Value = Serial}, Result)
                        Return CBool(Result.Value)
                    End Function
        ' The same truck later on the same day is a duplicate. Passed as @ExID, the truck does not
        ' match itself. Another truck on another day with the same waybill and serial is again a
        ' duplicate.
        Assert.True(Check(0, #6/1/2032 3:00:00 PM#, "12-345", 1000, 10, "", ""))
        Assert.False(Check(Truck, #6/1/2032 3:00:00 PM#, "12-345", 1000, 10, "", ""))
        Assert.True(Check(0, #6/9/2032#, "99-999", 5, 1, "B1", "S1"))
    End Sub

    ''' <summary>SharedData.FillZeroIDs runs AccAddZeroRows when the placeholder voucher is missing.</summary>
    <Fact>
    Public Sub FillZeroIDsRestoresThePlaceholderVoucher()
        ' Removes the ID 0 placeholder line and header. D.Scalar only runs the batch here.
        D.Scalar("DELETE FROM AccDocItem WHERE ID = 0; DELETE FROM AccDocHeader WHERE ID = 0")
        Dim ds As New dsDoc
        Using Conn = D.Connection(), Cmd As New SqlCommand("", Conn)
            Conn.Open()
            ' FillZeroIDs gets a command on an already opened connection. Afterwards the ID 0
            ' header and line are in the dataset, and the line row is back in the database.
            SharedData.FillZeroIDs(ds, Cmd)
        End Using
        Assert.NotNull(ds.AccDocHeader.FindByID(0))
        Assert.NotNull(ds.AccDocItem.FindByID(0))
        Assert.Equal(1, CInt(D.Scalar("SELECT COUNT(*) FROM AccDocItem WHERE ID = 0")))
    End Sub
End Class
