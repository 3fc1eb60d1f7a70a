Imports Xunit
Imports System.Windows.Forms
Imports AccWin.AccReports

Partial Public Class WarehouseReportTests
    ''' <summary>
    ''' The stock-taking tags (تگ انبارگردانی) of one good picked as the group print its one tag.
    ''' </summary>
    <Fact>
    Public Sub TagsPrintForOneGoodPicked()
        Dim Panel As New WareTagPanel
        Panel.Show()
        Part(Of Object)(Panel, "acAccount").SelectedRow = Screw
        Part(Of Button)(Panel, "btnPrint").PerformClick()
        Assert.Equal({"پيچ"}, Lines(ReportGrid(Application.OpenForms.OfType(Of WareTagPrint).Single, "CrystalReportViewer2"), "Title"))
    End Sub
End Class
