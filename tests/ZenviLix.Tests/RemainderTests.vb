Imports Xunit
Imports System.Data.SqlClient
Imports AccWin.CRMJoin

Public Class RemainderTests
    Implements IClassFixture(Of Database)
    Private ReadOnly Db As Database

    Public Sub New(ByVal Db As Database)
        Me.Db = Db
    End Sub

    <Fact>
    Public Sub BalanceAddsCreditSalesToTheLedgerAndStopsAtAnUnknownCode()
        Const Acc As String = "1, (SELECT ID FROM AccControl WHERE Code='10'), (SELECT ID FROM AccDetail WHERE Code='701'), 0"
        Using Conn As New SqlConnection(Db.ConnStr)
            Conn.Open()
            Db.Run(Conn, "INSERT INTO AccDocHeader (Number, DocDate) VALUES (1, '2019-05-01')")
            Db.Run(Conn, "INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, DetailID1, DetailID2, Debit, Credit) VALUES (1, " & Acc & ", 500, 0), (1, " & Acc & ", 0, 200)")
            ' A credit sale (SellType 3, BuyerPaid) of 2 units at 3 to the account, with no truck yet: 3 * 1000 * 2.
            Db.Run(Conn, "INSERT INTO AccSellFactor (Number, OrderDate, BuyerTotalID, BuyerControlID, BuyerDetailID1, BuyerDetailID2, Request, SellPrice, SellType, ControlA, BuyerPaid) VALUES (900, '2019-05-01', " & Acc & ", 2, 3, 3, 1, 1)")
            ' A credit purchase from account 601 on a cash sale, whose truck of 1500 is posted: 2 * 1500 owed to it.
            Db.Run(Conn, "INSERT INTO AccSellFactor (Number, OrderDate, SellerTotalID, SellerControlID, SellerDetailID1, SellerDetailID2, BuyPrice, BuyType, SellType, ControlC, SellerPaid) VALUES (901, '2019-05-01', " & Acc.Replace("701", "601") & ", 2, 3, 1, 1, 1)")
            Db.Run(Conn, "INSERT INTO AccSellFactorTrucks (SellFactorID, Weigh, DocItemID) SELECT ID, 1500, 1 FROM AccSellFactor WHERE Number=901")
        End Using
        Dim Err As Integer, V1, V2, V3 As Decimal
        Assert.Equal(6300D, Factor.Remainder(Db.ConnStr, "1-10-701", #5/1/2019#, Err, V1, V2, V3))
        Assert.Equal(0, Err)
        Assert.Equal({300D, 6000D, 0D}, {V1, V2, V3})
        ' The balance to a later day still counts the postings and the sale of 1 May.
        Assert.Equal(6300D, Factor.Remainder(Db.ConnStr, "1-10-701", #6/1/2019#, Err, V1, V2, V3))
        ' Under a day-first culture the sale of 1 May is still counted to 1 May.
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            Assert.Equal(6300D, Factor.Remainder(Db.ConnStr, "1-10-701", #5/1/2019#, Err, V1, V2, V3))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try

        Assert.Equal(-3000D, Factor.Remainder(Db.ConnStr, "1-10-601", #5/1/2019#, Err, V1, V2, V3))

        Assert.Equal(0D, Factor.Remainder(Db.ConnStr, "1-99-701", #5/1/2019#, Err, V1, V2, V3))
        Assert.Equal(3, Err)
    End Sub
End Class
