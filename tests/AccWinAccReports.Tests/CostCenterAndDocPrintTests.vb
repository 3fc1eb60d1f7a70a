Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The cost-center and project balances, the voucher print and the voucher export of a company
''' database made on the stand-in, opened as the main program's menu opens them, over three
''' vouchers: voucher 1 takes 100 from the bank (21) into the cash box (11), the cash line on cost
''' center 101 and the bank line on 102, both on project 201, finalized; voucher 2 does the same with 40 in
''' two bank lines (25 and 15), all on 101; voucher 3 is a note (Flags 0) of 7 on 102.
''' </summary>
Public Class CostCenterAndDocPrintTests
    Inherits ReportCompany

    Private ReadOnly Principal As System.Security.Principal.IPrincipal = Threading.Thread.CurrentPrincipal

    Public Sub New()
        ' The program stamps each header and line it saves with UpdateDate.
        MyBase.New("DECLARE @Cash bigint, @Bank bigint, @A bigint, @B bigint, @P bigint, @H bigint;" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'صندوق', N'صندوق'); SET @Cash = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('21', N'بانك', N'بانك'); SET @Bank = SCOPE_IDENTITY();" &
            "INSERT INTO AccDetail (Code, Title, TitleNoSpace) VALUES ('101', N'اداري', N'اداري'); SET @A = SCOPE_IDENTITY();" &
            "INSERT INTO AccDetail (Code, Title, TitleNoSpace) VALUES ('102', N'فروش', N'فروش'); SET @B = SCOPE_IDENTITY();" &
            "INSERT INTO AccDetail (Code, Title, TitleNoSpace) VALUES ('201', N'ساختمان', N'ساختمان'); SET @P = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocHeader (Number, UserNumber, DocDate, Flags, IsPermanent, UpdateDate) VALUES (1, 1, '2024-03-21', 1, 1, GETDATE()); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit, CostCenter, Project, Description, ShowOrder, UpdateDate) VALUES (@H, @Cash, 100, 0, @A, @P, N'دريافت', 1, GETDATE()), (@H, @Bank, 0, 100, @B, @P, N'دريافت', 2, GETDATE());" &
            "INSERT INTO AccDocHeader (Number, UserNumber, DocDate, Flags, UpdateDate) VALUES (2, 2, '2024-03-22', 1, GETDATE()); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit, CostCenter, Project, Description, ShowOrder, UpdateDate) VALUES (@H, @Cash, 40, 0, @A, 0, N'دريافت دوم', 1, GETDATE()), (@H, @Bank, 0, 25, @A, 0, N'دريافت دوم', 2, GETDATE()), (@H, @Bank, 0, 15, @A, 0, N'دريافت دوم', 3, GETDATE());" &
            "INSERT INTO AccDocHeader (Number, UserNumber, DocDate, Flags, UpdateDate) VALUES (3, 3, '2024-03-22', 0, GETDATE()); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit, CostCenter, Project, Description, ShowOrder, UpdateDate) VALUES (@H, @Cash, 7, 0, @B, 0, N'يادداشت', 1, GETDATE()), (@H, @Bank, 0, 7, @B, 0, N'يادداشت', 2, GETDATE());" &
            "SELECT @Cash, @Bank")
        Account(CLng(Selected(0)), 0, "11", "صندوق")
        Account(CLng(Selected(1)), 0, "21", "بانك")
        ' The print names its printer person from the logged-in identity, as the program's start sets it.
        Threading.Thread.CurrentPrincipal = New System.Security.Principal.GenericPrincipal(User, {User.Role.ToString})
    End Sub

    Public Overrides Sub Dispose()
        MyBase.Dispose()
        Threading.Thread.CurrentPrincipal = Principal
    End Sub

    ''' <summary>The rows of a grid as "Col1 Col2 ..." of the given columns.</summary>
    Private Shared Function Rows(ByVal Grid As DataGridView, ByVal ParamArray Columns() As String) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", From c In Columns Select Format(CType(r.DataBoundItem, DataRowView)(c)))).ToArray
    End Function

    Private Shared Function Text(ByVal C As Control) As String
        Return C.Text & " " & String.Join(" ", C.Controls.Cast(Of Control).Select(AddressOf Text))
    End Function

    Private Shared Function Format(ByVal v As Object) As String
        If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Long Then Return CDec(v).ToString("0.####")
        Return CStr(v).Trim
    End Function

    ''' <summary>
    ''' The cost-center balance (تراز مراکز هزینه) lists each cost center of the plain vouchers
    ''' (the note left out) with its debit, credit and remainder, the sums equal on both sides;
    ''' the project balance (تراز پروژه ها) lists the one project.
    ''' </summary>
    <Fact>
    Public Sub CostCenterAndProjectBalancesShowTheirRows()
        Dim Panel As New BalanceCostCenterPanel(True)
        Panel.Show()
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Shown = Application.OpenForms.OfType(Of BalanceCostCenterShow).Single
        Dim Grid = Part(Of DataGridView)(Shown, "grdMainNoAutoSize")
        Assert.Equal({"101 اداري 140 40 100 0", "102 فروش 0 100 0 100"}, Rows(Grid, "AccCode", "Title", "Debit", "Credit", "RemDebit", "RemCredit"))
        Assert.Equal({"140 140"}, {String.Join(" ", From c In {"Debit", "Credit"} Select Grid.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(CType(r.DataBoundItem, DataRowView)(c))).ToString("0"))})
        Shown.Dispose()
        Dim Project As New BalanceCostCenterPanel(False)
        Project.Show()
        Part(Of Button)(Project, "btnShow").PerformClick()
        Shown = Application.OpenForms.OfType(Of BalanceCostCenterShow).Single
        Assert.Equal({"201 ساختمان 100 100 0 0"}, Rows(Part(Of DataGridView)(Shown, "grdMainNoAutoSize"), "AccCode", "Title", "Debit", "Credit", "RemDebit", "RemCredit"))
    End Sub

    ''' <summary>
    ''' The finalized-only option (قطعی شده) of the cost-center balance leaves out the vouchers not
    ''' finalized; unticked again, the next show has them back.
    ''' </summary>
    <Fact>
    Public Sub CostCenterBalanceFinalizedOnlyTurnsOff()
        Dim Panel As New BalanceCostCenterPanel(True)
        Panel.Show()
        For Each Finalized In {True, False}
            Part(Of CheckBox)(Panel, "cbPermanent").Checked = Finalized
            Part(Of Button)(Panel, "btnShow").PerformClick()
            Using Shown = Application.OpenForms.OfType(Of BalanceCostCenterShow).Single
                Assert.Equal(If(Finalized, {"101 100 0", "102 0 100"}, {"101 140 40", "102 0 100"}), Rows(Part(Of DataGridView)(Shown, "grdMainNoAutoSize"), "AccCode", "Debit", "Credit"))
            End Using
        Next
    End Sub

    ''' <summary>
    ''' The cost-center balance printed from its menu item (F11), its print options answered with
    ''' OK, opens the report of its cost centers as the print button does.
    ''' </summary>
    <Fact>
    Public Sub CostCenterBalancePrintsFromItsMenu()
        Dim Panel As New BalanceCostCenterPanel(True)
        Panel.Show()
        AnsweringPrintOptions(AddressOf Part(Of MenuItem)(Panel, "miPrint").PerformClick)
        Assert.Equal({"101", "102"}, Rows(ReportGrid(Application.OpenForms.OfType(Of BalancePrint).Single, "CrystalReportViewer"), "AccCode"))
    End Sub

    ''' <summary>
    ''' The voucher print (چاپ اسناد), debit and credit lines ticked and its print options answered
    ''' with OK, opens the report of every voucher: per voucher each account's subtotal row (the
    ''' bank's two lines summed), then its lines, the account's code and title filled in.
    ''' </summary>
    <Fact>
    Public Sub VoucherPrintShowsEachVouchersLines()
        Dim Panel As New DocPrintPanel
        Panel.Show(0)
        Part(Of CheckBox)(Panel, "cbShowDebit").Checked = True
        Part(Of CheckBox)(Panel, "cbShowCredits").Checked = True
        AnsweringPrintOptions(AddressOf Part(Of Button)(Panel, "btnPrint").PerformClick)
        Dim Lines = Rows(ReportGrid(Application.OpenForms.OfType(Of DocPrint).Single, "CrystalReportViewer"), "Number", "AccountCode", "AccountName", "Debit", "Credit", "IsTotal")
        Assert.Equal({"1 11 صندوق 100 0 True", "1 11 صندوق 100 0 False", "1 21 بانك 0 100 True", "1 21 بانك 0 100 False",
                      "2 11 صندوق 40 0 True", "2 11 صندوق 40 0 False", "2 21 بانك 0 40 True", "2 21 بانك 0 15 False", "2 21 بانك 0 25 False",
                      "3 11 صندوق 7 0 True", "3 11 صندوق 7 0 False", "3 21 بانك 0 7 True", "3 21 بانك 0 7 False"}, Lines)
    End Sub

    ''' <summary>
    ''' A voucher opened in the voucher print (as from مرور اسناد) whose cash line is on a
    ''' sub-account (11-01): the cash subtotal row comes out as a subtotal that is not the last
    ''' level, its line as the last level; the bank, with no sub-account, a subtotal that is.
    ''' </summary>
    <Fact>
    Public Sub VoucherPrintMarksTheSubtotalOfASubAccount()
        Dim Control As Long
        Using Cmd As New SqlCommand("INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('01', @Title, @Title); SET @C = SCOPE_IDENTITY(); INSERT INTO AccTotalControl (TotalID, ControlID) VALUES (@Cash, @C);" &
                                    "INSERT INTO AccDocHeader (Number, UserNumber, DocDate, Flags, UpdateDate) VALUES (4, 4, '2024-03-23', 1, GETDATE()); SET @H = SCOPE_IDENTITY();" &
                                    "INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, Debit, Credit, Description, ShowOrder, UpdateDate) VALUES (@H, @Cash, @C, 9, 0, N'تنخواه', 1, GETDATE()), (@H, @Bank, 0, 0, 9, N'تنخواه', 2, GETDATE());" &
                                    "SELECT @C", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Title", "صندوق مرکزی")
            Cmd.Parameters.AddWithValue("@Cash", Selected(0))
            Cmd.Parameters.AddWithValue("@Bank", Selected(1))
            Cmd.Parameters.Add("@C", SqlDbType.BigInt).Value = 0
            Cmd.Parameters.Add("@H", SqlDbType.BigInt).Value = 0
            Cmd.Connection.Open()
            Control = CLng(Cmd.ExecuteScalar)
            Cmd.Connection.Close()
        End Using
        Account(CLng(Selected(0)), Control, "11-01", "صندوق مرکزی")
        Dim Panel As New DocPrintPanel
        Panel.Show(4)
        Part(Of CheckBox)(Panel, "cbShowDebit").Checked = True
        Part(Of CheckBox)(Panel, "cbShowCredits").Checked = True
        AnsweringPrintOptions(AddressOf Part(Of Button)(Panel, "btnPrint").PerformClick)
        Assert.Equal({"4 11 9 0 True False", "4 11-01 9 0 False True", "4 21 0 9 True True", "4 21 0 9 False True"},
                     Rows(ReportGrid(Application.OpenForms.OfType(Of DocPrint).Single, "CrystalReportViewer"), "Number", "AccountCode", "Debit", "Credit", "IsTotal", "IsLast"))
    End Sub

    ''' <summary>
    ''' The voucher export (صدور اسناد), export pressed with a file named, writes the chosen vouchers'
    ''' headers and lines to that file and says it saved them.
    ''' </summary>
    <Fact>
    Public Sub VoucherExportWritesTheVouchers()
        Dim File = IO.Path.Combine(IO.Path.GetTempPath, Db.Name & ".ACDF")
        Dim Said As String = Nothing, Pressed As Boolean
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each F In Application.OpenForms.Cast(Of Form).ToList
                                        If TypeOf F IsNot DocExport AndAlso F.Modal AndAlso F.Visible Then
                                            Said &= Text(F)
                                            F.DialogResult = DialogResult.OK
                                        ElseIf TypeOf F Is DocExport AndAlso F.Visible AndAlso Not Pressed Then
                                            Pressed = True
                                            Part(Of TextBox)(F, "txtFile").Text = File
                                            ' Pressed after the tick, so the timer ticks on to answer the message.
                                            F.BeginInvoke(New Action(AddressOf Part(Of Button)(F, "btnExport").PerformClick))
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        Call New DocExport().ShowDialog(-1)
        Answer.Stop()
        Try
            Dim Written As New AccWinData.dsDoc
            Written.ReadXml(File)
            Assert.Equal({1L, 2L, 3L}, Written.AccDocHeader.Select(Function(h) h.Number).OrderBy(Function(n) n))
            Assert.Equal(7, Written.AccDocItem.Count)
            Assert.Equal(147D, Written.AccDocItem.Sum(Function(l) l.Debit))
            Assert.Contains("ذخیره شد", Said)
        Finally
            IO.File.Delete(File)
        End Try
    End Sub

    ''' <summary>
    ''' The sales invoice list (فهرست فاکتورها، فاکتور فروش) shows a return (برگشتی) of 100 with a 10
    ''' percent freight as paid -110: the return and its freight both taken off.
    ''' </summary>
    <Fact>
    Public Sub InvoiceListTakesOffAReturnsPercentFreight()
        Using Cmd As New SqlCommand("INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID, Haml, HamlIsPercent, TaxIns) VALUES (1, 1, @Today, @Cash, 10, 1, 4);" &
                                    "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (SCOPE_IDENTITY(), @Bank, 1, 100, 100);", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Today", Today)
            Cmd.Parameters.AddWithValue("@Cash", Selected(0))
            Cmd.Parameters.AddWithValue("@Bank", Selected(1))
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Using Main As New AccWin.MainForm
            AccWin.Startup.LoadData()
            Main.Show()
            Dim List = Main.Child(New FactorList)
            List.Show(AccTypes.FactorType.Factor)
            Assert.Equal({"1 -100 -110"}, Rows(Part(Of DataGridView)(List, "grdMain"), "Number", "TotalPrice", "PaiedPrice"))
        End Using
    End Sub

    ''' <summary>
    ''' The sales invoice list, its boxes sent with success (ارسال شده‌ها موفق) and not sent (ارسال نشده‌ها)
    ''' ticked and sent with failure (ارسال شده ناموفق یا منتظر) not, lists both the invoice sent with success and the one never sent.
    ''' </summary>
    <Fact>
    Public Sub InvoiceListShowsTheSentAndTheNotSentInvoices()
        Using Cmd As New SqlCommand("INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID, UID, TaxUID) VALUES (1, 1, @Today, @Cash, @UID, N'A1');" &
                                    "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (SCOPE_IDENTITY(), @Bank, 1, 100, 100);" &
                                    "INSERT INTO AccFactor ([Type], Number, [Date], PersonTotalID) VALUES (1, 2, @Today, @Cash);" &
                                    "INSERT INTO AccFactorDetail (FactorID, OrderTotalID, Request, NetPrice, TotalPrice) VALUES (SCOPE_IDENTITY(), @Bank, 1, 50, 50);" &
                                    "INSERT INTO TaxResults (UID, ReferenceNumber, Status) VALUES (@UID, N'R1', N' SUCCESS');", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Today", Today)
            Cmd.Parameters.AddWithValue("@Cash", Selected(0))
            Cmd.Parameters.AddWithValue("@Bank", Selected(1))
            Cmd.Parameters.AddWithValue("@UID", Guid.NewGuid)
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Using Main As New AccWin.MainForm
            AccWin.Startup.LoadData()
            Main.Show()
            Dim List = Main.Child(New FactorList)
            List.Show(AccTypes.FactorType.Factor)
            Part(Of Telerik.WinControls.UI.RadCheckBox)(List, "cbTaxSendFailed").Checked = False
            Part(Of Telerik.WinControls.UI.RadButton)(List, "btnRefresh").PerformClick()
            Assert.Equal({"1 100", "2 50"}, Rows(Part(Of DataGridView)(List, "grdMain"), "Number", "TotalPrice"))
        End Using
    End Sub
End Class
