' Checks the general balance's list against a ReportCompany seeded with two total accounts and one
' voucher that moves 2500 between them. Each test colours the lists as the program's start does,
' opens BalancePanel and presses its show button, then takes the grid from the single BalanceShow
' form that opens. One test counts the drawn pixels in each title cell. The other reads the list's
' Excel export back with NPOI and compares each cell.
Imports Xunit
Imports System.Drawing
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports
Imports NPOI.SS.UserModel

''' <summary>The general balance's list (azDataGridViw) on screen and in Excel, with Persian titles.</summary>
Public Class BalanceGridTests
    Inherits ReportCompany

    Public Sub New()
        ' CASE gives account 11 a debit of 2500 and account 21 a credit of 2500 on the same
        ' voucher, so the two rows mirror each other in the export.
        MyBase.New("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('11', N'صندوق ریالی', N'صندوق'), ('21', N'بانک ملت', N'بانک');" &
                    "DECLARE @H bigint; INSERT INTO AccDocHeader (Number, DocDate, Flags) VALUES (1, GETDATE(), 1); SET @H = SCOPE_IDENTITY();" &
                    "INSERT INTO AccDocItem (HeaderID, TotalID, Debit, Credit) SELECT @H, ID, CASE Code WHEN '11' THEN 2500 ELSE 0 END, CASE Code WHEN '11' THEN 0 ELSE 2500 END FROM AccTotal")
    End Sub

    ''' <summary>The balance as the main program's menu opens it, its list in the colours the program's start sets.</summary>
    Private Shared Function BalanceGrid() As azDataGridViw
        ' SetListColors is private, so it is called through reflection with static, non-public
        ' binding.
        GetType(AccWin.Startup).GetMethod("SetListColors", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, Nothing)
        Dim Panel As New BalancePanel
        Panel.Show(AccTypes.BookType.BkTarazKol)
        ' The button is found by name and clicked late-bound through Object.
        CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
        ' Single fails unless exactly one BalanceShow is open.
        Return CType(Application.OpenForms.OfType(Of BalanceShow).Single.Controls.Find("grdMainNoAutoSize", True)(0), azDataGridViw)
    End Function

    ''' <summary>Every account's title is drawn, the current row's too: its cell holds more than its background.</summary>
    <Fact>
    Public Sub BalanceDrawsItsTitles()
        Dim Grid = BalanceGrid()
        ' Making the title cell current means the selected row's colours are drawn and checked
        ' too.
        Grid.CurrentCell = Grid.Rows(0).Cells("dgcTitle")
        Using Shot As New Bitmap(Grid.Width, Grid.Height)
            Grid.DrawToBitmap(Shot, New Rectangle(Point.Empty, Grid.Size))
            For Each Row As DataGridViewRow In Grid.Rows
                Dim Cell = Grid.GetCellDisplayRectangle(Grid.Columns("dgcTitle").Index, Row.Index, True)
                ' Shrinking the rectangle by 3 pixels keeps grid lines and borders out of the
                ' count.
                Cell.Inflate(-3, -3)
                ' The top-left pixel of the shrunken cell is taken as its background.
                Dim Back = Shot.GetPixel(Cell.Left, Cell.Top).ToArgb
                Dim Inked = Aggregate x In Enumerable.Range(Cell.Left, Cell.Width), y In Enumerable.Range(Cell.Top, Cell.Height)
                            Where Shot.GetPixel(x, y).ToArgb <> Back Into Count()
                ' More than 20 pixels that differ from the background count as drawn text.
                Assert.True(Inked > 20, "row " & Row.Index & ": " & Inked & " pixels of text")
            Next
        End Using
    End Sub

    ''' <summary>The list's Excel export holds the shown columns in their order: codes, titles and amounts.</summary>
    <Fact>
    Public Sub BalanceExportHoldsItsCells()
        Dim File = IO.Path.Combine(IO.Path.GetTempPath, Db.Name & ".xlsx")
        Assert.True(BalanceGrid().ExportExcel(File, "Balance", True, False, False))
        Dim Cells As String()()
        Using Stream = IO.File.OpenRead(File)
            Dim Sheet = WorkbookFactory.Create(Stream).GetSheetAt(0)
            ' Each row from 0 to LastRowNum becomes an array of its cells' text.
            Cells = Enumerable.Range(0, Sheet.LastRowNum + 1).Select(Function(r) Sheet.GetRow(r).Cells.Select(Function(c) c.ToString).ToArray).ToArray
        End Using
        IO.File.Delete(File)
        Assert.Equal({"كد حساب", "نــــام حســـــاب", "بدهكار اول دوره", "بستانكار اول دوره", "بدهكــار", "بستانكــار", "مانده بدهكار", "مانده بستانكار"}, Cells(0))
        ' Account 11 has no earlier voucher, so its opening columns are 0; its debit of 2500 minus
        ' a credit of 0 leaves a debit balance of 2500.
        Assert.Equal({"11", "صندوق ریالی", "0", "0", "2500", "0", "2500", "0"}, Cells(1))
        Assert.Equal({"21", "بانک ملت", "0", "0", "0", "2500", "0", "2500"}, Cells(2))
    End Sub
End Class
