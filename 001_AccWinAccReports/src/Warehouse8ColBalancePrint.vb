' Builds a Crystal Reports warehouse turnover and balance report from a dsReports2 table and
' either sends it straight to a printer or previews it in this MDI child form. ShowReport is the
' single entry point: it picks the A4 landscape layout, binds the data, copies the view's sort
' order into the report's sort fields, filters rows by the chosen selection mode and fills the
' header and font parameters. The preview path puts the report in CrystalReportViewer2, which
' btnPrint_Click then reprints through a Windows print dialog. The report object is released on
' FormClosed.
Imports AccWinData
Imports DorraTia
Imports CrystalDecisions.CrystalReports.Engine

Public Class Warehouse8ColBalancePrint

    Public Sub ShowReport(ByVal Title As String, AccDt As dsReports2.AccWarehouse8ColBalanceDataTable, ByVal FromLabel As String, ByVal ToLabel As String, ByVal AccTitle As String, ByVal AccCode As String, ByRef Options As AccTools.PrinterOptions, MdiParent As Form)
        ' Only the A4 landscape layout exists, so an A3 portrait request shows a warning and stops
        ' before any report object is made.
        If Options.Paper = AccTools.PrinterOptions.PaperType.A3_Portrait Then
            DalsaTor.Show("فقط گزارش A4 افقی قابل تهیه است", "توجه")
            Exit Sub
        End If
        Dim ReportObj As ReportClass
        ReportObj = New rptWarehouse8ColBalanceA4Landscape

        If Options.Paper = AccTools.PrinterOptions.PaperType.A4_Landscape Then
            ReportObj.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            ReportObj.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        Else
            ReportObj.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            ReportObj.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
        End If
        ReportObj.SetDataSource(AccDt)

        Dim I As Integer = 0
        Dim PrevMatched As Boolean = False
        If AccDt.DefaultView.Sort.Trim <> String.Empty Then
            Dim Fld As CrystalDecisions.CrystalReports.Engine.FieldDefinition
            ' The sort string is split on spaces, and brackets and commas are stripped from each
            ' piece. For example "[DocDatePer] DESC, Name" gives DocDate in slot 0, then slot 0
            ' set to descending, then NAME in slot 1.
            Dim SortParts() As String = AccDt.DefaultView.Sort.ToUpper.Split(" "c)
            For Each Part As String In SortParts
                If Part.StartsWith(",") Then Part = Part.Substring(1)
                If Part.StartsWith("[") Then Part = Part.Substring(1)
                If Part.EndsWith(",") Then Part = Part.Substring(0, Part.Length - 1)
                If Part.EndsWith("]") Then Part = Part.Substring(0, Part.Length - 1)
                ' The view sorts on DocDatePer, but the report sorts on its DocDate column.
                If Part.ToUpper = "DOCDATEPER" Then Part = "DocDate"
                If Part = "DESC" Then
                    Try
                        ' DESC applies to the field placed just before it, at I - 1. A DESC with
                        ' no preceding report field is ignored.
                        If PrevMatched Then ReportObj.DataDefinition.SortFields(I - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                    Catch ex As Exception
                    End Try
                Else
                    Fld = ReportObj.Database.Tables(0).Fields(Part)
                    PrevMatched = Fld IsNot Nothing
                    If Fld IsNot Nothing Then
                        Try
                            ReportObj.DataDefinition.SortFields(I).Field = Fld
                            I += 1
                        Catch ex As Exception
                            ' An error here means the report has no sort slot at index I, so any
                            ' remaining sort columns are dropped.
                            Exit For
                        End Try
                    End If
                End If
            Next
        End If
        If Options.rbPrintAll.IsChecked Then
            ' Print-all reuses the grid view's RowFilter text as the Crystal selection formula.
            ' The other two modes filter on the boolean Selected column.
            ReportObj.RecordSelectionFormula = AccDt.DefaultView.RowFilter
        ElseIf Options.rbPrintSelected.IsChecked Then
            ReportObj.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            ReportObj.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If
        ReportObj.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False
        If Options.cbPrintDate.Checked Then
            Dim Per As New PersianDate
            ReportObj.SetParameterValue("PrintDate", "زمان چاپ: " & Per.GetLongDateTime(3, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, True, AccTools.SharedData.AppConfig.Company.TarikhShamsi))
        Else
            ReportObj.SetParameterValue("PrintDate", "")
        End If
        ReportObj.SetParameterValue("Title", Title)
        ReportObj.SetParameterValue("CoName", AccTools.SharedData.AppConfig.Company.Title)
        ReportObj.SetParameterValue("FromLabel", FromLabel)
        ReportObj.SetParameterValue("ToLabel", ToLabel)
        ReportObj.SetParameterValue("AccTitle", AccTitle)
        ReportObj.SetParameterValue("AccCode", AccCode)
        ' The parameter takes the inverse of the checkbox. When the box is unchecked, the block
        ' below also suppresses the title box and whitens both sum boxes. If any of those objects
        ' is missing, the rest of that block is skipped silently.
        ReportObj.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        ReportObj.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 demo.example")
        ReportObj.SetParameterValue("NumFontName", AccTools.AccToolsSettings.FontOfNumbersInReports.Name)
        ' NumFontStyle is passed as 1 for bold and 0 otherwise, so the report can apply the
        ' configured number font.
        If AccTools.AccToolsSettings.FontOfNumbersInReports.Bold Then
            ReportObj.SetParameterValue("NumFontStyle", 1)
        Else
            ReportObj.SetParameterValue("NumFontStyle", 0)
        End If
        ReportObj.SetParameterValue("NumFontSize", AccTools.AccToolsSettings.FontOfNumbersInReports.Size)

        ReportObj.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)
        If Options.cbUseAlternate.Checked = False Then
            Try
                ReportObj.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                Dim Box As CrystalDecisions.CrystalReports.Engine.BoxObject = ReportObj.ReportDefinition.ReportObjects("BoxSumPage")
                Box.FillColor = Color.White
                Box = ReportObj.ReportDefinition.ReportObjects("BoxSumEnd")
                Box.FillColor = Color.White
            Catch ex As Exception
                'Continue
            End Try
        End If
        ' Builds new margins with the left and right values exchanged and keeps top and bottom
        ' unchanged.
        If AccTools.SharedData.AppConfig.Global.LeftMargin Then
            Dim NewSt As CrystalDecisions.Shared.PageMargins
            Dim St As CrystalDecisions.Shared.PageMargins = ReportObj.PrintOptions.PageMargins
            NewSt = New CrystalDecisions.Shared.PageMargins(St.rightMargin, St.topMargin, St.leftMargin, St.bottomMargin)
            ReportObj.PrintOptions.ApplyPageMargins(NewSt)
        End If
        If Options.rbPrintOn.IsChecked Then
            ' Direct printing prints one uncollated copy. Without a selected range it uses pages 1
            ' to 10000, which covers the whole report in practice.
            ReportObj.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem
            Dim FromPage As Integer = 1
            Dim ToPage As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                FromPage = Convert.ToInt32(Options.txtPageFrom.Value)
                ToPage = Convert.ToInt32(Options.txtPageTo.Value)
            End If
            ReportObj.PrintToPrinter(1, False, FromPage, ToPage)
        Else
            ' The viewer is given the same selection formula as the report, so the preview shows
            ' the same rows that would be printed.
            CrystalReportViewer2.ReportSource = ReportObj
            CrystalReportViewer2.ViewTimeSelectionFormula = ReportObj.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub

    Private Sub TheFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ReportSource is set only in the preview branch of ShowReport, which is the only path
        ' that shows this form.
        CrystalReportViewer2.ReportSource.Close()    'for remove handles - not essential though
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub
    Private Sub rptCrysAccList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        ' Configures the viewer and its caption, and maximizes the form, before the report is
        ' displayed.
        AccTools.CrystalReport.SetReport(CrystalReportViewer2, "گردش و موجودی انبار")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CrystalReportViewer1_Click(sender As Object, e As EventArgs) Handles CrystalReportViewer2.Click
        ' Each click on the viewer applies the shared toolbar setup again.
        AccTools.CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Dim PrintDialog1 As New PrintDialog
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Prints the report already loaded in the viewer, so it keeps the parameters, sort and
        ' filter set in ShowReport.
        Dim ReportObj As ReportClass = CrystalReportViewer2.ReportSource
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim PrinterSettings As Printing.PrinterSettings
            PrinterSettings = PrintDialog1.PrinterSettings
            ReportObj.PrintOptions.PrinterName = PrinterSettings.PrinterName
            Dim FromPage As Integer = PrinterSettings.FromPage
            Dim ToPage As Integer = PrinterSettings.ToPage
            Select Case PrinterSettings.PrintRange
                Case Printing.PrintRange.AllPages
                    ' For All Pages both bounds become 0, which Crystal takes as the full page
                    ' range. For Some Pages the dialog's own From and To values are kept.
                    FromPage = 0
                    ToPage = 0
                Case Printing.PrintRange.CurrentPage
                Case Printing.PrintRange.Selection
                Case Printing.PrintRange.SomePages
            End Select
            Try
                ' Copies and collation come from the dialog. A printing failure is shown to the
                ' user instead of being raised.
                ReportObj.PrintToPrinter(PrinterSettings.Copies, PrinterSettings.Collate, FromPage, ToPage)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
            PrinterSettings = Nothing
        End If

    End Sub

    Private Sub This_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The viewer is enabled only after the form has first been shown.
        CrystalReportViewer2.Enabled = True
    End Sub

End Class
