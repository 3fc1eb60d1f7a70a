' Five vouchers are posted on shared Debtors and Sales accounts, each with its own mix of
' customer, cost centre, project, date and flag. The same vouchers are then read back through each
' balance procedure, once per filter setting. Each result row is flattened to one line of text and
' compared whole, so a row's order, its title and every amount count. The helper lambdas build the
' parameter lists, since the procedures read them by name and missing ones take their defaults.
Imports System.Data.SqlClient
Imports Xunit
Imports Db = Schema.Tests.CompanyDatabase

''' <summary>
''' The balance procedures as BalancePanel, BalanceCostCenterPanel and SharedData.GetAccountValues
''' call them, on vouchers of 2029/2030: an opening voucher, two ordinary ones, a note and one
''' before the range.
''' </summary>
<Collection("Company database")>
Public Class BalanceTests
    ''' <summary>
    ''' The collection's shared database, so every test in "Company database" writes into it and
    ''' must keep to its own codes and numbers.
    ''' </summary>
    Private ReadOnly D As CompanyDatabase

    Public Sub New(ByVal D As CompanyDatabase)
        Me.D = D
    End Sub

    <Fact>
    Public Sub BalancesAddUpTheirVouchersPerAccountCostCenterAndProject()
        ' Insert returns each new row's identity, and those IDs tie the voucher lines to their
        ' accounts; the codes join as 31-01-001 in the results.
        Dim Debtors = D.Insert("AccTotal", "Code", "31", "Title", "Debtors"), Sales = D.Insert("AccTotal", "Code", "71", "Title", "Sales")
        Dim Customers = D.Insert("AccControl", "Code", "01", "Title", "Customers")
        Dim A = D.Insert("AccDetail", "Code", "001", "Title", "Customer A"), B = D.Insert("AccDetail", "Code", "002", "Title", "Customer B")
        Dim Shop = D.Insert("AccDetail", "Code", "901", "Title", "Shop"), Build = D.Insert("AccDetail", "Code", "902", "Title", "Building")
        ' The third argument is the voucher's Flags; 101 is dated before Start, 102 carries flag 2
        ' and 105 flag 0.
        D.Voucher(101, #12/20/2029#, 1, Db.Line(Debtors, 5, 0, "ControlID", Customers, "DetailID1", B, "CostCenter", Shop), Db.Line(Sales, 0, 5))
        D.Voucher(102, #1/5/2030#, 2, Db.Line(Debtors, 100, 0, "ControlID", Customers, "DetailID1", A), Db.Line(Sales, 0, 100))
        D.Voucher(103, #2/10/2030#, 1, Db.Line(Debtors, 40, 0, "ControlID", Customers, "DetailID1", A, "CostCenter", Shop), Db.Line(Sales, 0, 40, "CostCenter", Shop))
        D.Voucher(104, #3/1/2030#, 1, Db.Line(Debtors, 25, 0, "ControlID", Customers, "DetailID1", B, "CostCenter", Shop, "Project", Build), Db.Line(Sales, 0, 25, "Project", Build))
        D.Voucher(105, #3/2/2030#, 0, Db.Line(Debtors, 7, 0, "ControlID", Customers, "DetailID1", B), Db.Line(Sales, 0, 7))
        ' Adding 71999.9 seconds puts the end at 19:59:59.9 on 3/31/2030, so every March voucher
        ' falls inside.
        Dim Start = #2/1/2030#, [End] = #3/31/2030#.AddSeconds(71999.9)

        ' BalancePanel, six-column balance of the first details under 31-01, notes left out.
        Dim Balance = Function(Name As String, CostCenterFilter As String, ProjectFilter As String)
                          ' Db is the CompanyDatabase type alias for the shared P helper, and D is
                          ' the instance.
                          Dim ps As New List(Of SqlParameter) From {Db.P("@UsePermanent", SqlDbType.Bit, 1), Db.P("@ByDate", SqlDbType.Bit, 1),
                              Db.P("@StartNum", SqlDbType.BigInt, 0), Db.P("@EndNum", SqlDbType.BigInt, 0), Db.P("@StartDate", SqlDbType.DateTime, Start),
                              Db.P("@EndDate", SqlDbType.DateTime, [End]), Db.P("@TotalID", SqlDbType.BigInt, Debtors), Db.P("@ControlID", SqlDbType.BigInt, Customers),
                              Db.P("@DetailID", SqlDbType.BigInt, 0), Db.P("@ParentCode", SqlDbType.NVarChar, "31-01"),
                              Db.P("@CostCenterFilter", SqlDbType.NVarChar, CostCenterFilter), Db.P("@ProjectFilter", SqlDbType.NVarChar, ProjectFilter)}
                          ' Only the main report takes these four switches; the Initial procedure
                          ' gets the twelve above alone.
                          If Name = "AccBalanceReport" Then ps.AddRange({Db.P("@UseInitial", SqlDbType.Bit, 0), Db.P("@UseFinal", SqlDbType.Bit, 1),
                              Db.P("@UseNote", SqlDbType.Bit, 0), Db.P("@SellFactorSellBuyType", SqlDbType.NVarChar, "")})
                          ' ":0" prints each amount with no decimals, so 40.00 compares as "40".
                          Return D.Proc(Name, ps.ToArray).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) $"{r("AccCode")} {r("Title")} {r("Debit"):0} {r("Credit"):0} {r("RemDebit"):0} {r("RemCredit"):0}").ToArray
                      End Function
        ' In range and not notes, only 103 (A 40) and 104 (B 25) count; 105 is left out.
        Assert.Equal({"31-01-001 Customer A 40 0 40 0", "31-01-002 Customer B 25 0 25 0"}, Balance("AccBalanceReport", "CostCenter > -1", "Project > -1"))
        ' Only 104's debtor line has both a cost centre and project Build.
        Assert.Equal({"31-01-002 Customer B 25 0 25 0"}, Balance("AccBalanceReport", "CostCenter > 0", "Project = " & Build))
        ' 100 comes from voucher 102 and 5 from voucher 101, which is dated before Start; neither
        ' shows in the range balance above.
        Assert.Equal({"31-01-001 Customer A 100 0 100 0", "31-01-002 Customer B 5 0 5 0"}, Balance("AccBalanceReportInitial", "CostCenter > -1", "Project > -1"))

        ' BalanceCostCenterPanel: per cost centre for account 31 (the caller's "Docs." filter), per
        ' project for all accounts, and the opening per cost centre.
        Dim CostCenter = Function(Name As String, ByProject As Integer, WhereStr As String)
                             ' @ByProject is seventh so that ps(6) below reaches it; left without
                             ' a value it is not sent.
                             Dim ps As New List(Of SqlParameter) From {Db.P("@UsePermanent", SqlDbType.Bit, 1), Db.P("@ByDate", SqlDbType.Bit, 1),
                                 Db.P("@StartNum", SqlDbType.BigInt, 0), Db.P("@EndNum", SqlDbType.BigInt, 0), Db.P("@StartDate", SqlDbType.DateTime, Start),
                                 Db.P("@EndDate", SqlDbType.DateTime, [End]), New SqlParameter("@ByProject", SqlDbType.Bit)}
                             ' The Initial adapter's @ByProject is never set (the default, by cost centre).
                             If WhereStr IsNot Nothing Then
                                 ps(6).Value = ByProject
                                 ps.AddRange({Db.P("@UseInitial", SqlDbType.Bit, 0), Db.P("@UseFinal", SqlDbType.Bit, 1),
                                     Db.P("@UseNote", SqlDbType.Bit, 0), Db.P("@WhereStr", SqlDbType.NVarChar, WhereStr)})
                             End If
                             Return D.Proc(Name, ps.ToArray).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) $"{r("AccCode")} {r("Title")} {r("Debit"):0} {r("Credit"):0}").ToArray
                         End Function
        ' Shop's debtor lines are 40 (103) + 25 (104) = 65; Sales' own Shop line is kept out by
        ' the TotalID filter.
        Assert.Equal({"901 Shop 65 0"}, CostCenter("AccBalanceCostCenterReport", 0, "Docs.TotalID=" & Debtors))
        ' Project Build appears only on voucher 104, as 25 debit on Debtors and 25 credit on
        ' Sales.
        Assert.Equal({"902 Building 25 25"}, CostCenter("AccBalanceCostCenterReport", 1, "1=1"))
        ' Before Start, only 101's 5 carries Shop.
        Assert.Equal({"901 Shop 5 0"}, CostCenter("AccBalanceCostCenterReportInitial", 0, Nothing))

        ' SharedData.GetAccountValues: dates as yyyy/MM/dd text, @ByDate, @UseNote and
        ' @UsePermanent sent without a value (the procedure's defaults: by date, notes counted).
        Dim Values = D.Proc("AccGetValues", Db.P("@TotalID", SqlDbType.BigInt, Debtors), Db.P("@ControlID", SqlDbType.BigInt, Customers),
            Db.P("@DetailID1", SqlDbType.BigInt, B), Db.P("@DetailID2", SqlDbType.BigInt, 0), New SqlParameter("@ByDate", SqlDbType.Bit),
            Db.P("@StartDate", SqlDbType.DateTime, "2030/01/01"), Db.P("@EndDate", SqlDbType.DateTime, "2030/03/31"),
            Db.P("@StartNum", SqlDbType.BigInt, 1), Db.P("@EndNum", SqlDbType.BigInt, 10000000), New SqlParameter("@UseNote", SqlDbType.Bit),
            New SqlParameter("@UsePermanent", SqlDbType.Bit), Db.P("@UseInitial", SqlDbType.Bit, True), Db.P("@UseFinal", SqlDbType.Bit, True),
            Db.P("@CostCenterID", SqlDbType.BigInt, 0), Db.P("@ProjectID", SqlDbType.BigInt, 0)).Tables(0).Rows(0)
        ' B within 2030 counts 104's 25 plus the flag-0 voucher 105's 7, giving 32; 101 falls in
        ' 2029.
        Assert.Equal({32D, 0D}, {CDec(Values("Debit")), CDec(Values("Credit"))})
    End Sub
End Class
