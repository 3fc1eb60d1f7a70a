Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The warehouse screens of the main program's menu (goods book, receipts and issues, stock-taking
''' tags, remainders) over a company database made on the stand-in with two warehouse forms in
''' warehouse 1: receipt 1 takes in 10 screws (31) for 1000 and 3 nuts (32) for 300, issue 2 gives
''' out 4 screws for 480 and 1 nut for 100.
''' </summary>
Public Class WarehouseReportTests
    Inherits ReportCompany

    Private ReadOnly Screw As AccWinData.dsAccounts.AccListRow

    Public Sub New()
        MyBase.New("INSERT INTO AccTotal (Code, Title, TitleNoSpace, Type) VALUES ('31', N'پيچ', N'پيچ', 4), ('32', N'مهره', N'مهره', 4);" &
            "INSERT INTO AccWarehouse (InOROut, Number, [Date]) VALUES (0, 1, @D1), (1, 2, @D2);" &
            "INSERT INTO AccWarehouseDetails (WarehouseID, WarehouseNo, OrderTotalID, Request, NetPrice, TotalPrice) " &
            "SELECT W.ID, 1, T.ID, 10, 100, 1000 FROM AccWarehouse W, AccTotal T WHERE W.Number = 1 AND T.Code = '31' " &
            "UNION ALL SELECT W.ID, 1, T.ID, 3, 100, 300 FROM AccWarehouse W, AccTotal T WHERE W.Number = 1 AND T.Code = '32' " &
            "UNION ALL SELECT W.ID, 1, T.ID, 4, 120, 480 FROM AccWarehouse W, AccTotal T WHERE W.Number = 2 AND T.Code = '31' " &
            "UNION ALL SELECT W.ID, 1, T.ID, 1, 100, 100 FROM AccWarehouse W, AccTotal T WHERE W.Number = 2 AND T.Code = '32'", New SqlParameter("@D1", Today.AddDays(-1)), New SqlParameter("@D2", Today))
        ' The chart as the program's start loads it (the goods' Type 4, AccTypeWarehouse, which the
        ' tags select by, comes from their accounts), with nothing of an earlier chart cached.
        SharedData.FindAccListClearCash()
        AccWin.Startup.LoadData()
        Screw = SharedData.dsoAccounts.AccList.Single(Function(r) r.Code.Trim = "31")
    End Sub

    ''' <summary>The rows a grid shows, in its order, as the given columns joined by spaces.</summary>
    Private Shared Function Lines(ByVal Grid As DataGridView, ParamArray Columns As String()) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", From c In Columns
                                                                                     Let v = CType(r.DataBoundItem, DataRowView)(c)
                                                                                     Select If(TypeOf v Is String, CStr(v), CDec(Val(v)).ToString("0.####")))).ToArray
    End Function

    ''' <summary>Moves the grid's current cell to its last row, as a user going down the list.</summary>
    Private Shared Sub GoToEnd(ByVal Grid As DataGridView)
        Grid.CurrentCell = Grid.Rows(Grid.Rows.Count - 1).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    Private Shared Function Values(ByVal Show As Form, ParamArray Names As String()) As Decimal()
        Return Names.Select(Function(n) Part(Of DorraTia.AccRialLabel)(Show, n).Value).ToArray
    End Function

    ''' <summary>Changes the company's data as a user's earlier entry would have.</summary>
    Private Shared Sub Execute(ByVal Sql As String)
        Using Cmd As New SqlCommand(Sql, PublicValues.GetConnection())
            Cmd.Connection.Open() : Cmd.ExecuteNonQuery() : Cmd.Connection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The goods book (گزارش انبار) of the screw lists its receipt and issue with the running
    ''' remainder, and at its last line shows the sums in (10) and out (4), the remainder (6) and
    ''' the money in and out.
    ''' </summary>
    <Fact>
    Public Sub GoodsBookShowsTheGoodsInOutAndRemainder()
        Dim Panel As New WarehousePanel
        Panel.Show()
        Part(Of Object)(Panel, "acAccount").SelectedRow = Screw
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Show = Application.OpenForms.OfType(Of WarehouseShow).Single
        Dim Grid = Part(Of DataGridView)(Show, "grdMain")
        Assert.Equal({"10 0 10 1000", "0 4 6 480"}, Lines(Grid, "RequestIn", "RequestOut", "RequestRem", "TotalPrice"))
        GoToEnd(Grid)
        Assert.Equal({10D, 4D, 6D, 1000D, 480D}, Values(Show, "lblRequestInSum", "lblRequestOutSum", "lblRequestInRem", "lblRialRequestInSum", "lblRialRequestOutSum"))
    End Sub

    ''' <summary>
    ''' The receipts list (ورود و خروج انبار) shows the two receipt lines and their sum (13, 1300);
    ''' with issues asked for, the two issue lines and theirs (5, 580).
    ''' </summary>
    <Fact>
    Public Sub InOutListsReceiptsOrIssues()
        For Each Output In {False, True}
            Dim Panel As New WarehouseInOutPanel
            Panel.Show()
            Part(Of CheckBox)(Panel, "cbOutput").Checked = Output
            Part(Of Button)(Panel, "btnShow").PerformClick()
            Dim Show = Application.OpenForms.OfType(Of WarehouseInOutShow).Single
            Dim Grid = Part(Of DataGridView)(Show, "grdMain")
            Assert.Equal(If(Output, {"31 4", "32 1"}, {"31 10", "32 3"}), Lines(Grid, "Code", "Request"))
            GoToEnd(Grid)
            Assert.Equal(If(Output, {5D, 580D}, {13D, 1300D}), Values(Show, "lblSum", "lblRialSum"))
            Show.Dispose()
            Panel.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The stock-taking tags (تگ انبارگردانی) print one tag for each good, with its title.
    ''' </summary>
    <Fact>
    Public Sub TagsPrintOneTagForEachGood()
        Dim Panel As New WareTagPanel
        Panel.Show()
        Part(Of Button)(Panel, "btnPrint").PerformClick()
        Assert.Equal({"پيچ", "مهره"}, Lines(ReportGrid(Application.OpenForms.OfType(Of WareTagPrint).Single, "CrystalReportViewer2"), "Title"))
    End Sub

    ''' <summary>
    ''' The remainders (مانده انبار) by good and warehouse, and (مانده انبار 2) by good, show for
    ''' each good its in, out and remaining quantities, the largest remainder first.
    ''' </summary>
    <Fact>
    Public Sub RemaindersShowEachGoodsInOutAndRemainder()
        For Each Show As Form In {New WarehouseRem, CType(New WarehouseRem2, Form)}
            Show.Show()
            Assert.Equal({"پيچ 10 4 6", "مهره 3 1 2"}, Lines(Part(Of DataGridView)(Show, "grdMain"), "OrderTitle", "RequestIn", "RequestOut", "RequestRem"))
            Show.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' The search (جستجو) of the receipts list, by a word of the receipt's description, selects
    ''' the receipt's lines.
    ''' </summary>
    <Fact>
    Public Sub InOutSearchByDescriptionSelectsTheReceipt()
        Execute("UPDATE AccWarehouse SET Description = N'cash buy' WHERE Number = 1")
        Dim Panel As New WarehouseInOutPanel
        Panel.Show()
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Show = Application.OpenForms.OfType(Of WarehouseInOutShow).Single
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each Dlg In Application.OpenForms.OfType(Of WarehouseSearch).ToList
                                        Part(Of TextBox)(Dlg, "txtDescription").Text = "cash"
                                        Part(Of Button)(Dlg, "btnShow").PerformClick()
                                    Next
                                End Sub
        Answer.Start()
        Part(Of Object)(Show, "btnSearch").PerformClick()
        Answer.Stop()
        Assert.Equal({"31", "32"}, From r In Part(Of DataGridView)(Show, "grdMain").Rows.Cast(Of DataGridViewRow)
                                   Let v = CType(r.DataBoundItem, DataRowView) Where CBool(v("Selected")) Select CStr(v("Code")))
    End Sub

    ''' <summary>
    ''' The remainder of the screw over all warehouses, up to today, is what came in less what went
    ''' out (10 - 4 = 6), as no form moves it between warehouses.
    ''' </summary>
    <Fact>
    Public Sub RemainderOfAllWarehousesIsInLessOut()
        Assert.Equal(6D, Warehouse.GetRemainder(Screw, Today, 0))
    End Sub

    ''' <summary>
    ''' The goods' benefit (سود کالاها) by warehouse issues, from yesterday's receipt on, counts the
    ''' goods given out: 2.5 screws and 1 nut.
    ''' </summary>
    <Fact>
    Public Sub BenefitCountsTheGoodsGivenOut()
        Execute("UPDATE AccWarehouseDetails SET Request = 2.5, TotalPrice = 300 WHERE Request = 4")
        Dim Show As New WareTotalBenefit
        Show.Show(WareTotalBenefit.SellPriceType.WareOut)
        Part(Of Object)(Show, "txtDateFrom").DateValue = New DorraTia.PersianDate(Today.AddDays(-1))
        Part(Of Object)(Show, "btnRefresh").PerformClick()
        Assert.Equal(3.5D, Part(Of DorraTia.AccRialLabel)(Show, "lblCountSum").Value)
    End Sub

    ''' <summary>
    ''' Voucher 7, made from receipt 1, loaded with its lock: the receipt's row is written inside
    ''' the lock's transaction.
    ''' </summary>
    <Fact>
    Public Sub LockedVoucherLocksItsReceipt()
        ' The start's repair pass drops a voucher with no lines, so it is let finish first.
        RepairPass.WaitFor(Busy)
        Execute("INSERT INTO AccDocHeader (Number, DocDate) VALUES (7, GETDATE());" &
                "UPDATE AccWarehouseDetails SET DocHeaderID = (SELECT ID FROM AccDocHeader WHERE Number = 7) WHERE Request = 10;" &
                "UPDATE AccWarehouse SET Description = N'cash buy' WHERE Number = 1")
        Using Ware As New Warehouse
            Ware.FillByDocID(Ware.GetDocIDByNumber(7), New AccWinData.dsDoc, True)
            Using Cmd As New SqlCommand("SELECT Description FROM AccWarehouse WHERE Number = 1", Ware.Connection, Ware.Transaction)
                Assert.Equal("cash buy ", Cmd.ExecuteScalar())
            End Using
        End Using
    End Sub

    ''' <summary>A form of today in memory, whose detail lines carry the given freight (Haml) or tax (Maliat).</summary>
    Private Shared Function WareForm(ByVal Column As String, ParamArray Amounts As Object()) As AccWinData.dsDoc.AccWarehouseRow
        Dim ds As New AccWinData.dsDoc With {.EnforceConstraints = False}
        Dim w = ds.AccWarehouse.NewAccWarehouseRow
        w._Date = Today : w.WarehouseID = 1 : w.CostCenter = 0 : w.Project = 0
        ds.AccWarehouse.AddAccWarehouseRow(w)
        For Each a In Amounts
            Dim d = ds.AccWarehouseDetails.NewAccWarehouseDetailsRow
            d.WarehouseID = w.ID : d(Column) = a
            ds.AccWarehouseDetails.AddAccWarehouseDetailsRow(d)
        Next
        Return w
    End Function

    ''' <summary>The freight's credit line goes to the account the form names for it.</summary>
    <Fact>
    Public Sub FreightCreditTakesTheFormsAccount()
        Dim w = WareForm("Haml", 50D)
        w.HamlAndOther = 50 : w.HamlDocCreditTotalID = 7
        Using Ware As New Warehouse
            Assert.Equal(7L, Ware.GenerateHamlArticle2(w, AccTypes.WarehouseType.PurchaseFactor, 0).Single(Function(r) r.Credit > 0).TotalID)
        End Using
    End Sub

    ''' <summary>The tax lines of an issue with a line of no tax balance: 100 debit, 100 credit.</summary>
    <Fact>
    Public Sub IssueTaxLinesBalance()
        Using Ware As New Warehouse
            Dim w = WareForm("Maliat", 100D, DBNull.Value)
            w.MaliatDocCreditTotalID = 9
            Dim Rs = Ware.GenerateMaliatArticle(w, AccTypes.WarehouseType.OutWarehouseDocument, 0)
            Assert.Equal({100D, 100D}, {Rs.Sum(Function(r) r.Debit), Rs.Sum(Function(r) r.Credit)})
        End Using
    End Sub
End Class
