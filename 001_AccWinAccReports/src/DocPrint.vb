' Builds one printed accounting document from rows of a ViwDocument table, and either sends it
' straight to a printer or shows it in this form's Crystal viewer. ShowReport is the entry point:
' it picks a layout, may rewrite each row's DocDatePer, then sets page setup and every report
' parameter. After that it either prints and disposes the report, or hands it to the viewer. In
' viewer mode the report stays open until the form closes, when TheFormClosed releases it;
' btnPrint_Click reprints that same report through a Windows print dialog.
Imports AccWin.AccTools
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AccWinData.dsReports
Imports DorraTia

''' <summary>
''' Form that owns the preview; ShowReport shows the form itself, so callers do not call Show.
''' </summary>
Public Class DocPrint

    ''' <summary>
    ''' One dialog instance is reused for every print click, so its printer settings carry over
    ''' between clicks on the same form.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' Holding Ctrl selects the rptDocumentShomaran layout with portrait A4, whatever Options.Paper
    ''' says. Otherwise PrintCodeColumn and the paper type pick one of four layouts. In direct mode,
    ''' printing errors reach the caller after the report is released.
    ''' </summary>
    Public Sub ShowReport(ByVal dt As ViwDocumentDataTable, ByRef Options As PrinterOptions, ByVal MdiParent As Form, ByVal PrintUserNumber As Boolean)

        Dim rpt As ReportClass
        ' The Ctrl state is read once here and used for each later check.
        Dim CtrlHeld As Boolean = My.Computer.Keyboard.CtrlKeyDown
        If CtrlHeld Then
            rpt = New rptDocumentShomaran
        Else
            If SharedData.AppConfig.DefDocument.PrintCodeColumn Then
                If Options.Paper = PrinterOptions.PaperType.Portrait Then
                    rpt = New rptDocumentCode()
                Else
                    rpt = New rptDocumentLandscapeCode()
                End If
            Else
                If Options.Paper = PrinterOptions.PaperType.Portrait Then
                    rpt = New rptDocument()
                Else
                    rpt = New rptDocumentLandscape()
                End If
            End If
        End If

        ' Rows of dt are changed in place, so the caller's table keeps the rewritten DocDatePer.
        ' When TarikhShamsi is set and Ctrl is not held, DocDatePer is left as supplied.
        If Not SharedData.AppConfig.Company.TarikhShamsi Then
            For Each r As ViwDocumentRow In dt
                r.DocDatePer = New PersianDate(r.DocDate).Value(False, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/")
            Next

        ElseIf CtrlHeld Then

            For Each r As ViwDocumentRow In dt
                r.DocDatePer = New PersianDate(r.DocDate).Value(True, False, Not SharedData.AppConfig.Company.TarikhBaGharn, ",")
            Next
        End If


        ' The data source is bound after the date rewrite so the report reads the new values.
        rpt.SetDataSource(dt)

        rpt.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False
        ' Example: Landscape without Ctrl gives landscape A4. Ctrl with Landscape falls to the
        ' second branch and gives portrait A4. A paper type other than Portrait or Landscape,
        ' without Ctrl, gives portrait A3.
        If Not CtrlHeld AndAlso Options.Paper = PrinterOptions.PaperType.Landscape Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            rpt.PrintOptions.PaperSize = PaperSize.PaperA4

        ElseIf CtrlHeld OrElse Options.Paper = PrinterOptions.PaperType.Portrait Then
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = PaperSize.PaperA4

        Else
            rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = PaperSize.PaperA3
        End If

        ' PrintDate gets an empty string rather than being skipped, so the parameter always has a
        ' value; Banner below does the same.
        If Options.cbPrintDate.Checked Then
            Dim bd As New PersianDate
            rpt.SetParameterValue("PrintDate", "زمان چاپ: " & bd.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            rpt.SetParameterValue("PrintDate", "")
        End If

        rpt.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)

        rpt.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)

        ' Shift is read at this moment, not once like Ctrl, so the key must still be held here to
        ' drop the banner.
        If Not My.Computer.Keyboard.ShiftKeyDown Then ' Except Shift Key
            rpt.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 www.softhouse.example")
        Else
            rpt.SetParameterValue("Banner", String.Empty)
        End If

        rpt.SetParameterValue("Decimal", SharedData.AppConfig.Company.Decimals)

        rpt.SetParameterValue("Sign1", SharedData.AppConfig.DefDocument.Sign1)
        rpt.SetParameterValue("Sign2", SharedData.AppConfig.DefDocument.Sign2)
        rpt.SetParameterValue("Sign3", SharedData.AppConfig.DefDocument.Sign3)

        rpt.SetParameterValue("NumFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfNumbersInReports))

        ' Strikeout on the number font is the only switch between the two ReduceFontSize values.
        If AccToolsSettings.FontOfNumbersInReports.Strikeout Then
            rpt.SetParameterValue("ReduceFontSize", -1)
        Else
            rpt.SetParameterValue("ReduceFontSize", 12)
        End If

        rpt.SetParameterValue("TextFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfTextsInReports))
        rpt.SetParameterValue("MainTitleFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfMainTitleInReports))
        rpt.SetParameterValue("CoNameFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfCoNameInReports))
        rpt.SetParameterValue("TitleFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfTitlesInReports))
        rpt.SetParameterValue("SumFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfSumsInReports))
        rpt.SetParameterValue("SignFont", AccConfigurationValues.Font2Str4Print(AccToolsSettings.FontOfSignsInReports))

        rpt.SetParameterValue("PrintUserNumber", PrintUserNumber)

        ' Any exception while suppressing these two objects is ignored, for example when one of
        ' them does not exist in the chosen layout, and the rest of the setup goes on.
        If Not Options.cbUseAlternate.Checked Then
            Try
                rpt.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                rpt.ReportDefinition.ReportObjects("BoxSumEnd").ObjectFormat.EnableSuppress = True
            Catch ex As Exception

            End Try
        End If

        ' PageMargins takes left, top, right, bottom, so passing the right margin first swaps the
        ' sides: left 200 and right 500 become left 500 and right 200.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim Swapped As PageMargins
            With rpt.PrintOptions.PageMargins
                Swapped = New PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin)
            End With
            rpt.PrintOptions.ApplyPageMargins(Swapped)
        End If

        ' Without a page selection, pages 1 to 10000 are requested. The Finally block closes and
        ' disposes the report even when PrintToPrinter throws, and the form is never shown on this
        ' path.
        If Options.rbPrintOn.IsChecked Then
            rpt.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem

            Dim iFrom As Integer = 1
            Dim iTo As Integer = 10000

            If Options.rbPageSelected.IsChecked Then
                iFrom = Options.txtPageFrom.Value
                iTo = Options.txtPageTo.Value
            End If

            Try
                rpt.PrintToPrinter(1, False, iFrom, iTo)
            Finally
                rpt.Close()
                rpt.Dispose()
            End Try

        Else
            ' In viewer mode the report stays open until TheFormClosed releases it.
            CrystalReportViewer.ReportSource = rpt
            CrystalReportViewer.ViewTimeSelectionFormula = rpt.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub


    ''' <summary>
    ''' ReportSource is set only in viewer mode, so this handler relies on ShowReport having taken
    ''' that path.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer.ReportSource.Close()
        CrystalReportViewer.ReportSource.Dispose()
    End Sub

    ''' <summary>
    ''' The help page is registered on each load, and the viewer is set up through the shared
    ''' CrystalReport helper before the form is maximized.
    ''' </summary>
    Private Sub DocPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")

        AccWin.AccTools.CrystalReport.SetReport(CrystalReportViewer, "سند حسابداری")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The toolbar setup is reapplied on every click on the viewer.
    ''' </summary>
    Private Sub CrystalReportViewer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer.Click
        AccWin.AccTools.CrystalReport.SetToolbar(CrystalReportViewer)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' This prints the report currently in the viewer, so it needs ShowReport to have run in viewer
    ''' mode.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim rpt As ReportClass = DirectCast(CrystalReportViewer.ReportSource, ReportClass)

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            With PrintDialog1.PrinterSettings
                rpt.PrintOptions.PrinterName = .PrinterName
                Dim iFrom As Integer = .FromPage
                Dim iTo As Integer = .ToPage
                ' Only All pages and Some pages can be chosen here. All pages sends 0 and 0, which
                ' the Crystal engine takes as the whole report. Some pages keeps the dialog's
                ' FromPage and ToPage, for example 2 and 5.
                Select Case .PrintRange
                    Case Printing.PrintRange.AllPages
                        iFrom = 0
                        iTo = 0
                    Case Printing.PrintRange.CurrentPage
                    Case Printing.PrintRange.Selection
                    Case Printing.PrintRange.SomePages
                End Select

                ' Errors are shown to the user instead of being thrown, so a failed print leaves
                ' the preview open.
                Try
                    rpt.PrintToPrinter(.Copies, .Collate, iFrom, iTo)
                Catch ex As Exception
                    azExceptionShow.Show(ex, "", "")

                End Try
            End With
        End If
    End Sub

    ''' <summary>
    ''' The viewer is enabled only once the form is on screen.
    ''' </summary>
    Private Sub This_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CrystalReportViewer.Enabled = True
    End Sub
End Class
