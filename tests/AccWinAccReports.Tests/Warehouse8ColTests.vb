Imports Xunit
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports AccWin.AccTools
Imports AccWin.AccReports

''' <summary>The eight-column warehouse balance of a company database made on the stand-in.</summary>
Public Class Warehouse8ColTests
    Inherits ReportCompany

    Public Sub New()
        ' Good 31: 10 (1000) before the start date, then 5 (600) in and 4 (480) out; good 32: 3 (300) in.
        MyBase.New("INSERT INTO AccTotal (Code, Title, TitleNoSpace) VALUES ('31', N'پیچ', N'پیچ'), ('32', N'مهره', N'مهره');" &
            "INSERT INTO AccWarehouse (InOROut, Number, [Date]) VALUES (0, 1, @D1), (0, 2, @D2), (1, 3, @D2);" &
            "INSERT INTO AccWarehouseDetails (WarehouseID, OrderTotalID, Request, TotalPrice) SELECT W.ID, T.ID, 10, 1000 FROM AccWarehouse W, AccTotal T WHERE W.Number = 1 AND T.Code = '31' " &
            "UNION ALL SELECT W.ID, T.ID, 5, 600 FROM AccWarehouse W, AccTotal T WHERE W.Number = 2 AND T.Code = '31' UNION ALL SELECT W.ID, T.ID, 4, 480 FROM AccWarehouse W, AccTotal T WHERE W.Number = 3 AND T.Code = '31' " &
            "UNION ALL SELECT W.ID, T.ID, 3, 300 FROM AccWarehouse W, AccTotal T WHERE W.Number = 2 AND T.Code = '32'", New SqlParameter("@D1", Today.AddDays(-10)), New SqlParameter("@D2", Today))
    End Sub

    ''' <summary>
    ''' Opened as the main program's menu opens it, from a later start date, the report shows each
    ''' good's opening, in, out and remaining quantities and values, and its print form shows the
    ''' same rows.
    ''' </summary>
    <Fact>
    Public Sub BalanceShowsEachGoodAndPrints()
        Using Panel As New Warehouse8ColBalancePanel
            Panel.Show()
            CType(Panel.Controls.Find("txtDateFrom", True)(0), Object).DateValue = New DorraTia.PersianDate(Today)
            CType(Panel.Controls.Find("btnShow", True)(0), Object).PerformClick()
            Using Show = Application.OpenForms.OfType(Of Warehouse8ColBalanceShow).Single
                Dim Grid = Show.Controls.OfType(Of DataGridView).Single
                Assert.Equal({"31 10 1000 5 600 4 480 11", "32 0 0 3 300 0 0 3"},
                             Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", From c In {"AccCode", "RequestFirst", "RequestFirstRial", "RequestIn", "RequestInRial", "RequestOut", "RequestOutRial", "RequestRem"}
                                                                                                   Select CDec(Val(CType(r.DataBoundItem, DataRowView)(c))).ToString("0.####"))))
                AnsweringPrintOptions(AddressOf Show.Controls.OfType(Of Panel).SelectMany(Function(p) p.Controls.OfType(Of Button)).Single(Function(b) b.Text = "چ&اپ").PerformClick)
                Using Print = Application.OpenForms.OfType(Of Warehouse8ColBalancePrint).Single
                    Assert.Equal({"31", "32"}, ReportGrid(Print, "CrystalReportViewer2").Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(CType(r.DataBoundItem, DataRowView)("AccCode"))))
                End Using
            End Using
        End Using
    End Sub
End Class
