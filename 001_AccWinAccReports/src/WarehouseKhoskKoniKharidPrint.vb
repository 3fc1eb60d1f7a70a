' Prints or previews a warehouse report built from a ViwAccWarehouseDataTable. ShowReport must be
' called first: it stores its arguments, creates the report and sets its paper. It then copies the
' table's DefaultView sort into the report, sets record selection, parameters, appearance and
' margins. Finally it either prints directly and disposes the report, or hands the report to the
' viewer and shows this form as an MDI child. While the form is open the viewer holds the report:
' btnPrint reprints it through a PrintDialog, and FormClosed closes and disposes it.
Imports AccWin.AccTools
Imports AccWinData.dsReports2
Imports CrystalDecisions.Shared

Public Class WarehouseKhoskKoniKharidPrint


    ''' <summary>
    ''' These fields are set only by ShowReport and keep its arguments for the life of the form.
    ''' </summary>
    Private _DT As ViwAccWarehouseDataTable
    Private _Title As String
    Private _FromLabel As String
    Private _ToLabel As String
    Private _AccTitle As String
    Private _AccCode As String

    Private _Options As PrinterOptions
    ''' <summary>
    ''' The same dialog instance serves every click of btnPrint, so its settings carry over between
    ''' clicks.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog


    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As ViwAccWarehouseDataTable, ByVal FromLabel As String, ByVal ToLabel As String, ByVal AccTitle As String, ByVal AccCode As String, ByRef Options As PrinterOptions, ByVal MdiParent As Form)

        _DT = AccDt
        _Title = Title
        _FromLabel = FromLabel
        _ToLabel = ToLabel
        _AccTitle = AccTitle
        _AccCode = AccCode
        _Options = Options

        'Create an instance of the strongly typed ReportDocument class and set the report source
        Dim rptCrysReports As New rptWarehouseA4KhoskKoniKharid
        ' A5 gives A4 landscape, and any other paper type gives A3 portrait.
        If _Options.Paper = PrinterOptions.PaperType.A5 Then
            rptCrysReports.PrintOptions.PaperSize = PaperSize.PaperA4
            rptCrysReports.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        Else
            rptCrysReports.PrintOptions.PaperSize = PaperSize.PaperA3
            rptCrysReports.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        End If

        rptCrysReports.SetDataSource(_DT)
        ' False keeps the report's page size tied to the printer's paper size.
        rptCrysReports.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        '---- SORTING
        Dim FieldIndex As Integer = 0
        Dim PrevMatched As Boolean = False
        If _DT.DefaultView.Sort.Trim <> String.Empty Then
            ' Splitting on single spaces leaves commas stuck to names, as in "A," or ",B", so the
            ' trims below remove one leading and one trailing comma or bracket.
            Dim SortString() As String = _DT.DefaultView.Sort.ToUpper.Split(" ")
            Dim Field As CrystalDecisions.CrystalReports.Engine.FieldDefinition
            For Each FieldName As String In SortString
                If FieldName.StartsWith(",") Then FieldName = FieldName.Substring(1)
                If FieldName.StartsWith("[") Then FieldName = FieldName.Substring(1)
                If FieldName.EndsWith(",") Then FieldName = FieldName.Substring(0, FieldName.Length - 1)
                If FieldName.EndsWith("]") Then FieldName = FieldName.Substring(0, FieldName.Length - 1)
                ' The DocDatePer view column is sorted through the report's DocDate field.
                If FieldName.ToUpper = "DOCDATEPER" Then FieldName = "DocDate"
                ' DESC applies to the sort field assigned just before it. If it comes first, or
                ' after a name the report lacks, it is ignored.
                If FieldName = "DESC" Then
                    Try
                        If PrevMatched Then rptCrysReports.DataDefinition.SortFields.Item(FieldIndex - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                    Catch ex As Exception
                    End Try
                Else
                    ' Only the report's first table is searched for the name.
                    Field = rptCrysReports.Database.Tables(0).Fields(FieldName)
                    PrevMatched = Field IsNot Nothing
                    If Not Field Is Nothing Then
                        Try
                            ' This replaces the field in an existing sort slot. If the slot cannot
                            ' be set, the loop stops and the remaining sort columns are dropped.
                            rptCrysReports.DataDefinition.SortFields.Item(FieldIndex).Field = Field
                            FieldIndex += 1
                        Catch ex As Exception
                            Exit For
                        End Try
                    End If
                End If
            Next
        End If
        '------------------
        If _Options.rbPrintAll.IsChecked Then
            rptCrysReports.RecordSelectionFormula = String.Empty
        ElseIf _Options.rbPrintSelected.IsChecked Then
            rptCrysReports.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf _Options.rbPrintUnselected.IsChecked Then
            rptCrysReports.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If

        ' PrintDate is set in both branches, empty when unchecked, so the report always has a
        ' value for it.
        If Options.cbPrintDate.Checked Then
            Dim ptDate As New DorraTia.PersianDate
            rptCrysReports.SetParameterValue("PrintDate", "زمان چاپ: " & ptDate.GetLongDateTime(3, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, True, AccTools.SharedData.AppConfig.Company.TarikhShamsi))
        Else
            rptCrysReports.SetParameterValue("PrintDate", "")
        End If
        rptCrysReports.SetParameterValue("Title", _Title)
        rptCrysReports.SetParameterValue("CoName", AccTools.SharedData.AppConfig.Company.Title)
        rptCrysReports.SetParameterValue("FromLabel", _FromLabel)
        rptCrysReports.SetParameterValue("ToLabel", _ToLabel)
        rptCrysReports.SetParameterValue("AccTitle", _AccTitle)
        rptCrysReports.SetParameterValue("AccCode", _AccCode)
        rptCrysReports.SetParameterValue("NumFontName", AccTools.AccToolsSettings.FontOfNumbersInReports.Name)
        ' NumFontStyle is 1 for bold and 0 otherwise.
        If AccTools.AccToolsSettings.FontOfNumbersInReports.Bold Then
            rptCrysReports.SetParameterValue("NumFontStyle", 1)
        Else
            rptCrysReports.SetParameterValue("NumFontStyle", 0)
        End If
        rptCrysReports.SetParameterValue("NumFontSize", AccTools.AccToolsSettings.FontOfNumbersInReports.Size)
        ' UseAlternate receives the inverse of the checkbox.
        rptCrysReports.SetParameterValue("UseAlternate", Not _Options.cbUseAlternate.Checked)
        rptCrysReports.SetParameterValue("Banner", "سیستم مكانیزه مالی Tel:(000)0000000 Vendor.example")
        rptCrysReports.SetParameterValue("MultiLine", _Options.cbMultiLine.Checked)
        '----
        If Not Options.cbUseAlternate.Checked Then
            Try
                rptCrysReports.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                rptCrysReports.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                Dim box As CrystalDecisions.CrystalReports.Engine.BoxObject
                box = rptCrysReports.ReportDefinition.ReportObjects("BoxSumPage")
                box.FillColor = Color.White
                box = rptCrysReports.ReportDefinition.ReportObjects("BoxSumEnd")
                box.FillColor = Color.White
            Catch ex As Exception

            End Try
        End If
        '---
        If AccTools.SharedData.AppConfig.Global.LeftMargin Then
            Dim m As CrystalDecisions.Shared.PageMargins = rptCrysReports.PrintOptions.PageMargins
            Dim margin As New CrystalDecisions.Shared.PageMargins(m.rightMargin, m.topMargin, m.leftMargin, m.bottomMargin)
            rptCrysReports.PrintOptions.ApplyPageMargins(margin)
        End If

        If _Options.rbPrintOn.IsChecked Then
            '-------------PRINTING
            '----------------------
            rptCrysReports.PrintOptions.PrinterName = _Options.cbPrinterList.SelectedItem
            ' The range 1 to 10000 stands for the whole report unless a page range is chosen.
            Dim PageFrom As Integer = 1
            Dim PageTo As Integer = 10000
            If _Options.rbPageSelected.IsChecked Then
                PageFrom = _Options.txtPageFrom.Value
                PageTo = _Options.txtPageTo.Value
            End If
            ' One uncollated copy is printed. The report is then closed and disposed at once,
            ' since the form is never shown on this path.
            rptCrysReports.PrintToPrinter(1, False, PageFrom, PageTo)
            rptCrysReports.Close()
            rptCrysReports.Dispose()
        Else
            '-------------PREVIEW
            '----------------------
            CrystalReportViewer2.ReportSource = rptCrysReports
            ' The viewer gets the same selection formula, so the preview shows the same records as
            ' printing.
            CrystalReportViewer2.ViewTimeSelectionFormula = rptCrysReports.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' This releases the report that ShowReport attached to the viewer for preview.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    ''' <summary>
    ''' On load, the form sets the help page, prepares the viewer with its caption and maximizes
    ''' itself.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        AccTools.CrystalReport.SetReport(CrystalReportViewer2, "دفتر كالا")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The toolbar is set up again on each click in the viewer.
    ''' </summary>
    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        AccTools.CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reprints the previewed report. Only all pages or a page range can be chosen in the dialog.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportClass = CrystalReportViewer2.ReportSource
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            With PrintDialog1.PrinterSettings
                rpt.PrintOptions.PrinterName = .PrinterName

                Dim FPage As Integer = .FromPage
                Dim TPage As Integer = .ToPage
                Select Case .PrintRange
                    ' Passing 0 for both pages makes PrintToPrinter print the whole report. Other
                    ' ranges keep the dialog's FromPage and ToPage.
                    Case Printing.PrintRange.AllPages
                        FPage = 0 'noting
                        TPage = 0 'noting
                    Case Printing.PrintRange.CurrentPage
                    Case Printing.PrintRange.Selection
                    Case Printing.PrintRange.SomePages
                End Select
                Try
                    ' Printer errors are shown to the user instead of being raised.
                    rpt.PrintToPrinter(.Copies, .Collate, FPage, TPage)
                Catch ex As Exception
                    DorraTia.azExceptionShow.Show(ex, "", "")
                End Try

            End With
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The viewer is enabled only once the form has been shown.
    ''' </summary>
    Private Sub This_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CrystalReportViewer2.Enabled = True
    End Sub
End Class
