Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The invoice report and the goods profit report of a company database made on the stand-in,
''' opened as the main program's menu opens them. Customers 11 and 12, goods 31 and 32. Goods
''' received today: 10 of 31 for 600, 4 of 32 for 80. Invoices today: 1 to 11 (2 of 31 for 200,
''' 1 of 32 for 50), 2 to 12 (3 of 31 for 300); yesterday a return 3 from 11 (1 of 31 for 100),
''' written first, so that an invoice's ID is not its number. Warehouse issues today: 5 of 31 for
''' 500, 2 of 32 for 70.
''' </summary>
Public Class FactorReportTests
    Inherits ReportCompany

    Private ReadOnly Customer2 As AccWinData.dsAccounts.AccListRow

    Public Sub New()
        MyBase.New("DECLARE @A bigint, @B bigint, @X bigint, @Y bigint, @F bigint, @W bigint;" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'خریدار یک', N'خریداریک'); SET @A = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('12', N'خریدار دو', N'خریداردو'); SET @B = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('31', N'پیچ', N'پیچ'); SET @X = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('32', N'مهره', N'مهره'); SET @Y = SCOPE_IDENTITY();" &
            "INSERT INTO AccWarehouse (InOROut, Number, [Date]) VALUES (0, 1, @Today); SET @W = SCOPE_IDENTITY();" &
            "INSERT INTO AccWarehouseDetails (WarehouseID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (@W, @X, 10, 60, 600), (@W, @Y, 4, 20, 80);" &
            "INSERT INTO AccWarehouse (InOROut, Number, [Date]) VALUES (1, 2, @Today); SET @W = SCOPE_IDENTITY();" &
            "INSERT INTO AccWarehouseDetails (WarehouseID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (@W, @X, 5, 100, 500), (@W, @Y, 2, 35, 70);" &
            "INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID) VALUES (2, 3, @Yesterday, @A); SET @F = SCOPE_IDENTITY();" &
            "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (@F, @X, 1, 100, 100);" &
            "INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID) VALUES (1, 1, @Today, @A); SET @F = SCOPE_IDENTITY();" &
            "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (@F, @X, 2, 100, 200), (@F, @Y, 1, 50, 50);" &
            "INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID) VALUES (1, 2, @Today, @B); SET @F = SCOPE_IDENTITY();" &
            "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (@F, @X, 3, 100, 300);" &
            "SELECT @A, @B, @X, @Y", New SqlParameter("@Today", Today), New SqlParameter("@Yesterday", Today.AddDays(-1)))
        Account(CLng(Selected(0)), 0, "11", "خریدار یک")
        Customer2 = Account(CLng(Selected(1)), 0, "12", "خریدار دو")
        Account(CLng(Selected(2)), 0, "31", "پیچ", 4)
        Account(CLng(Selected(3)), 0, "32", "مهره", 4)
    End Sub

    ''' <summary>The rows a grid shows, each as the given columns' values.</summary>
    Private Shared Function Rows(ByVal Grid As DataGridView, ByVal ParamArray Columns() As String) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", Columns.Select(Function(c) Format(CType(r.DataBoundItem, DataRowView)(c))))).ToArray
    End Function

    Private Shared Function Format(ByVal v As Object) As String
        Return If(TypeOf v Is Decimal, CDec(v).ToString("0.##"), Convert.ToString(v))
    End Function

    ''' <summary>
    ''' The invoice report (گزارش فاکتورها) over invoices and returns from yesterday on lists each
    ''' line with its customer, so the sums per customer and kind come out right; chosen by a
    ''' customer, it lists only that customer's invoice and its footer sums it.
    ''' </summary>
    <Fact>
    Public Sub InvoiceReportSumsPerCustomerAndKind()
        Dim Panel As New FactorPanel
        Panel.Show()
        Part(Of CheckBox)(Panel, "cbUseFactors").Checked = True
        Part(Of CheckBox)(Panel, "cbUseReturns").Checked = True
        Part(Of RadioButton)(Panel, "rbGroupByPerson").Checked = True
        Part(Of AccDateFull)(Panel, "txtDateFrom").GeorgianValue = Today.AddDays(-1)
        Part(Of AccDateFull)(Panel, "txtDateTo").GeorgianValue = Today
        Part(Of Button)(Panel, "btnAll").PerformClick()
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Report = Application.OpenForms.OfType(Of FactorReport).Single
        Dim Lines = Part(Of DataGridView)(Report, "grdMain").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView))
        Assert.Equal({"خریدار یک 2 100", "خریدار یک 1 250", "خریدار دو 1 300"},
                     Lines.GroupBy(Function(v) CStr(v("PersonName")) & " " & CStr(v("Type"))).Select(Function(g) g.Key & " " & g.Sum(Function(v) CDec(v("TotalPrice"))).ToString("0.##")))
        ' Each line's goods code and name (کد کالا، کالا).
        Assert.Equal({"31 پیچ", "32 مهره"}, Lines.Select(Function(v) v("OrderCode") & " " & v("OrderName")).Distinct.OrderBy(Function(t) t))
        Part(Of AccAccountFull)(Panel, "acPerson").SelectedRow = Customer2
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Assert.Equal({"2 300"}, Rows(Part(Of DataGridView)(Report, "grdMain"), "Number", "TotalPrice"))
        Assert.Equal(300D, Part(Of DorraTia.AccRialLabel)(Report, "lblSumTotal").Value)
    End Sub

    ''' <summary>
    ''' The invoice report printed in the grid's order (مطابق جدول), as it opens sorted by date,
    ''' return and number, previews yesterday's return before today's two invoices.
    ''' </summary>
    <Fact>
    Public Sub InvoiceReportPrintsInTheGridsOrder()
        Dim Panel As New FactorPanel
        Panel.Show()
        Part(Of CheckBox)(Panel, "cbUseFactors").Checked = True
        Part(Of CheckBox)(Panel, "cbUseReturns").Checked = True
        Part(Of AccDateFull)(Panel, "txtDateFrom").GeorgianValue = Today.AddDays(-1)
        Part(Of AccDateFull)(Panel, "txtDateTo").GeorgianValue = Today
        Part(Of Button)(Panel, "btnAll").PerformClick()
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Report = Application.OpenForms.OfType(Of FactorReport).Single
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each Dlg In Application.OpenForms.OfType(Of PrinterOptions).ToList
                                        Dlg.rbSortAsGrid.IsChecked = True
                                        CType(Dlg.Controls.Find("btnOk", True)(0), Button).PerformClick()
                                    Next
                                End Sub
        Answer.Start()
        Part(Of Button)(Report, "btnPrint").PerformClick()
        Answer.Stop()
        Assert.Equal({"3", "1", "1", "2"}, Rows(ReportGrid(Application.OpenForms.OfType(Of FactorReportPrint).Single, "CrystalReportViewer2"), "Number"))
    End Sub

    ''' <summary>
    ''' The sales invoice list (فهرست فاکتورها، فاکتور فروش), opened in the main window as its menu
    ''' opens it, shows today's two invoices with their buyers and totals, and its current invoice
    ''' opens in the invoice print window and is drawn there, all with no error shown.
    ''' </summary>
    <Fact>
    Public Sub InvoiceListShowsAndPrintsItsInvoices()
        Using D As New Dialogs, Main As New AccWin.MainForm
            ' The list fills through the shared invoice adapter the program's start makes.
            AccWin.Startup.LoadData()
            Main.Show()
            Dim List = Main.Child(New FactorList)
            List.Show(AccTypes.FactorType.Factor)
            Dim Grid = Part(Of azDataGridViw)(List, "grdMain")
            Assert.Equal({"1 خریدار یک 250", "2 خریدار دو 300"}, Rows(Grid, "Number", "PersonName", "TotalPrice"))
            Grid.CurrentRowIndex = 1
            Part(Of Telerik.WinControls.UI.RadButton)(List, "btnModify").PerformClick()
            Dim Print = Main.MdiChildren.OfType(Of FactorPrint).Single
            Assert.Equal("چاپ فاکتور فروش", Print.Text)
            Dim Shown = CType(GetType(FactorPrint).GetField("MainRow", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Print), AccWinData.dsFactor.AccFactorRow)
            Assert.Equal(2L, Shown.Number)
            ' The invoice drawn on its paper, the buyer's codes and phones left empty.
            Dim Paper = Part(Of Control)(Print, "pnlPaper")
            Using Page As New Drawing.Bitmap(Paper.Width, Paper.Height)
                Paper.DrawToBitmap(Page, New Drawing.Rectangle(Drawing.Point.Empty, Page.Size))
            End Using
            Assert.Empty(D.Seen)
        End Using
    End Sub

    ''' <summary>
    ''' With a transparent window colour stored in the settings, both invoice print windows load
    ''' with no error.
    ''' </summary>
    <Fact>
    Public Sub InvoicePrintWindowsLoadWithATransparentWindowColour()
        AccWin.Startup.LoadData()
        SharedData.AppConfig.Visuals.Background.Color1 = Drawing.Color.Transparent.ToArgb
        Dim Invoice As New AccWinData.dsFactor, Errors As New List(Of Exception)
        Using DB As New Factor
            DB.FindByID(DB.GetIDByNumber(1, AccTypes.FactorType.Factor), Invoice)
        End Using
        Dim Handler As Threading.ThreadExceptionEventHandler = Sub(s, e) Errors.Add(e.Exception)
        AddHandler Application.ThreadException, Handler
        Try
            Call New FactorPrint().Show(Invoice.AccFactor(0).ID, AccTypes.FactorType.Factor, False)
            Call New FactorPrintM().Show({Invoice.AccFactor(0)}, AccTypes.FactorType.Factor, False)
        Finally
            RemoveHandler Application.ThreadException, Handler
        End Try
        Assert.Empty(Errors)
    End Sub

    ''' <summary>Opens the goods profit report as the menu does and shows today's figures.</summary>
    Private Shared Function Profit(ByVal Kind As WareTotalBenefit.SellPriceType) As WareTotalBenefit
        Dim Form As New WareTotalBenefit
        Form.Show(Kind)
        Part(Of AccDateFull)(Form, "txtDateFrom").GeorgianValue = Today
        Part(Of AccDateFull)(Form, "txtDateTo").GeorgianValue = Today
        Part(Of Button)(Form, "btnRefresh").PerformClick()
        Return Form
    End Function

    ''' <summary>
    ''' The goods profit by warehouse issues (سود کالاها، بر اساس خروج انبار): each good's issued
    ''' quantity and sale amount less the cost of as many units received, and the sums below.
    ''' </summary>
    <Fact>
    Public Sub ProfitByWarehouseIssues()
        Dim Form = Profit(WareTotalBenefit.SellPriceType.WareOut)
        Assert.Equal({"31 5 500 300 200", "32 2 70 40 30"}, Rows(Part(Of DataGridView)(Form, "grdMain"), "Code", "OutCount", "SellTotalPrice", "TotalPrice", "TotalBenefit"))
        Assert.Equal({570D, 340D, 230D}, {Part(Of DorraTia.AccRialLabel)(Form, "lblTotalSellSum").Value, Part(Of DorraTia.AccRialLabel)(Form, "lblTotalBuySum").Value, Part(Of DorraTia.AccRialLabel)(Form, "lblBenefitSum").Value})
    End Sub

    ''' <summary>
    ''' The goods profit by invoices (بر اساس فاکتور): today's invoiced quantity and amount of
    ''' each good less the cost of as many units received; with «فروش بدون حواله» checked, as it
    ''' opens, invoices with no warehouse issue count.
    ''' </summary>
    <Fact>
    Public Sub ProfitByInvoices()
        Dim Form = Profit(WareTotalBenefit.SellPriceType.Factor)
        Assert.Equal({"31 5 500 300 200", "32 1 50 20 30"}, Rows(Part(Of DataGridView)(Form, "grdMain"), "Code", "OutCount", "SellTotalPrice", "TotalPrice", "TotalBenefit"))
    End Sub
End Class
