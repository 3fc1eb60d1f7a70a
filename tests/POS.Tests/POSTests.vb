Imports Xunit
Imports System.Reflection
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports POS

Public Class POSTests
    Implements IClassFixture(Of Company)
    Private ReadOnly Db As Company

    Public Sub New(Db As Company)
        Me.Db = Db
    End Sub

    Friend Shared Function Part(Of T)(Owner As Object, Name As String) As T
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
        Dim p = Owner.GetType.GetProperty(Name, Flags)
        Return CType(If(p IsNot Nothing, p.GetValue(Owner), Owner.GetType.GetField(Name, Flags).GetValue(Owner)), T)
    End Function

    ''' <summary>
    ''' Opens each screen as the program does (Show, or the sales screen's and the print dialogs'
    ''' ShowDialog) with its resources; a dialog that stays open is answered by closing it.
    ''' </summary>
    <Fact>
    Public Sub EveryScreenOpens()
        Dim failures As New List(Of String)
        Dim loadError As Exception = Nothing
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) loadError = e.Exception
        AddHandler Application.ThreadException, handler
        Dim closer As New Timer With {.Interval = 300}
        Dim closed As New HashSet(Of String)
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal Then closed.Add(f.GetType.Name) : f.Close()
                                    Next
                                End Sub
        closer.Start()
        Dim Cash As New dsPOS
        Cash.POSCash.AddPOSCashRow(Now, POSCash.CashTypes.PayCash, 500, Now, 1, 0, Nothing, Nothing, POSCash.ActionName(0), "admin", "", False, 0, 0, "يك")
        Dim Sale = Cash.POSMain.AddPOSMainRow(0, 0, 1, Now, 0, 0, 0, 0, "", 0, False, 0, 0, Now, 1, Now, 0, "يك", Nothing, Nothing, Nothing, "", False, "admin", "", Nothing, Nothing)
        Dim Screens As New Dictionary(Of String, Action) From {
            {"POSCash", Sub() Opened(New POSCash)},
            {"POSCashPanel", Sub() Opened(New POSCashPanel)},
            {"POSCashShow", Sub() Opened(New POSCashShow)},
            {"POSDocPanel", Sub() Opened(New POSDocPanel)},
            {"POSForm", Sub()
                            Using f As New POSForm
                                f.ShowDialog()
                            End Using
                        End Sub},
            {"POSReportPanel", Sub() Opened(New POSReportPanel)},
            {"POSReportShow", Sub() Opened(New POSReportShow)},
            {"POSPrintCash", Sub() Opened(New POSPrintCash)},
            {"POSPrintListGoods", Sub() Opened(New POSPrintListGoods)},
            {"POSPrint", Sub()
                             Using f As New POSPrint
                                 f.ShowDialog(Sale, False, False)
                             End Using
                         End Sub},
            {"POSPrintList", Sub()
                                 Using f As New POSPrintList
                                     f.ShowDialog(Cash.POSMain, False, False)
                                 End Using
                             End Sub},
            {"POSPrintCashList", Sub()
                                     Using f As New POSPrintCashList
                                         f.ShowDialog(Cash.POSCash, False, False)
                                     End Using
                                 End Sub}}
        Try
            For Each s In Screens
                loadError = Nothing
                Try
                    s.Value.Invoke()
                Catch ex As Exception
                    loadError = If(ex.InnerException, ex)
                End Try
                If loadError IsNot Nothing Then failures.Add(s.Key & ": " & loadError.ToString)
            Next
            For Each Dialog In {"POSForm", "POSPrint", "POSPrintList", "POSPrintCashList"}
                If Not closed.Contains(Dialog) Then failures.Add(Dialog & ": never shown")
            Next
        Finally
            closer.Stop()
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.True(failures.Count = 0, String.Join(vbLf, failures))
    End Sub

    Private Shared Sub Opened(f As Form)
        f.Show()
        Application.DoEvents()
        Assert.True(f.Visible)
        f.Close()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' The cash list of the cash chosen on POSCashPanel sums its actions up to the current row:
    ''' the drawer holds cash sales and additions less withdrawals and shortfalls, and card sales
    ''' come on top (500 + 50 - 200 - 100 = 250; with 300 by card, 550). Another cash's rows stay
    ''' out.
    ''' </summary>
    <Fact>
    Public Sub CashListSumsTheChosenCashUpToTheCurrentRow()
        Db.Run("DELETE FROM POSCash")
        Db.Run("INSERT INTO POSCash (Action, CashDate, CashName, Value, UpdateDate, Inserter, Updater) VALUES " &
               "(0, GETDATE(), N'one', 500, GETDATE(), 1, 0), (4, GETDATE(), N'one', 50, GETDATE(), 1, 0), " &
               "(5, GETDATE(), N'one', 200, GETDATE(), 1, 0), (3, GETDATE(), N'one', 100, GETDATE(), 1, 0), " &
               "(1, GETDATE(), N'one', 300, GETDATE(), 1, 0), (2, GETDATE(), N'one', 70, GETDATE(), 1, 0), " &
               "(0, GETDATE(), N'two', 1000, GETDATE(), 1, 0)")
        Using Panel As New POSCashPanel, Show As New POSCashShow
            Panel.cbCashNames.Text = "one"
            Show.PanelForm = Panel
            Show.Show()
            Application.DoEvents()
            Dim Grid = Part(Of DataGridView)(Show, "grdMain")
            Assert.Equal(6, Grid.Rows.Count)
            Dim Column = Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible)
            Grid.CurrentCell = Grid.Rows(5).Cells(Column.Index)
            Application.DoEvents()
            Assert.Equal(250D, Part(Of DorraTia.AccRialLabel)(Show, "lblRemainder").Value)
            Assert.Equal(300D, Part(Of DorraTia.AccRialLabel)(Show, "lblPayPOS").Value)
            Assert.Equal(550D, Part(Of DorraTia.AccRialLabel)(Show, "lblTotal").Value)
            ' Up to the first row only the first cash sale counts.
            Grid.CurrentCell = Grid.Rows(0).Cells(Column.Index)
            Application.DoEvents()
            Assert.Equal(500D, Part(Of DorraTia.AccRialLabel)(Show, "lblRemainder").Value)
        End Using
    End Sub

    ''' <summary>
    ''' A sale at the terminal as the cashier makes it on POSForm: the item's barcode followed by
    ''' the quantity in the code box (the item priced 12,500 in its warehouse info, 3 of it), Add,
    ''' Save (which prints the receipt, or says there is no printer), End. POSMain gets the sale
    ''' with number 1 and its cash payment of 37,500, POSDetail the line with its quantity, price
    ''' and total; the terminal makes no voucher (vouchers are made at the cash desk).
    ''' </summary>
    <Fact>
    Public Sub ASaleIsSavedWithItsLine()
        Db.Run("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('13', N'كالا', N'كالا'); " &
               "INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('001', N'برنج', N'برنج'); " &
               "INSERT INTO AccTotalControl (TotalID, ControlID) SELECT MAX(T.ID), MAX(C.ID) FROM AccTotal T, AccControl C; " &
               "INSERT INTO AccWarehouseInfo (Type, AccID, PriceSell, BarCode, UpdateDate, TotalID, ControlID, DetailID1, DetailID2, TotalID1, ControlID1, DetailID11, DetailID21) " &
               "SELECT 1, MAX(ID), 12500, '10001', GETDATE(), NULL, NULL, NULL, NULL, NULL, NULL, NULL, NULL FROM AccControl")
        ' The accounts another test class's company left in the shared lists go first.
        SharedData.dsoAccounts.Clear()
        AccWin.Startup.LoadData()
        ' The terminal reads five-digit barcodes, the quantity typed after them.
        SharedData.AppConfig.POS.UseCode = AccTypes.CodeTypes.BarCode
        SharedData.AppConfig.POS.CodeLen = 5
        SharedData.AppConfig.Save()
        Dim Item = SharedData.dsoAccounts.AccList.Single(Function(r) r.ControlID > 0)
        Dim Shown As New List(Of String)
        Dim Errors As New List(Of Exception)
        Dim handler As Threading.ThreadExceptionEventHandler = Sub(s, e) Errors.Add(e.Exception)
        AddHandler Application.ThreadException, handler
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If f.Modal AndAlso Not TypeOf f Is POSForm Then Shown.Add(f.GetType.Name & ": " & String.Join(" ", f.Controls.Find("lblMsg", True).Select(Function(c) c.Text))) : f.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            Using Sale As New POSForm
                AddHandler Sale.Shown, Sub()
                                           Part(Of TextBox)(Sale, "txtOrderCode").Text = "100013"
                                           Part(Of Button)(Sale, "btnAdd").PerformClick()
                                           Part(Of Button)(Sale, "btnSave").PerformClick()
                                           Part(Of Button)(Sale, "btnEnd").PerformClick()
                                       End Sub
                Sale.ShowDialog()
                ' Save ran past the receipt: the sale is the previous one, a new one is open.
                Assert.Equal(1D, Part(Of DorraTia.AccRialLabel)(Sale, "lblPrevNum").Value)
            End Using
        Finally
            closer.Stop()
            RemoveHandler Application.ThreadException, handler
        End Try
        Assert.True(Errors.Count = 0, String.Join(vbLf, Errors))
        ' With no printer on the machine the receipt step says so instead of printing.
        Assert.Equal(Not New Drawing.Printing.PrinterSettings().IsValid, Shown.Any(Function(d) d.Contains("چاپگر")))
        Dim Main = Db.Table("SELECT ID, Number, PayCash, PayPOS, Discont FROM POSMain")
        Assert.True(Main.Rows.Count = 1, String.Join(vbLf, Shown))
        Assert.Equal(1L, CLng(Main.Rows(0)("Number")))
        Assert.Equal(37500D, CDec(Main.Rows(0)("PayCash")))
        Assert.Equal(0D, CDec(Main.Rows(0)("PayPOS")))
        Assert.Equal(0D, CDec(Main.Rows(0)("Discont")))
        Dim Line = Db.Table("SELECT MainID, OrderTotalID, OrderControlID, Request, NetPrice, TotalPrice FROM POSDetail").Rows.Cast(Of DataRow).Single
        Assert.Equal(CLng(Main.Rows(0)("ID")), CLng(Line("MainID")))
        Assert.Equal({Item.TotalID, Item.ControlID}, {CLng(Line("OrderTotalID")), CLng(Line("OrderControlID"))})
        Assert.Equal({3D, 12500D, 37500D}, {CDec(Line("Request")), CDec(Line("NetPrice")), CDec(Line("TotalPrice"))})
        Assert.Equal(0, Db.Table("SELECT ID FROM AccDocHeader WHERE ID > 0").Rows.Count)
    End Sub

    ''' <summary>
    ''' F9 typed in the code box and added works as the F9 key on an empty box: nothing is added,
    ''' the box is emptied and the sale goes on.
    ''' </summary>
    <Fact>
    Public Sub TypedF9AddsNothing()
        Dim Left As String = Nothing
        Using Answer As New Dialogs, Sale As New POSForm
            AddHandler Sale.Shown, Sub()
                                       Part(Of TextBox)(Sale, "txtOrderCode").Text = "F9"
                                       Part(Of Button)(Sale, "btnAdd").PerformClick()
                                       Left = Part(Of TextBox)(Sale, "txtOrderCode").Text
                                       Part(Of Button)(Sale, "btnEnd").PerformClick()
                                   End Sub
            Sale.ShowDialog()
        End Using
        Assert.Equal("", Left)
    End Sub
End Class
