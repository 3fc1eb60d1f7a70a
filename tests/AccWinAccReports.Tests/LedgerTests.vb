Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>
''' The ledgers, the journal and the voucher list of a company database made on the stand-in,
''' opened as the main program's menu opens them, over two vouchers: voucher 1 takes 100 from
''' the bank (21) into the cash box's rial account (11-01), voucher 2 puts 30 back.
''' </summary>
Public Class LedgerTests
    Inherits ReportCompany

    Private ReadOnly Cash As AccWinData.dsAccounts.AccListRow

    Public Sub New()
        ' Flags 1: a plain voucher (0 is a note, which the ledgers leave out unless asked).
        ' Texts in the standard letters, as the program stores them.
        MyBase.New("DECLARE @Cash bigint, @Rial bigint, @Bank bigint, @H bigint;" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'صندوق', N'صندوق'); SET @Cash = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('21', N'بانك', N'بانك'); SET @Bank = SCOPE_IDENTITY();" &
            "INSERT INTO AccControl (Code, Title, TitleNoSpace) VALUES ('01', N'صندوق ريالي', N'صندوقريالي'); SET @Rial = SCOPE_IDENTITY();" &
            "INSERT INTO AccTotalControl (TotalID, ControlID) VALUES (@Cash, @Rial);" &
            "INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (1, '2024-03-21', 1); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, Debit, Credit, Description, ShowOrder) VALUES (@H, @Cash, @Rial, 100, 0, N'دريافت از بانك', 1), (@H, @Bank, 0, 0, 100, N'دريافت از بانك', 2);" &
            "INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (2, '2024-03-22', 1); SET @H = SCOPE_IDENTITY();" &
            "INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, Debit, Credit, Description, ShowOrder) VALUES (@H, @Bank, 0, 30, 0, N'واريز به بانك', 1), (@H, @Cash, @Rial, 0, 30, N'واريز به بانك', 2);" &
            "SELECT @Cash, @Rial, @Bank")
        Cash = Account(CLng(Selected(0)), 0, "11", "صندوق")
        Account(CLng(Selected(0)), CLng(Selected(1)), "11" & Common.CodeSeparator & "01", "صندوق ريالي")
        Account(CLng(Selected(2)), 0, "21", "بانك")
    End Sub

    ''' <summary>Opens the ledger panel of Kind as the menu does and presses its show button.</summary>
    Private Shared Function ShowLedger(ByVal Kind As AccTypes.BookType, ByVal Acc As AccWinData.dsAccounts.AccListRow) As LedgerShow
        Dim Panel As New LedgerPanel
        Panel.Show(Kind)
        If Acc IsNot Nothing Then Panel.acAccount.SelectedRow = Acc
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Return Application.OpenForms.OfType(Of LedgerShow).Single
    End Function

    ''' <summary>The lines a report's list shows, in its order: number, debit, credit, description.</summary>
    Private Shared Function Lines(ByVal Show As Form) As String()
        Return Part(Of DataGridView)(Show, "grdMainNoAutoSize").Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).
            Select(Function(v) String.Format("{0} {1:0} {2:0} {3}", v("Number"), v("Debit"), v("Credit"), v("Description"))).ToArray
    End Function

    Private Shared Function Value(ByVal Show As Form, ByVal Name As String) As Decimal
        Return Part(Of DorraTia.AccRialLabel)(Show, Name).Value
    End Function

    ''' <summary>
    ''' The general ledger (دفتر كل) of the cash box lists its lines, those of its rial account,
    ''' and none of the bank's, with the cash box's sums and remainder.
    ''' </summary>
    <Fact>
    Public Sub GeneralLedgerShowsTheAccountsLines()
        Dim Show = ShowLedger(AccTypes.BookType.TotalBook, Cash)
        Assert.Equal("دفتــــــــر كـــــــــل", Part(Of Control)(Show, "lblTitle").Text)
        Assert.Equal({"1 100 0 دريافت از بانك", "2 0 30 واريز به بانك"}, Lines(Show))
        Assert.Equal({100D, 30D, 70D, 0D}, {Value(Show, "lblDebitSum"), Value(Show, "lblCreditSum"), Value(Show, "lblDebitRem"), Value(Show, "lblCreditRem")})
    End Sub

    ''' <summary>
    ''' The journal (دفتر روزنامه) lists every line of both vouchers, debits first in each, each
    ''' described by its account's code and title, with equal debit and credit sums.
    ''' </summary>
    <Fact>
    Public Sub JournalShowsEveryLine()
        Dim Show = ShowLedger(AccTypes.BookType.Journal, Nothing)
        Assert.Equal("دفتــــــــر روزنــامه", Part(Of Control)(Show, "lblTitle").Text)
        Dim l = Lines(Show)
        Assert.Equal({"1 100 0", "1 0 100", "2 30 0", "2 0 30"}, l.Select(Function(x) String.Join(" ", x.Split(" "c).Take(3))))
        Assert.Equal({"صندوق ريالي", "بانك", "بانك", "صندوق ريالي"}, l.Select(Function(x) x.Substring(x.IndexOf(")") + 2)))
        Assert.Equal({130D, 130D}, {Value(Show, "lblDebitSum"), Value(Show, "lblCreditSum")})
    End Sub

    ''' <summary>
    ''' The ledger button of the general balance opens the ledger of the current account at its
    ''' own level, though the rows the balance reads carry no level.
    ''' </summary>
    <Fact>
    Public Sub BalanceOpensTheLedgerOfItsAccount()
        Dim Panel As New BalancePanel
        Panel.Show(AccTypes.BookType.BkTarazKol)
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Balance = Application.OpenForms.OfType(Of BalanceShow).Single
        Dim Grid = Part(Of DataGridView)(Balance, "grdMainNoAutoSize")
        Dim Row = Grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("AccCode")).Trim = "21")
        Grid.CurrentCell = Row.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
        Part(Of Button)(Balance, "btnShowLedger").PerformClick()
        Assert.Equal({"1 0 100 دريافت از بانك", "2 30 0 واريز به بانك"}, Lines(Application.OpenForms.OfType(Of LedgerShow).Single))
    End Sub

    ''' <summary>
    ''' The voucher list (مرور اسناد) shows every line, then, with an account picked and the show
    ''' button pressed, that account's lines with their running balance and its sums.
    ''' </summary>
    <Fact>
    Public Sub VoucherListShowsTheRunningBalance()
        Dim Show As New DocsShow
        Show.Show()
        Assert.Equal(4, Lines(Show).Length)
        Show.acTotal.SelectedRow = Cash
        Part(Of Button)(Show, "btnReload").PerformClick()
        Assert.Equal({100D, 70D}, Part(Of DataGridView)(Show, "grdMainNoAutoSize").Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(CType(r.DataBoundItem, DataRowView)("Rem"))))
        Assert.Equal({100D, 30D}, {Value(Show, "lblDebitSum"), Value(Show, "lblCreditSum")})
    End Sub

    ''' <summary>
    ''' The electronic ledger (دفتر الکترونیکی) lists every line of the vouchers in the date range,
    ''' voucher by voucher with debits first, and their sums, when its show button is pressed.
    ''' </summary>
    <Fact>
    Public Sub ElectronicLedgerShowsEveryLine()
        Dim Show As New LedgerElectronic
        Show.Show()
        Part(Of Button)(Show, "btnReload").PerformClick()
        Assert.Equal({"1 100 0 دريافت از بانك", "1 0 100 دريافت از بانك", "2 30 0 واريز به بانك", "2 0 30 واريز به بانك"}, Lines(Show))
        Assert.Equal({130D, 130D}, {Value(Show, "lblDebitSum"), Value(Show, "lblCreditSum")})
    End Sub

    ''' <summary>
    ''' The voucher search (جستجوی اسناد) by line description opens the ledger window with the
    ''' matching lines only, and their sums.
    ''' </summary>
    <Fact>
    Public Sub VoucherSearchShowsTheMatchingLines()
        Dim Panel As New DocSearchPanel
        Panel.Show("")
        Part(Of Object)(Panel, "cbItemDescription").IsChecked = True
        Part(Of Control)(Panel, "txtItemDescription").Text = "واريز"
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Dim Show = Application.OpenForms.OfType(Of LedgerShow).Single
        Assert.Equal({"2 30 0 واريز به بانك", "2 0 30 واريز به بانك"}, Lines(Show))
        Assert.Equal({30D, 30D}, {Value(Show, "lblDebitSum"), Value(Show, "lblCreditSum")})
    End Sub

    ''' <summary>
    ''' With the sales invoices folded (تركیب فاکتورهای فروش), the general ledger of the cash box
    ''' folds only lines of one voucher: both vouchers' invoice lines carry RelationID 1, which is
    ''' numbered per voucher, and each keeps its own amount.
    ''' </summary>
    <Fact>
    Public Sub GeneralLedgerFoldsInvoiceLinesOfOneVoucherOnly()
        Using Cmd As New SqlCommand("UPDATE AccDocItem SET RelationID = 1, Description = @Desc", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Desc", "فاكتور فروش")
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        SharedData.AppConfig.Factor.FactorName = "فاكتور فروش"
        Dim Panel As New LedgerPanel
        Panel.Show(AccTypes.BookType.TotalBook)
        Panel.acAccount.SelectedRow = Cash
        Part(Of Object)(Panel, "cbColapseFactors").IsChecked = True
        Part(Of Button)(Panel, "btnShow").PerformClick()
        Assert.Equal({"1 100 0 فاكتور فروش", "2 0 30 فاكتور فروش"}, Lines(Application.OpenForms.OfType(Of LedgerShow).Single))
    End Sub

    ''' <summary>
    ''' The electronic ledger summed per day (به تفکیک روز) at the total level gives every row of one
    ''' day one number, though a third voucher on the first day puts its own voucher number on some
    ''' of that day's rows.
    ''' </summary>
    <Fact>
    Public Sub ElectronicLedgerPerDayNumbersEachDayOnce()
        Using Cmd As New SqlCommand("DECLARE @H bigint; INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (3, '2024-03-21', 1); SET @H = SCOPE_IDENTITY();" &
                                    "INSERT INTO AccDocItem (HeaderID, TotalID, ControlID, Debit, Credit, Description, ShowOrder) VALUES (@H, @Bank, 0, 5, 0, N'واريز', 1), (@H, @Cash, @Rial, 0, 5, N'واريز', 2)", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Cash", Selected(0))
            Cmd.Parameters.AddWithValue("@Rial", Selected(1))
            Cmd.Parameters.AddWithValue("@Bank", Selected(2))
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Dim Show As New LedgerElectronic
        Show.Show()
        Part(Of Object)(Show, "cbBriefByAcoount").SelectedIndex = 3
        Part(Of Object)(Show, "cbBriefByDate").SelectedIndex = 2
        Part(Of Button)(Show, "btnReload").PerformClick()
        Assert.Equal({"1", "1", "1", "1", "2", "2"}, Lines(Show).Select(Function(l) l.Split(" "c)(0)))
    End Sub
End Class
