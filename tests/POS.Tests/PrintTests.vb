Imports Xunit
Imports System.IO
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports POS

''' <summary>
''' What the POS, the invoices and the report viewer print on the machine's default printer: CUPS's
''' PDF queue, whose pages land as PDF files in ~/PDF and are read back with pdftotext (README,
''' .ci/run). The shop sells one good, Rice, at 4,100 (barcode 10001); sales invoice 1 sold 5 of
''' it to Customer Ali.
''' </summary>
Public Class PrintTests
    Implements IClassFixture(Of Company), IDisposable
    Private Shared ReadOnly Pages As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
    Private Shared Prepared As String
    Private ReadOnly Db As Company

    Public Sub New(Db As Company)
        Me.Db = Db
        If Prepared = Db.Name Then Return
        Prepared = Db.Name
        Db.Run("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('13', N'كالا', N'كالا'); " &
               "INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('001', N'Rice', N'Rice'); " &
               "INSERT INTO AccTotalControl (TotalID, ControlID) SELECT MAX(T.ID), MAX(C.ID) FROM AccTotal T, AccControl C; " &
               "INSERT INTO AccWarehouseInfo (Type, AccID, PriceSell, BarCode, UpdateDate, TotalID, ControlID, DetailID1, DetailID2, TotalID1, ControlID1, DetailID11, DetailID21) " &
               "SELECT 1, ControlID, 4100, '10001', GETDATE(), TotalID, ControlID, NULL, NULL, NULL, NULL, NULL, NULL FROM AccTotalControl")
        Db.Run("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('14', N'Customer Ali', N'CustomerAli'); " &
               "INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID) SELECT 1, 1, GETDATE(), MAX(ID) FROM AccTotal; " &
               "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, OrderControlID, Request, NetPrice, TotalPrice) SELECT MAX(F.ID), MAX(TC.TotalID), MAX(TC.ControlID), 5, 4100, 20500 FROM AccFactor F, AccTotalControl TC")
        SharedData.dsoAccounts.Clear()
        SharedData.FindAccListClearCash()
        AccWin.Startup.LoadData()
        SharedData.AppConfig.POS.UseCode = AccTypes.CodeTypes.BarCode
        SharedData.AppConfig.POS.CodeLen = 5
        SharedData.AppConfig.Save()
    End Sub

    ''' <summary>The accounts the prints looked up stay out of the next company's lookups.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        SharedData.FindAccListClearCash()
    End Sub

    ''' <summary>The text of the page printed since Start that holds Mark, without the spaces that
    ''' pdftotext may put between a word's letters (waits up to a minute for cups-pdf).</summary>
    Private Shared Function PrintedPage(Start As Date, Mark As String) As String
        For Try1 = 1 To 120
            For Each Pdf In If(Directory.Exists(Pages), Directory.GetFiles(Pages, "*.pdf"), {})
                If File.GetLastWriteTime(Pdf) < Start Then Continue For
                Using p = Process.Start(New ProcessStartInfo("pdftotext", "-q """ & Pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim Text = p.StandardOutput.ReadToEnd.Replace(" ", "")
                    p.WaitForExit()
                    If Text.Contains(Mark) Then Return Text
                End Using
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Save (F2) at the terminal prints the sale's receipt straight to the default printer: the
    ''' page holds the good's title and its line's total (3 x 4,100).
    ''' </summary>
    <Fact>
    Public Sub SavedSalePrintsItsReceipt()
        Dim Start = Now
        Using Answer As New Dialogs, Sale As New POSForm
            AddHandler Sale.Shown, Sub()
                                       Sale.Controls.Find("txtOrderCode", True)(0).Text = "100013"
                                       For Each Name In {"btnAdd", "btnSave", "btnEnd"}
                                           CType(Sale.Controls.Find(Name, True)(0), Button).PerformClick()
                                       Next
                                   End Sub
            Sale.ShowDialog()
        End Using
        Assert.Contains("12/300", PrintedPage(Start, "Rice"))
    End Sub

    ''' <summary>
    ''' The menu's show-previous (F12) on a sale with a line saves it and opens the sale saved
    ''' before it, as its button does.
    ''' </summary>
    <Fact>
    Public Sub ShowPreviousFromTheMenuOpensThePreviousSale()
        Dim First, Shown As Decimal
        Using Answer As New Dialogs, Sale As New POSForm
            AddHandler Sale.Shown, Sub()
                                       Sale.Controls.Find("txtOrderCode", True)(0).Text = "100013"
                                       CType(Sale.Controls.Find("btnAdd", True)(0), Button).PerformClick()
                                       CType(Sale.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                       First = POSTests.Part(Of DorraTia.AccRialLabel)(Sale, "lblPrevNum").Value
                                       Sale.Controls.Find("txtOrderCode", True)(0).Text = "100012"
                                       CType(Sale.Controls.Find("btnAdd", True)(0), Button).PerformClick()
                                       POSTests.Part(Of ToolStripMenuItem)(Sale, "miShowPrev").PerformClick()
                                       Shown = POSTests.Part(Of DorraTia.AccNumber)(Sale, "txtNumber").Value
                                       CType(Sale.Controls.Find("btnEnd", True)(0), Button).PerformClick()
                                   End Sub
            Sale.ShowDialog()
        End Using
        Assert.Equal(First, Shown)
    End Sub

    ''' <summary>
    ''' The cash desk's printouts, printed straight as their screens print them (POSCash's cash
    ''' print, a Shift-click on the sales and cash lists' print, the goods list), hold their
    ''' amounts: the drawer's balance, a sale's cash, a cash action's value, a good's title and price.
    ''' </summary>
    <Fact>
    Public Sub CashDeskPrintoutsHoldTheirAmounts()
        Dim Data As New dsPOS, Day = #3/20/2024 10:00:00 AM#
        Data.POSMain.AddPOSMainRow(0, 0, 8, Day, 0, 0, 0, 0, "", 0, False, 0, 43000, Day, 1, Day, 0, "يك", Nothing, Nothing, Nothing, "", False, "admin", "", Nothing, Nothing)
        Data.POSCash.AddPOSCashRow(Day, POSCash.CashTypes.PayCash, 65000, Day, 1, 0, Nothing, Nothing, "", "admin", "", False, 0, 0, "يك")
        Dim Start = Now
        Using Answer As New Dialogs
            Using Print As New POSPrintCash
                Print.ShowDialog(9, 86000D, False, True)
            End Using
            Using Print As New POSPrintList
                Print.ShowDialog(Data.POSMain, False, True)
            End Using
            Using Print As New POSPrintCashList
                Print.ShowDialog(Data.POSCash, False, True)
            End Using
            Using Print As New POSPrintListGoods
                Print.ShowDialog(False, True)
            End Using
        End Using
        For Each Amount In {"86/000", "43/000", "65/000"}
            Assert.Contains(Amount, PrintedPage(Start, Amount))
        Next
        Assert.Contains("4/100", PrintedPage(Start, "Rice"))
    End Sub

    ''' <summary>
    ''' The goods list's code column shrunk below 5 mm, beside a 20 mm price and a description that
    ''' fills the 72 mm block, is put back to 5 mm and the description gives way: the columns stay
    ''' in the block. The cash list's date column does the same.
    ''' </summary>
    <Fact>
    Public Sub ListColumnsStayInTheBlock()
        Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using Print As New POSPrintListGoods
            Dim Field = GetType(POSPrintListGoods).GetField("ActivePOS", Flags)
            Field.SetValue(Print, New POSPrintListGoods.DefinitionType With {.Margin = New Drawing.Rectangle(4, 4, 72, 3276), .NetPriceWidth = 20, .TitleWidth = 47, .CodeWidth = 3})
            GetType(POSPrintListGoods).GetMethod("CalculateDetailRec", Flags).Invoke(Print, Nothing)
            Dim Layout = CType(Field.GetValue(Print), POSPrintListGoods.DefinitionType)
            Assert.Equal(5, Layout.CodeWidth)
            Assert.InRange(Layout.NetPriceWidth + Layout.TitleWidth + Layout.CodeWidth, 0, 72)
        End Using
        ' The cash list's date column, the same way beside its price and action columns.
        Using Print As New POSPrintCashList
            Dim Field = GetType(POSPrintCashList).GetField("ActivePOS", Flags)
            GetType(POSPrintCashList).GetField("dt", Flags).SetValue(Print, New dsPOS.POSCashDataTable)
            Field.SetValue(Print, New POSPrintCashList.DefinitionType With {.Margin = New Drawing.Rectangle(4, 4, 72, 3276), .PriceWidth = 20, .ActionWidth = 47, .DateWidth = 3})
            GetType(POSPrintCashList).GetMethod("CalculateDetailRec", Flags).Invoke(Print, Nothing)
            Dim Layout = CType(Field.GetValue(Print), POSPrintCashList.DefinitionType)
            Assert.Equal(5, Layout.DateWidth)
            Assert.InRange(Layout.PriceWidth + Layout.ActionWidth + Layout.DateWidth, 0, 72)
        End Using
    End Sub

    ''' <summary>
    ''' The sales invoice printed straight from the invoice list, alone (FactorPrint) and with the
    ''' marked ones (FactorPrintM), comes out whole on its landscape A4 page: the buyer at its right
    ''' edge, the good's line and the sum.
    ''' </summary>
    <Fact>
    Public Sub InvoicePrintsWhole()
        Dim ID = CLng(Db.Table("SELECT MAX(ID) FROM AccFactor").Rows(0)(0)), Invoice As New AccWinData.dsFactor
        Using Factor As New AccWin.AccReports.Factor
            Factor.FillByID(ID, Invoice, False)
        End Using
        For Each Print As Action In {Sub() Call New AccWin.AccReports.FactorPrint().Show(ID, AccTypes.FactorType.Factor, True),
                                     Sub() Call New AccWin.AccReports.FactorPrintM().Show({Invoice.AccFactor.FindByID(ID)}, AccTypes.FactorType.Factor, True)}
            Dim Start = Now
            Using Answer As New Dialogs
                Print()
                Application.DoEvents()
            End Using
            Dim Page = PrintedPage(Start, "CustomerAli")
            Assert.True(Page.Contains("Rice") AndAlso Page.Contains("20,500"), Page)
        Next
    End Sub

    ''' <summary>
    ''' The general balance, printed from its print window (the report viewer's print), holds the
    ''' balance's rows: voucher 1 moved 777,000 from the goods (13) to Customer Ali (14).
    ''' </summary>
    <Fact>
    Public Sub BalancePrintHoldsItsRows()
        Db.Run("INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (1, GETDATE(), 1); " &
               "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit) SELECT (SELECT MAX(ID) FROM AccDocHeader), ID, CASE Code WHEN '14' THEN 777000 ELSE 0 END, CASE Code WHEN '14' THEN 0 ELSE 777000 END FROM AccTotal")
        Dim Start = Now
        Using Answer As New Dialogs, Panel As New AccWin.AccReports.BalancePanel
            Panel.Show(AccTypes.BookType.BkTarazKol)
            CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
            Using Balance = Application.OpenForms.OfType(Of AccWin.AccReports.BalanceShow).Single
                CType(Balance.Controls.Find("btnPrint", True)(0), Object).PerformClick()
                Using Print = Application.OpenForms.OfType(Of AccWin.AccReports.BalancePrint).Single
                    CType(Print.Controls.Find("btnPrint", True)(0), Button).PerformClick()
                End Using
            End Using
        End Using
        ' Both accounts' rows hold the amount as turnover and as remainder; Customer Ali's title is whole.
        Dim Page = PrintedPage(Start, "777000")
        Assert.True(Page.Split({"777000"}, StringSplitOptions.None).Length = 5 AndAlso Page.Contains("CustomerAli"), Page)
    End Sub
End Class
