' Tests the Orders entry point, which writes CRM orders as sell invoices, against the shared
' Database fixture. The constructor points the shared Orders.ConnStr at the fixture database, and
' this must happen before any call to Orders. Order fixes every argument except the error code,
' order ID, buyer code and sell price; an order ID of 0 creates an invoice and a known ID updates
' it. All tests share one database, so counts and numbers are compared with values read at the
' start of each test.
Imports Xunit
Imports ZenviLix.CRMJoin

Public Class OrdersTests
    Implements IClassFixture(Of Database)
    Private ReadOnly Db As Database

    Public Sub New(ByVal Db As Database)
        Me.Db = Db
        Orders.ConnStr = Db.ConnStr
    End Sub

    ''' <summary>
    ''' ErrCode is ByRef and receives the result code; these tests treat 0 as success.
    ''' </summary>
    Private Function Order(ByRef ErrCode As Integer, ByVal OrderID As Long, ByVal BuyerCode As String, ByVal SellPrice As Decimal) As Long
        Return Orders.Order(ErrCode, OrderID, #3/10/2019#, "501", "CRM", BuyerCode, "601", "2", "two tonnes", 3, 0, SellPrice, 3, 0, 2.5D,
                            "Tehran", "Karaj", "Street 1", "first order", True, "0012345678", "021555", "1234567890", "A1")
    End Function

    <Fact>
    Public Sub NewOrderIsWrittenAsNextInvoiceAndAnUpdateChangesIt()
        Dim Err As Integer = -1
        ' COALESCE makes an empty table count as 0, so the first invoice would be expected as
        ' number 1.
        Dim Last = Db.Scalar("SELECT COALESCE(MAX(Number), 0) FROM AccSellFactor")
        Dim ID = Order(Err, 0, "701", 3D)
        Assert.Equal(0, Err)
        Assert.True(ID > 0)
        Assert.Equal(CLng(Last) + 1, CLng(Db.Scalar("SELECT Number FROM AccSellFactor WHERE ID=" & ID)))
        Assert.Equal(7L, CLng(Db.Scalar("SELECT RequestUnit FROM AccSellFactor WHERE ID=" & ID)))
        Assert.Equal(Db.Scalar("SELECT ID FROM AccDetail WHERE Code='701'"), Db.Scalar("SELECT BuyerDetailID1 FROM AccSellFactor WHERE ID=" & ID))
        Assert.Equal("Karaj", Db.Scalar("SELECT Destination FROM AccSellFactor WHERE ID=" & ID))

        ' Passing the new ID back updates the same invoice, whose price moves from 3 to 4.
        Assert.Equal(ID, Order(Err, ID, "701", 4D))
        Assert.Equal(0, Err)
        Assert.Equal(4D, CDec(Db.Scalar("SELECT SellPrice FROM AccSellFactor WHERE ID=" & ID)))
    End Sub

    <Fact>
    Public Sub OrderUnderACultureWithDecimalCommaAndDayFirstKeepsPricesAndDate()
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        ' de-DE writes 2.5 as 2,5 and puts the day first; the price and the 10 March 2019 date
        ' must still be stored as given.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Dim Err As Integer = -1
            Dim ID = Order(Err, 0, "701", 3D)
            Assert.Equal(0, Err)
            Assert.Equal(2.5D, CDec(Db.Scalar("SELECT BuyPrice FROM AccSellFactor WHERE ID=" & ID)))
            Assert.Equal(#3/10/2019#, CDate(Db.Scalar("SELECT OrderDate FROM AccSellFactor WHERE ID=" & ID)))
        Finally
            ' The culture is restored in Finally so later tests on this thread are not affected.
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
    End Sub

    <Fact>
    Public Sub UnknownBuyerOrMissingInvoiceWritesNothing()
        Dim Err As Integer
        Dim Count = Db.Scalar("SELECT COUNT(*) FROM AccSellFactor")
        ' An unknown buyer code returns 0 with code 1004. An order ID that does not exist is
        ' returned as passed, with code 1001. Neither adds a row.
        Assert.Equal(0L, Order(Err, 0, "999", 3D))
        Assert.Equal(1004, Err)
        Assert.Equal(987654L, Order(Err, 987654, "701", 3D))
        Assert.Equal(1001, Err)
        Assert.Equal(Count, Db.Scalar("SELECT COUNT(*) FROM AccSellFactor"))
    End Sub

    <Fact>
    Public Sub ACodeWhoseControlIsMissingIsNotFound()
        Using Conn As New SqlClient.SqlConnection(Db.ConnStr)
            Conn.Open()
            ' Code 1-99 names total 1 with control 99, which the fixture never inserts.
            Assert.False(CRMJoin.Tools.FindAccListRow(Conn, "1-99", 0, 0, 0, 0))
        End Using
    End Sub
End Class
