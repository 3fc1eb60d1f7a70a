Imports Xunit
Imports System.Drawing
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports POS

''' <summary>
''' The cash desk's jobs on a shop: goods priced and barcoded, the POS accounts in the settings,
''' voucher 1 with a line, sales of this terminal's drawer (يك).
''' </summary>
Public Class POSShiftTests
    Implements IClassFixture(Of Company)
    Private ReadOnly Db As Company
    Private Shared Prepared As String
    Private Shared Acc As New Dictionary(Of String, AccConfigurationValues.Account)

    Public Sub New(Db As Company)
        Me.Db = Db
        If Prepared <> Db.Name Then
            Prepared = Db.Name
            Db.Run("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'صندوق', N'صندوق'), ('13', N'كالا', N'كالا'), ('61', N'فروش', N'فروش'), ('62', N'تخفيف', N'تخفيف'), ('64', N'اضافه', N'اضافه'), ('66', N'برداشت', N'برداشت'); " &
                   "INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('001', N'صندوق', N'صندوق'), ('001', N'برنج', N'برنج'), ('002', N'روغن', N'روغن'), ('001', N'فروش', N'فروش'), ('001', N'تخفيف', N'تخفيف'), ('001', N'اضافه', N'اضافه'), ('001', N'برداشت', N'برداشت'); " &
                   "INSERT INTO AccTotalControl (TotalID, ControlID) SELECT T.ID, C.ID FROM AccTotal T, AccControl C WHERE T.Title = C.Title OR (T.Code = '13' AND C.Title IN (N'برنج', N'روغن')); " &
                   "INSERT INTO AccWarehouseInfo (Type, AccID, PriceSell, BarCode, UpdateDate, TotalID, ControlID, DetailID1, DetailID2, TotalID1, ControlID1, DetailID11, DetailID21) " &
                   "SELECT 1, ID, CASE Title WHEN N'برنج' THEN 12500 ELSE 54100 END, CASE Title WHEN N'برنج' THEN '10001' ELSE '10002' END, GETDATE(), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL FROM AccControl WHERE Title IN (N'برنج', N'روغن'); " &
                   "INSERT INTO AccDocHeader (Number, DocDate) VALUES (1, GETDATE()); INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, Debit) SELECT MAX(ID), 0, 0, 1 FROM AccDocHeader")
            For Each r As DataRow In Db.Table("SELECT C.Title, TC.TotalID, TC.ControlID FROM AccTotalControl TC JOIN AccControl C ON C.ID = TC.ControlID").Rows
                Acc(CStr(r(0))) = New AccConfigurationValues.Account With {.TotalID = CLng(r(1)), .ControlID = CLng(r(2))}
            Next
            SharedData.dsoAccounts.Clear()
            AccWin.Startup.LoadData()
            With SharedData.AppConfig.POS
                .CashAccount = Acc("صندوق") : .SellAccount = Acc("فروش") : .DiscontAccount = Acc("تخفيف")
                .AddAccount = Acc("اضافه") : .OutAccount = Acc("برداشت")
                .UseCode = AccTypes.CodeTypes.BarCode : .CodeLen = 5
            End With
            SharedData.AppConfig.Save()
        End If
        Db.Run("DELETE FROM POSDetail; DELETE FROM POSMain; DELETE FROM POSCash; DELETE FROM AccDocItem WHERE Description LIKE N'فروشگاه%'")
    End Sub

    ''' <summary>The POS lines of the voucher whose description starts so, as "account: debit/credit".</summary>
    Private Function Lines(Description As String) As String()
        Return Db.Table("SELECT C.Title, I.Debit, I.Credit FROM AccDocItem I JOIN AccControl C ON C.ID = I.ControlID WHERE I.Description LIKE N'" & Description & "%'").Rows.Cast(Of DataRow).
            Select(Function(r) r(0).ToString & ": " & CDec(r(1)).ToString("0") & "/" & CDec(r(2)).ToString("0")).OrderBy(Function(s) s).ToArray
    End Function

    ''' <summary>A sale of the drawer by this user: (good, quantity, line total) lines, 300 discount, the rest cash.</summary>
    Private Sub Sale(ParamArray Items() As Object)
        Dim Total As Decimal = 0
        For i = 0 To Items.Length - 1 Step 3
            Total += CDec(Items(i + 2))
        Next
        Db.Run("INSERT INTO POSMain (Number, Date, CashDate, UpdateDate, Updater, PayCash, Discont, CashName, Description, Status) VALUES (1, GETDATE(), GETDATE(), GETDATE(), " & PublicValues.CurUser.ID & ", " & (Total - 300) & ", 300, N'يك', N'', 0)")
        For i = 0 To Items.Length - 1 Step 3
            Db.Run("INSERT INTO POSDetail (MainID, OrderTotalID, OrderControlID, Request, NetPrice, TotalPrice, UpdateDate) SELECT MAX(ID), " & Acc(CStr(Items(i))).TotalID & ", " & Acc(CStr(Items(i))).ControlID & ", " & Items(i + 1) & ", " & CDec(Items(i + 2)) / CDec(Items(i + 1)) & ", " & Items(i + 2) & ", GETDATE() FROM POSMain")
        Next
    End Sub

    ''' <summary>
    ''' The cash desk (POSCash) of the drawer shows its open sales (212,000 cash, 300 discount);
    ''' adding 50,000 writes its cash row and, on voucher 1, debits the cash and credits the
    ''' addition account; ending the shift writes the cash-sale row and the day's sales voucher:
    ''' the cash and the discount debited, each good credited with its sales.
    ''' </summary>
    <Fact>
    Public Sub CashAdditionAndEndOfShiftWriteTheirRowsAndVouchers()
        Sale("برنج", 4, 50000, "روغن", 3, 162300)
        Using D As New Dialogs, Cash As New POSCash
            Cash.Show()
            Application.DoEvents()
            Assert.Equal({212000D, 300D}, {POSTests.Part(Of DorraTia.AccNumber)(Cash, "txtPayCash").Value, POSTests.Part(Of DorraTia.AccNumber)(Cash, "txtPayDiscont").Value})
            POSTests.Part(Of DorraTia.AccNumber)(Cash, "txtCashAdd").Value = 50000
            POSTests.Part(Of Button)(Cash, "btnCashSave").PerformClick()
            Assert.Equal({"اضافه: 0/50000", "صندوق: 50000/0"}, Lines("فروشگاه: بابت اضافه"))
            POSTests.Part(Of Button)(Cash, "btnEndShift").PerformClick()
            Assert.Empty(D.Seen)
        End Using
        Assert.Equal({"4: 50000", "0: 212000"}, Db.Table("SELECT Action, Value FROM POSCash ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & ": " & CDec(r(1)).ToString("0")))
        Assert.Equal({"برنج: 0/50000", "تخفيف: 300/0", "روغن: 0/162300", "صندوق: 212000/0"}, Lines("فروشگاه: بابت فروش صندوق"))
    End Sub

    ''' <summary>
    ''' With grouped vouchers the end of the shift puts one credit line on each good, the sales of
    ''' its lines summed (rice 50,000 + 25,000), and debits the cash and the discount.
    ''' </summary>
    <Fact>
    Public Sub GroupedSalesVoucherCreditsEachGoodOnce()
        Sale("برنج", 4, 50000, "برنج", 2, 25000, "روغن", 3, 162300)
        SharedData.AppConfig.POS.DocGeneration = AccConfigurationValues.WarehouseDocGenerationTypes.Grouped
        Try
            Using D As New Dialogs, Cash As New POSCash
                Cash.Show()
                Application.DoEvents()
                POSTests.Part(Of Button)(Cash, "btnEndShift").PerformClick()
                Assert.Empty(D.Seen)
            End Using
        Finally
            SharedData.AppConfig.POS.DocGeneration = AccConfigurationValues.WarehouseDocGenerationTypes.Detailed
        End Try
        Assert.Equal({"برنج: 0/75000", "تخفيف: 300/0", "روغن: 0/162300", "صندوق: 237000/0"}, Lines("فروشگاه: بابت فروش صندوق"))
    End Sub

    ''' <summary>Ends the drawer's shift at the cash desk, vouchers made by Kind, Credit typed as sold on credit.</summary>
    Private Sub EndShift(Kind As AccConfigurationValues.WarehouseDocGenerationTypes, Optional Credit As Decimal = 0)
        SharedData.AppConfig.POS.DocGeneration = Kind
        Try
            Using D As New Dialogs, Cash As New POSCash
                Cash.Show()
                Application.DoEvents()
                POSTests.Part(Of DorraTia.AccNumber)(Cash, "txtPayCredit").Value = Credit
                POSTests.Part(Of Button)(Cash, "btnEndShift").PerformClick()
            End Using
        Finally
            SharedData.AppConfig.POS.DocGeneration = AccConfigurationValues.WarehouseDocGenerationTypes.Detailed
        End Try
    End Sub

    ''' <summary>
    ''' A sale rounded up to the thousand (66,600 paid as 67,000, a discount of -400) credits the
    ''' 400 to the discount account, so the shift's voucher balances.
    ''' </summary>
    <Theory, InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Detailed), InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Grouped)>
    Public Sub SaleRoundedUpCreditsTheDiscountAccount(Kind As AccConfigurationValues.WarehouseDocGenerationTypes)
        Sale("برنج", 1, 12500, "روغن", 1, 54100)
        Db.Run("UPDATE POSMain SET PayCash = 67000, Discont = -400")
        EndShift(Kind)
        Assert.Equal({"برنج: 0/12500", "تخفيف: 0/400", "روغن: 0/54100", "صندوق: 67000/0"}, Lines("فروشگاه: بابت فروش صندوق"))
    End Sub

    ''' <summary>
    ''' A line marked returned (the oil) is no part of the sale: the shift's voucher credits only
    ''' the rice, against the cash and the discount paid for it.
    ''' </summary>
    <Theory, InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Detailed), InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Grouped)>
    Public Sub ReturnedLineIsLeftOutOfTheShiftVoucher(Kind As AccConfigurationValues.WarehouseDocGenerationTypes)
        Sale("برنج", 4, 50000, "روغن", 3, 162300)
        Db.Run("UPDATE POSDetail SET Status = 1 WHERE TotalPrice = 162300; UPDATE POSMain SET PayCash = 49700")
        EndShift(Kind)
        Assert.Equal({"برنج: 0/50000", "تخفيف: 300/0", "صندوق: 49700/0"}, Lines("فروشگاه: بابت فروش صندوق"))
    End Sub

    ''' <summary>
    ''' With a voucher per cash row, a credit sale is not posted while the credit sale (bank)
    ''' account is unset: no line without an account.
    ''' </summary>
    <Fact>
    Public Sub CreditSaleWaitsForTheBankAccount()
        Sale("برنج", 4, 50000)
        EndShift(AccConfigurationValues.WarehouseDocGenerationTypes.PerDocItem, 5000)
        Assert.Empty(Db.Table("SELECT ID FROM AccDocItem WHERE TotalID = 0 AND Description LIKE N'فروشگاه%'").Rows)
    End Sub

    ''' <summary>
    ''' The shift's voucher of a sale of a good this program's account lists don't hold fails, and
    ''' says so: it is not reported as made.
    ''' </summary>
    <Theory, InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Detailed), InlineData(AccConfigurationValues.WarehouseDocGenerationTypes.Grouped)>
    Public Sub ShiftVoucherThatFailsIsNotReportedAsMade(Kind As AccConfigurationValues.WarehouseDocGenerationTypes)
        Acc("چاي") = New AccConfigurationValues.Account With {.TotalID = Acc("برنج").TotalID, .ControlID = 999}
        Sale("چاي", 1, 1000)
        Using D As New Dialogs, Data As New POSData
            Dim ds As New dsPOS
            Data.FillForCash(ds)
            Assert.False(Data.CreateArticle(Kind, 1, ds))
        End Using
    End Sub

    ''' <summary>
    ''' A credit sale entered at the cash desk is posted once: after the end of the shift the
    ''' credit box is back at zero, so ending the shift again records no second credit row.
    ''' </summary>
    <Fact>
    Public Sub CreditOfAShiftIsRecordedOnce()
        Sale("برنج", 4, 50000)
        Using D As New Dialogs, Cash As New POSCash
            Cash.Show()
            Application.DoEvents()
            POSTests.Part(Of DorraTia.AccNumber)(Cash, "txtPayCredit").Value = 5000
            POSTests.Part(Of Button)(Cash, "btnEndShift").PerformClick()
            POSTests.Part(Of Button)(Cash, "btnEndShift").PerformClick()
        End Using
        Assert.Equal({"5000"}, Db.Table("SELECT Value FROM POSCash WHERE Action = 2").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0)).ToString("0")))
    End Sub

    ''' <summary>
    ''' With the total rounded to the nearest thousand (HundredDiscont off, HundredValue 3), a sale
    ''' of one rice (12,500) keeps the 500 rounded off as its discount and 12,000 as its cash.
    ''' </summary>
    <Fact>
    Public Sub SaleRoundedToTheThousandKeepsTheDifferenceAsDiscount()
        Dim Errors As New List(Of Exception)
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) Errors.Add(e.Exception)
        AddHandler Application.ThreadException, handler
        Dim Value = SharedData.AppConfig.POS.HundredValue, Discont = SharedData.AppConfig.POS.HundredDiscont
        SharedData.AppConfig.POS.HundredValue = 3
        SharedData.AppConfig.POS.HundredDiscont = False
        Try
            Using D As New Dialogs, Sale As New POSForm
                AddHandler Sale.Shown, Sub()
                                           POSTests.Part(Of TextBox)(Sale, "txtOrderCode").Text = "100011"
                                           For Each Name In {"btnAdd", "btnSave", "btnEnd"}
                                               POSTests.Part(Of Button)(Sale, Name).PerformClick()
                                           Next
                                       End Sub
                Sale.ShowDialog()
            End Using
        Finally
            SharedData.AppConfig.POS.HundredValue = Value
            SharedData.AppConfig.POS.HundredDiscont = Discont
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.True(Errors.Count = 0, String.Join(vbLf, Errors))
        Assert.Equal({"12000/500"}, Db.Table("SELECT PayCash, Discont FROM POSMain").Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0)).ToString("0") & "/" & CDec(r(1)).ToString("0")))
    End Sub

    ''' <summary>
    ''' The POS voucher panel of a company whose dates take the date boxes' own mask (two-digit
    ''' years) still opens on the last voucher, number 2.
    ''' </summary>
    <Fact>
    Public Sub POSVoucherPanelOpensOnTheLastVoucher()
        Dim Mask = SharedData.AppConfig.Company.TarikhMask
        SharedData.AppConfig.Company.TarikhMask = "00/00/00"
        Db.Run("INSERT INTO AccDocHeader (Number, DocDate) VALUES (2, GETDATE())")
        Try
            Using D As New Dialogs, Doc As New POSDocPanel
                Doc.Show()
                Application.DoEvents()
                Assert.Equal(2D, POSTests.Part(Of NumericUpDown)(Doc, "NumDocNumber").Value)
            End Using
        Finally
            SharedData.AppConfig.Company.TarikhMask = Mask
            Db.Run("DELETE FROM AccDocHeader WHERE Number = 2")
        End Try
    End Sub

    ''' <summary>
    ''' The POS voucher (POSDocPanel) writes the lines of the drawer's cash rows as read from the
    ''' database: a withdrawal of 20,000 debits the withdrawal account and credits the cash.
    ''' </summary>
    <Fact>
    Public Sub POSVoucherWritesTheLinesOfTheCashRows()
        Db.Run("INSERT INTO POSCash (Action, CashDate, CashName, Value, UpdateDate, Inserter, Updater) VALUES (5, GETDATE(), N'يك', 20000, GETDATE(), 1, 0)")
        Using D As New Dialogs, Doc As New POSDocPanel
            Doc.Show()
            Application.DoEvents()
            Assert.Equal(1D, POSTests.Part(Of NumericUpDown)(Doc, "NumDocNumber").Value)
            Doc.rbByAll.Checked = True
            Doc.btnStart.PerformClick()
            Assert.Empty(D.Seen)
        End Using
        Assert.Equal({"برداشت: 20000/0", "صندوق: 0/20000"}, Lines("فروشگاه: بابت برداشت"))
    End Sub

    ''' <summary>
    ''' By date, the POS voucher takes only the cash rows of the chosen days (today), not a
    ''' withdrawal of last year.
    ''' </summary>
    <Fact>
    Public Sub POSVoucherByDateTakesOnlyTheCashRowsOfTheRange()
        Db.Run("INSERT INTO POSCash (Action, CashDate, CashName, Value, UpdateDate, Inserter, Updater) VALUES (5, DATEADD(year, -1, GETDATE()), N'يك', 7000, GETDATE(), 1, 0), (5, GETDATE(), N'يك', 20000, GETDATE(), 1, 0)")
        Using D As New Dialogs, Doc As New POSDocPanel
            Doc.txtDateFrom.GeorgianValue = Today
            Doc.txtDateTo.GeorgianValue = Today
            Doc.Show()
            Doc.btnStart.PerformClick()
        End Using
        Assert.Equal({"برداشت: 20000/0", "صندوق: 0/20000"}, Lines("فروشگاه: بابت برداشت"))
    End Sub

    ''' <summary>
    ''' A new voucher saved under a number another voucher has (1) takes the next voucher number.
    ''' </summary>
    <Fact>
    Public Sub NewVoucherUnderATakenNumberTakesTheNextOne()
        Dim ds As New dsPOS
        Dim h = ds.AccDocHeader.NewAccDocHeaderRow
        h.Number = 1 : h.UserNumber = 1 : h.DocDate = Today
        ds.AccDocHeader.AddAccDocHeaderRow(h)
        Using D As New Dialogs, Data As New POSData
            Assert.True(Data.DocSave(ds, False, True))
        End Using
        Db.Run("DELETE FROM AccDocHeader WHERE ID = " & h.ID)
        Assert.Equal(2L, h.Number)
    End Sub

    ''' <summary>
    ''' The temporary print (F4) of a sale shows the receipt with each line's title, quantity and
    ''' amount written in its cells; Save (F2) then ends the sale, which becomes the previous one.
    ''' </summary>
    <Fact>
    Public Sub TemporaryPrintShowsTheLinesAndSaveEndsTheSale()
        Dim Cells As New List(Of Integer)
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal AndAlso TypeOf f Is POSPrint AndAlso Cells.Count = 0 Then Cells.AddRange(InkInItemCells(CType(f, POSPrint)))
                                        If f.Modal AndAlso Not TypeOf f Is POSForm Then f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Using Sale As New POSForm
                AddHandler Sale.Shown, Sub()
                                           For Each Code In {"100014", "100023"}
                                               POSTests.Part(Of TextBox)(Sale, "txtOrderCode").Text = Code
                                               POSTests.Part(Of Button)(Sale, "btnAdd").PerformClick()
                                           Next
                                           POSTests.Part(Of Button)(Sale, "btnPrint").PerformClick()
                                           POSTests.Part(Of Button)(Sale, "btnSave").PerformClick()
                                           POSTests.Part(Of Button)(Sale, "btnEnd").PerformClick()
                                       End Sub
                Sale.ShowDialog()
                Assert.Equal(1D, POSTests.Part(Of DorraTia.AccRialLabel)(Sale, "lblPrevNum").Value)
            End Using
        Finally
            closer.Stop()
        End Try
        Assert.Equal(6, Cells.Count)
        Assert.True(Cells.All(Function(n) n > 0), String.Join(", ", Cells))
    End Sub

    ''' <summary>
    ''' Draws the preview's paper as its Paint does and counts the dark pixels inside the amount,
    ''' quantity and title cells of the two item rows (their borders left out).
    ''' </summary>
    Private Shared Function InkInItemCells(Print As POSPrint) As IEnumerable(Of Integer)
        Dim Paper = POSTests.Part(Of Panel)(Print, "pnlPaper")
        Dim Ink As New List(Of Integer)
        Using Image As New Bitmap(Paper.Width, Paper.Height)
            Paper.DrawToBitmap(Image, New Rectangle(0, 0, Paper.Width, Paper.Height))
            ' The layout as that drawing left it.
            Dim POS = POSTests.Part(Of POSPrint.POSDefinitionType)(Print, "ActivePOS")
            Dim Scale = 96 / 25.4 * POSTests.Part(Of Single)(Print, "ZoomRatio")
            With POS
                For Row = 0 To 1
                    Dim Top = .Margin.Top + .DetailLoc.Y + .DetailTitleHeight + Row * .ItemHeight
                    For Each Cell In {(0, .TotalPriceWidth), (.TotalPriceWidth + .NetPriceWidth + .UnitWidth, .ValueWidth), (.TotalPriceWidth + .NetPriceWidth + .UnitWidth + .ValueWidth, .TitleWidth)}
                        Dim Left = .Margin.Left + .DetailLoc.X + Cell.Item1
                        Dim n = 0
                        For x = CInt(Left * Scale) + 3 To CInt((Left + Cell.Item2) * Scale) - 3
                            For y = CInt(Top * Scale) + 3 To CInt((Top + .ItemHeight) * Scale) - 3
                                If Image.GetPixel(x, y).GetBrightness < 0.5 Then n += 1
                            Next
                        Next
                        Ink.Add(n)
                    Next
                Next
            End With
        End Using
        Return Ink
    End Function
End Class
