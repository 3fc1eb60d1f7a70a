Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

' The tests share SharedData and open forms: one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The general balance of a company database made on the stand-in.</summary>
Public Class BalanceTests
    Inherits ReportCompany

    Public Sub New()
        MyBase.New("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'صندوق', N'صندوق'), ('21', N'بانک', N'بانک');" &
                    "DECLARE @H bigint; INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (1, GETDATE(), 1); SET @H = SCOPE_IDENTITY();" &
                    "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit) SELECT @H, ID, CASE Code WHEN '11' THEN 100 ELSE 0 END, CASE Code WHEN '11' THEN 0 ELSE 100 END FROM AccTotal")
    End Sub

    ''' <summary>Opened as the main program's menu opens it, the balance lists both accounts.</summary>
    <Fact>
    Public Sub GeneralBalanceShowsItsAccounts()
        Using Panel As New BalancePanel
            Panel.Show(AccTypes.BookType.BkTarazKol)
            CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
            Using Show = Application.OpenForms.OfType(Of BalanceShow).Single
                Dim Grid = CType(Show.Controls.Find("grdMainNoAutoSize", True)(0), DataGridView)
                Assert.Equal({"11", "21"}, Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("AccCode")).Trim))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The balance panel set by date up to today (as a picked date: midnight), after a voucher
    ''' (11 debit 50, 21 credit 50) written late today, at 21:30.
    ''' </summary>
    Private Shared Function PanelWithLateVoucher() As BalancePanel
        Using Cmd As New SqlCommand("DECLARE @H bigint; INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (2, @Late, 1); SET @H = SCOPE_IDENTITY();" &
                                    "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit) SELECT @H, ID, CASE Code WHEN '11' THEN 50 ELSE 0 END, CASE Code WHEN '11' THEN 0 ELSE 50 END FROM AccTotal", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@Late", Today.AddHours(21.5))
            Cmd.Connection.Open()
            Cmd.ExecuteNonQuery()
            Cmd.Connection.Close()
        End Using
        Dim Panel As New BalancePanel
        Panel.Show(AccTypes.BookType.BkTarazKol)
        CType(Panel.Controls.Find("rbByDate", True)(0), Object).IsChecked = True
        CType(Panel.Controls.Find("txtDateTo", True)(0), Object).DateValue = New DorraTia.PersianDate(Today)
        Return Panel
    End Function

    ''' <summary>The cash account's row of a balance list: both vouchers' debits, 100 and the late 50.</summary>
    Private Shared Function CashDebit(ByVal Grid As DataGridView) As Decimal
        Return CDec(Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).Single(Function(r) CStr(r("AccCode")).Trim = "11")("Debit"))
    End Function

    ''' <summary>Shown by date up to today, the balance holds the voucher written late today.</summary>
    <Fact>
    Public Sub BalanceByDateHoldsTheLastDaysLateVoucher()
        Using Panel = PanelWithLateVoucher()
            CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
            Using Show = Application.OpenForms.OfType(Of BalanceShow).Single
                Assert.Equal(150D, CashDebit(CType(Show.Controls.Find("grdMainNoAutoSize", True)(0), DataGridView)))
            End Using
        End Using
    End Sub

    ''' <summary>Printed from its panel by date up to today, the balance holds the voucher written late today.</summary>
    <Fact>
    Public Sub PrintedBalanceByDateHoldsTheLastDaysLateVoucher()
        Using Panel = PanelWithLateVoucher()
            AnsweringPrintOptions(Sub() CType(Panel.Controls.Find("btnPrint", True)(0), Object).PerformClick())
            Assert.Equal(150D, CashDebit(ReportGrid(Application.OpenForms.OfType(Of BalancePrint).Single, "CrystalReportViewer")))
        End Using
    End Sub

    ''' <summary>Runs Sql and then a voucher of these Flags (2: opening) of Amount from the bank (21) into the cash box (11).</summary>
    Private Shared Sub Voucher(ByVal Sql As String, ByVal Flags As Integer, ByVal Amount As Integer)
        Using Cmd As New SqlCommand(Sql & "DECLARE @H bigint; INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (3, GETDATE(), @F); SET @H = SCOPE_IDENTITY();" &
                                    "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit) SELECT @H, ID, CASE Code WHEN '11' THEN @A ELSE 0 END, CASE Code WHEN '11' THEN 0 ELSE @A END FROM AccTotal WHERE Code IN ('11', '21')", PublicValues.GetConnection())
            Cmd.Parameters.AddWithValue("@F", Flags)
            Cmd.Parameters.AddWithValue("@A", Amount)
            Cmd.Connection.Open() : Cmd.ExecuteNonQuery() : Cmd.Connection.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The six-column balance over this company (cash in 100, opened at 10) and another one whose
    ''' cash, under another ID, came in 100 and opened at 40: the cash opens at 50 and remains 250.
    ''' </summary>
    <Fact>
    Public Sub SixColumnBalanceOfTwoCompaniesAddsTheirOpenings()
        Using Other As New CompanyDatabase
            Voucher("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('9', N'سرمايه', N'سرمايه'), ('11', N'صندوق', N'صندوق'), ('21', N'بانک', N'بانک');", 1, 100)
            Voucher("", 2, 40)
            Db.Use()
            Voucher("", 2, 10)
            Using Panel As New BalancePanel
                Panel.Show(AccTypes.BookType.BkTarazKol)
                For Each Name In {Db.Name, Other.Name}
                    Part(Of Control)(Panel, "pnlList").Controls.Add(New CheckBox With {.Tag = Name, .Checked = True})
                Next
                Part(Of Object)(Panel, "cb6Col").IsChecked = True
                CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
                Using Show = Application.OpenForms.OfType(Of BalanceShow).Single
                    Dim Cash = CType(Show.Controls.Find("grdMainNoAutoSize", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)).Single(Function(r) CStr(r("AccCode")).Trim = "11")
                    Assert.Equal({200D, 50D, 250D}, {CDec(Cash("Debit")), CDec(Cash("FirstDebit")), CDec(Cash("RemDebit"))})
                End Using
            End Using
        End Using
    End Sub
End Class
