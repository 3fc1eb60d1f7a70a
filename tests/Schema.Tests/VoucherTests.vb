' Checks the stored procedures that maintain vouchers against the collection's shared company
' database. Each test builds vouchers with D.Voucher, whose returned array holds the header ID at
' index 0 and then the line IDs in the order given. It then runs a procedure through D.Proc or its
' own SqlCommand and reads the rows back with D.Scalar and D.Column. The constructor runs before
' every test and adds two new total accounts, which Pair uses for its balanced debit and credit
' lines. Every voucher gets its own number, and only the unbalanced-list test allows for other
' tests' rows by checking membership.
Imports System.Data.SqlClient
Imports AccWinData
Imports Xunit
Imports Db = Schema.Tests.CompanyDatabase

''' <summary>
''' Voucher maintenance procedures as Document and the ledger forms call them, on vouchers of 2031
''' numbered from 201 on.
''' </summary>
<Collection("Company database")>
Public Class VoucherTests
    Private ReadOnly D As CompanyDatabase
    ''' <summary>
    ''' IDs of the two total accounts added for the current test. xUnit builds a new instance, and
    ''' so new accounts, for each test.
    ''' </summary>
    Private ReadOnly Cash, Bank As Long

    Public Sub New(ByVal D As CompanyDatabase)
        Me.D = D
        Cash = D.Insert("AccTotal", "Code", "41", "Title", "Cash")
        Bank = D.Insert("AccTotal", "Code", "42", "Title", "Bank")
    End Sub

    ''' <summary>
    ''' Two lines of one relation, Value as a debit on Cash and Value as a credit on Bank, so the
    ''' voucher balances. The array fills D.Voucher's line list.
    ''' </summary>
    Private Function Pair(ByVal Value As Decimal, Optional ByVal Relation As Integer = 1) As Object()()
        Return {Db.Line(Cash, Value, 0, "RelationID", Relation), Db.Line(Bank, 0, Value, "RelationID", Relation)}
    End Function

    ''' <summary>Document.GetUnBalancedDocs: a count, then the numbers read with GetInt64.</summary>
    <Fact>
    Public Sub UnBalancedDocsListsTheVouchersWhoseSidesDiffer()
        ' Voucher 201 balances at 10 against 10. Voucher 202 has a debit of 10 against a credit of
        ' 9, so only 202 should be listed.
        D.Voucher(201, #1/1/2031#, 1, Pair(10))
        D.Voucher(202, #1/1/2031#, 1, Db.Line(Cash, 10, 0), Db.Line(Bank, 0, 9))
        ' The procedure returns two result sets: first a row with the count, then one row per
        ' unbalanced voucher number.
        Using Conn = D.Connection(), Com As New SqlCommand("UnBalancedDocs", Conn) With {.CommandType = CommandType.StoredProcedure}
            Conn.Open()
            Using dr = Com.ExecuteReader
                Assert.True(dr.Read)
                Dim Count = dr.GetInt32(0)
                Assert.True(dr.NextResult)
                Dim Numbers As New List(Of Long)
                While dr.Read
                    Numbers.Add(dr.GetInt64(0))
                End While
                ' The numbers are only checked for membership, since vouchers from other tests in
                ' the shared database may also be unbalanced. The count must still match the rows
                ' listed.
                Assert.Equal(Count, Numbers.Count)
                Assert.Contains(202L, Numbers)
                Assert.DoesNotContain(201L, Numbers)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Document.DeleteZeroDocs, Document.CombineDocs (by ID and by date) and MoveDocItems: lines
    ''' move with their relations renumbered after the target's, and the emptied vouchers go.
    ''' </summary>
    <Fact>
    Public Sub VouchersAreCleanedCombinedAndMoved()
        ' Zero carries a balanced pair plus a 0/0 line, and AllZero has only a 0/0 line.
        Dim Zero = D.Voucher(203, #1/2/2031#, 1, Pair(10).Concat({Db.Line(Cash, 0, 0)}).ToArray)
        Dim AllZero = D.Voucher(204, #1/2/2031#, 1, Db.Line(Cash, 0, 0))
        For Each Doc In {Zero(0), AllZero(0)}
            D.Proc("DeleteZeroDocs", Db.P("@DocID", SqlDbType.BigInt, Doc))
        Next
        ' From Zero only the 0/0 line goes, leaving 2 of its 3 lines. AllZero, left without lines,
        ' loses its header too.
        Assert.Equal(2, CInt(D.Scalar("SELECT COUNT(*) FROM AccDocItem WHERE HeaderID = @p0", Zero(0))))
        Assert.Equal(0, CInt(D.Scalar("SELECT COUNT(*) FROM AccDocHeader WHERE ID = @p0", AllZero(0))))

        Dim Into = D.Voucher(205, #1/3/2031#, 1, Pair(10)), From = D.Voucher(206, #1/3/2031#, 1, Pair(20))
        ' Moving voucher 206 into 205 returns 2, matching the two lines of 206.
        Assert.Equal(2, CInt(D.Proc("CombineDocs", Db.P("@IDFrom", SqlDbType.BigInt, From(0)), Db.P("@IDTo", SqlDbType.BigInt, Into(0))).Tables(0).Rows(0)(0)))
        ' In ShowOrder, the target's own pair keeps relation 1 and the moved pair follows as
        ' relation 2. DocValue becomes 10 + 20 = 30, and 206's header is gone.
        Assert.Equal({"1 10", "1 0", "2 20", "2 0"}, D.Column("SELECT CAST(RelationID AS nvarchar(5)) + ' ' + CAST(CAST(Debit AS int) AS nvarchar(10)) FROM AccDocItem WHERE HeaderID = @p0 ORDER BY ShowOrder", Into(0)).Cast(Of String))
        Assert.Equal(30D, CDec(D.Scalar("SELECT DocValue FROM AccDocHeader WHERE ID = @p0", Into(0))))
        Assert.Null(D.Scalar("SELECT ID FROM AccDocHeader WHERE ID = @p0", From(0)))

        ' Two vouchers fall on 1/10 and one on 1/11. Combining folds 208 into 207 and returns 1,
        ' and 209 keeps its header as the only voucher on its day. Voucher 207 ends with all 4
        ' lines.
        Dim Day1a = D.Voucher(207, #1/10/2031#, 1, Pair(1)), Day1b = D.Voucher(208, #1/10/2031#, 1, Pair(2)), Day2 = D.Voucher(209, #1/11/2031#, 1, Pair(3))
        Assert.Equal(1, CInt(D.Proc("CombineDocsByDate", Db.P("@DateInto", SqlDbType.DateTime, #1/10/2031#), Db.P("@DateUntil", SqlDbType.DateTime, #1/11/2031#)).Tables(0).Rows(0)(0)))
        Assert.Equal({Day1a(0), Day2(0)}, D.Column("SELECT ID FROM AccDocHeader WHERE Number IN (207, 208, 209) ORDER BY ID").Select(Function(o) CLng(o)))
        Assert.Equal(4, CInt(D.Scalar("SELECT COUNT(*) FROM AccDocItem WHERE HeaderID = @p0", Day1a(0))))

        ' Moved1 and Moved2 carry relations 1 and 2. The moved relations are renumbered from
        ' @MaxRelationID + 1, not from the target's own highest (1), so with 5 they become 6 and
        ' 7, giving 1,1,6,6,7,7. The 4 returned matches the four lines moved, and only the
        ' target's header remains.
        Dim Target = D.Voucher(210, #1/12/2031#, 1, Pair(1)), Moved1 = D.Voucher(211, #1/12/2031#, 1, Pair(2)), Moved2 = D.Voucher(212, #1/12/2031#, 1, Pair(3, 2))
        Assert.Equal(4, CInt(D.Proc("MoveDocItems", Db.P("@DocIDs", SqlDbType.VarChar, Moved1(0) & "," & Moved2(0)), Db.P("@MaxRelationID", SqlDbType.Int, 5),
                                    Db.P("@IDTo", SqlDbType.BigInt, Target(0))).Tables(0).Rows(0)(0)))
        Assert.Equal({1, 1, 6, 6, 7, 7}, D.Column("SELECT RelationID FROM AccDocItem WHERE HeaderID = @p0 ORDER BY RelationID", Target(0)).Select(Function(o) CInt(o)))
        Assert.Equal(1, CInt(D.Scalar("SELECT COUNT(*) FROM AccDocHeader WHERE Number IN (210, 211, 212)")))
    End Sub

    ''' <summary>
    ''' Document.DeleteDocDetails: keeping cheque lines and confirmed lines, the other lines of the
    ''' voucher go and the forms written from them lose their link.
    ''' </summary>
    <Fact>
    Public Sub DeleteDocDetailKeepsChequeAndConfirmedLines()
        Dim Doc = D.Voucher(213, #1/13/2031#, 1, Db.Line(Cash, 5, 0), Db.Line(Bank, 0, 5, "Confirmed", 1), Db.Line(Cash, 3, 0), Db.Line(Bank, 0, 3))
        D.Insert("AccChequeIn", "DocItemID", Doc(1), "ChequeNo", "77")
        Dim Order = D.Insert("AccSellFactor", "Number", 9213, "DocItemID", Doc(3))
        D.Proc("SP_DeleteDocDetailFromHeader", Db.P("@HeaderID", SqlDbType.BigInt, Doc(0)), New SqlParameter("@where", SqlDbType.VarChar, 500) With {.Value = ""},
               Db.P("@DeleteChekDocItem", SqlDbType.Bit, False), Db.P("@JustNoneComplate", SqlDbType.Bit, True))
        Assert.Equal({Doc(1), Doc(2)}, D.Column("SELECT ID FROM AccDocItem WHERE HeaderID = @p0 ORDER BY ID", Doc(0)).Select(Function(o) CLng(o)))
        Assert.Equal(0L, CLng(D.Scalar("SELECT DocItemID FROM AccSellFactor WHERE ID = @p0", Order)))
    End Sub

    ''' <summary>
    ''' Document.FillOtherArticle loads the opposite lines into AccDocumentGoods; FindRelatedObject
    ''' names the form a line came from, as LedgerShow reads it (a NULL ID is none).
    ''' </summary>
    <Fact>
    Public Sub OppositeLinesAndTheFormsBehindLinesAreFound()
        Dim Doc = D.Voucher(214, #1/14/2031#, 1, Pair(30, 1).Concat(Pair(5, 2)).ToArray)
        Using Conn = D.Connection(), Comm As New SqlCommand("FillOtherArticle", Conn) With {.CommandType = CommandType.StoredProcedure}
            Comm.Parameters.Add("@BaseID", SqlDbType.BigInt).Value = Doc(1)
            Conn.Open()
            Using dt As New dsReports.AccDocumentGoodsDataTable
                dt.Load(Comm.ExecuteReader, LoadOption.OverwriteChanges)
                Assert.Equal({Doc(2)}, dt.Select(Function(r) r.ItemID))
                Assert.Equal({30D, 214L}, {dt(0).Credit, dt(0).Number})
            End Using
        End Using

        Dim Order = D.Insert("AccSellFactor", "Number", 9214, "DocItemID", Doc(1))
        Dim Ware = D.Insert("AccWarehouse", "InOROut", 0, "Number", 9214, "Date", #1/14/2031#)
        D.Insert("AccWarehouseDetails", "WarehouseID", Ware, "DocItemID", Doc(2))
        Dim Chicken = D.Insert("Chicken", "Number", 9214, "DocItemID", Doc(3))
        Dim Related = Function(ItemID As Long) As String
                          Dim Result = Db.Out("@Result", SqlDbType.Int), ResultID = Db.Out("@ResultID", SqlDbType.BigInt)
                          D.Proc("FindRelatedObject", Db.P("@ItemID", SqlDbType.BigInt, ItemID), Result, ResultID)
                          Return Result.Value & " " & If(ResultID.Value Is DBNull.Value, 0L, CLng(ResultID.Value))
                      End Function
        ' 1 SellFactor, 9 Warehouse, 18 Chikcen, 0 None (Document.RelatedObjectType).
        Assert.Equal({"1 " & Order, "9 " & Ware, "18 " & Chicken, "0 0"}, Doc.Skip(1).Select(Related))
    End Sub

    ''' <summary>
    ''' LedgerPanel's summary by periods: CreateBreifByDateNumbers numbers the vouchers by 7-day
    ''' periods, then the caller's own query groups them by TempNumber and TempDate.
    ''' </summary>
    <Fact>
    Public Sub BriefByDateGroupsTheVouchersIntoPeriods()
        ' Debits of 4 on 2/1, 6 on 2/7 and 1 on 2/9, all on the Cash account.
        For Each v In {(215, #2/1/2031#, 4D), (216, #2/7/2031#, 6D), (217, #2/9/2031#, 1D)}
            D.Voucher(v.Item1, v.Item2, 1, Pair(v.Item3))
        Next
        Using Conn = D.Connection(), Cmd As New SqlCommand("CreateBreifByDateNumbers", Conn) With {.CommandType = CommandType.StoredProcedure}
            ' With 7-day periods from 2/1, the first period covers 2/1 to 2/7 and the second
            ' starts on 2/8. Vouchers 215 and 216 therefore share period 1, and 217 falls in
            ' period 2.
            Cmd.Parameters.Add("@DAYS", SqlDbType.Int).Value = 7
            Cmd.Parameters.Add("@StartDate", SqlDbType.DateTime).Value = #2/1/2031#
            Conn.Open()
            Cmd.ExecuteNonQuery()
            ' The same command and open connection then read what the procedure wrote into
            ' AccDocumentGoodsPhase2.
            Cmd.CommandType = CommandType.Text
            Cmd.Parameters.Clear()
            ' TotalID = Cash keeps only the debit side of Pair, and grouping by IsZero(Credit)
            ' keeps debit and credit sums apart. Number still holds the original voucher numbers,
            ' so the BETWEEN picks this test's rows.
            Cmd.CommandText = "SELECT 0 as ID, TempNumber as Number, Min(UserNumber) as UserNumber, TempDate as DocDate, Flags, 0 as ItemID, TotalID, 0 as ControlID, 0 as DetailID1, 0 as DetailID2,IsPermanent, Sum(Credit) as Credit, Sum(Debit) as Debit, " &
                              "'Summary' as Description, dbo.FARSI_DATE2(TempDate) as DocDatePer, 0 as Selected FROM AccDocumentGoodsPhase2 WITH(NOLOCK)" &
                              " Where TotalID=" & Cash & " AND Number BETWEEN 215 AND 217 GROUP BY dbo.IsZero(Credit), TempNumber, TempDate, TotalID, Flags, IsPermanent order by number"
            Using dt As New dsReports.AccDocumentGoodsDataTable
                dt.Load(Cmd.ExecuteReader)
                ' Period 1 has TempDate 2/1, lowest UserNumber 215 and a debit of 4 + 6 = 10.
                ' Period 2 has 2/8, 217 and 1.
                Assert.Equal({$"1 2031-02-01 {Persian(#2/1/2031#)} 215 10", $"2 2031-02-08 {Persian(#2/8/2031#)} 217 1"},
                             dt.Select(Function(r) $"{r.Number} {r.DocDate:yyyy-MM-dd} {r.DocDatePer} {r.UserNumber} {r.Debit:0}"))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Builds the expected DocDatePer text. FunctionTests checks that FARSI_DATE2 returns this
    ''' Value(True) form.
    ''' </summary>
    Private Shared Function Persian(ByVal Day As Date) As String
        Return New DorraTia.PersianDate(Day).Value(True)
    End Function

    ''' <summary>Document.RearrangeDocNumbers: the range renumbered from StartNumber by date.</summary>
    <Fact>
    Public Sub ReorderDocumentNumbersFollowsTheDates()
        ' Numbers 301 to 303 hold the dates 4/5, 4/1 and 4/3. Renumbering from 311 by date gives
        ' Early 311, Middle 312 and Late 313, and the procedure returns 3.
        Dim Late = D.Voucher(301, #4/5/2031#, 1, Pair(1)), Early = D.Voucher(302, #4/1/2031#, 1, Pair(1)), Middle = D.Voucher(303, #4/3/2031#, 1, Pair(1))
        Using Conn = D.Connection(), Com As New SqlCommand("ReorderDocumentNumbers", Conn) With {.CommandType = CommandType.StoredProcedure}
            Com.Parameters.Add("@StartNumber", SqlDbType.Int).Value = 311
            Com.Parameters.Add("@FromNumber", SqlDbType.Int).Value = 301
            Com.Parameters.Add("@ToNumber", SqlDbType.Int).Value = 303
            Conn.Open()
            Assert.Equal(3, CInt(Com.ExecuteScalar))
        End Using
        Assert.Equal({Early(0), Middle(0), Late(0)}, D.Column("SELECT ID FROM AccDocHeader WHERE Number BETWEEN 311 AND 313 ORDER BY Number").Select(Function(o) CLng(o)))
    End Sub
End Class
