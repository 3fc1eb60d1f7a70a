''' <summary>
''' Builds a balance report for either the printer or an on-screen preview from an AccBalanceReport
''' table and the user's printer options, all inside ShowReport. ShowReport picks one of six report
''' classes, sets paper, sorting, record selection, parameters, formatting and margins in that
''' order, and then either prints and disposes the report at once or hands it to CrystalReportViewer
''' and shows this form under the given MDI parent. The shown report stays owned by the viewer:
''' btnPrint_Click reprints it through a print dialog, and TheFormClosed closes and disposes it. The
''' load, shown and click handlers only configure the viewer and the window.
''' </summary>
Public Class BalancePrint

    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As AccWinData.dsReports.AccBalanceReportDataTable, ByVal FromLabel As String, ByVal ToLabel As String, ByVal AccTitle As String, ByVal AccCode As String, ByRef Options As AccTools.PrinterOptions, ByVal LastLevel As Short, ByVal PrintConinues As Boolean, ByVal MdiParent As Form, ByVal Is6Col As Boolean, ByVal Description As String)
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportClass

        ' The report class depends on three inputs: PrintConinues picks the continuous variants,
        ' Is6Col picks the six-column layout, and paper picks portrait or landscape for four
        ' columns. Six columns always get a landscape class, even when A4 portrait is chosen.
        If PrintConinues Then

            If Options.Paper = AccTools.PrinterOptions.PaperType.A4_Portrait Then
                If Is6Col Then '6 ستون
                    rpt = New rptBalance6ColLandscapeContinus()
                Else
                    rpt = New rptBalance4ColPortraitContinues()
                End If
            Else
                If Is6Col Then '6 ستون
                    rpt = New rptBalance6ColLandscapeContinus()
                Else
                    rpt = New rptBalance4ColLandscapeContinues()
                End If
            End If

        Else
            If Options.Paper = AccTools.PrinterOptions.PaperType.A4_Portrait Then
                If Is6Col Then '6 ستون
                    rpt = New rptBalance6ColLandscape()
                Else
                    rpt = New rptBalance4ColPortrait()
                End If
            Else
                If Is6Col Then '6 ستون
                    rpt = New rptBalance6ColLandscape()
                Else
                    rpt = New rptBalance4ColLandscape()
                End If
            End If
        End If


        ' Paper size and orientation are set from Options.Paper whatever class was chosen above.
        ' Any paper type other than the two named ones falls to the A3 portrait branch.
        If Options.Paper = AccTools.PrinterOptions.PaperType.A3_Landscape Then
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            rpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        ElseIf Options.Paper = AccTools.PrinterOptions.PaperType.A4_Portrait Then
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
        Else
            rpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            rpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
        End If
        rpt.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        Dim PrevMatched As Boolean = False
        Dim I As Integer = 0 'شمارنده ای که از طریق آن اسکی فیلدها میسازیم
        If Options.rbSortAsGrid.IsChecked AndAlso AccDt.DefaultView.Sort.Trim <> String.Empty Then  ' اگر مرتب سازی بر اساس گرید باشه
            Dim SortFields() As String = AccDt.DefaultView.Sort.ToUpper.Split(" "c)
            For Each Item As String In SortFields
                If Item = "DESC" Then
                    If PrevMatched Then rpt.DataDefinition.SortFields(I - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                Else
                    If Item.StartsWith(",") Then Item = Item.Substring(1)
                    If Item.StartsWith("[") Then Item = Item.Substring(1)
                    If Item.EndsWith(",") Then Item = Item.Substring(0, Item.Length - 1)
                    If Item.EndsWith("]") Then Item = Item.Substring(0, Item.Length - 1)

                    Dim SortField As CrystalDecisions.CrystalReports.Engine.FieldDefinition = rpt.Database.Tables(0).Fields(Item)
                    PrevMatched = SortField IsNot Nothing
                    If SortField IsNot Nothing Then
                        rpt.DataDefinition.SortFields(I).Field = SortField
                        I += 1
                    End If
                End If
            Next
        End If

        ' Selection uses the table's Selected column. If none of the three options is checked, the
        ' report keeps the formula it was designed with.
        If Options.rbPrintAll.IsChecked Then   'نمایش همه رکوردها
            rpt.RecordSelectionFormula = String.Empty 'همه رو راپت کن
        ElseIf Options.rbPrintSelected.IsChecked Then 'نمایش رکوردهای انتخاب شده
            rpt.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then 'غیرانتخاب شده ها
            rpt.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If

        'انتصاب  منبع داده ورگزارش
        rpt.SetDataSource(AccDt)

        ' The print-time text uses the company's date settings: whether a century is shown and
        ' whether the solar calendar is used.
        If Options.cbPrintDate.Checked Then
            Dim pDateUtils As New DorraTia.PersianDate
            rpt.SetParameterValue("PrintDate", "زمان چاپ: " & pDateUtils.GetLongDateTime(3, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, True, AccTools.SharedData.AppConfig.Company.TarikhShamsi))
        Else
            rpt.SetParameterValue("PrintDate", "")
        End If
        rpt.SetParameterValue("Title", Title)  'انتقال پارامتر
        rpt.SetParameterValue("CoName", AccTools.SharedData.AppConfig.Company.Title)  'انتقال پارامتر    
        ' The four sum parameters are always passed as zero here.
        rpt.SetParameterValue("SumDebit", 0)
        rpt.SetParameterValue("SumCredit", 0)
        rpt.SetParameterValue("SumRemDebit", 0)
        rpt.SetParameterValue("SumRemCredit", 0)
        rpt.SetParameterValue("FromLabel", FromLabel)
        rpt.SetParameterValue("ToLabel", ToLabel)
        rpt.SetParameterValue("AccTitle", AccTitle)
        rpt.SetParameterValue("AccCode", AccCode)
        ' LastLevel is passed straight through to the report as the staircase print mode.
        ' UseAlternate receives the negation of the checkbox.
        rpt.SetParameterValue("LastLevel", LastLevel) 'حالت چاپ پلکانی پایان گزارش
        rpt.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        ' Holding Shift while the report is built leaves the banner empty.
        If My.Computer.Keyboard.ShiftKeyDown Then
            rpt.SetParameterValue("Banner", String.Empty)
        Else
            rpt.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 vendor.example")
        End If
        ' Each of the six font groups sends three values: its name, a style of 1 when bold and 0
        ' otherwise, and its size.
        rpt.SetParameterValue("NumFontName", AccTools.AccToolsSettings.FontOfNumbersInReports.Name)
        If AccTools.AccToolsSettings.FontOfNumbersInReports.Bold Then
            rpt.SetParameterValue("NumFontStyle", 1)
        Else
            rpt.SetParameterValue("NumFontStyle", 0)
        End If
        rpt.SetParameterValue("NumFontSize", AccTools.AccToolsSettings.FontOfNumbersInReports.Size)
        rpt.SetParameterValue("TextFontName", AccTools.AccToolsSettings.FontOfTextsInReports.Name)
        If AccTools.AccToolsSettings.FontOfTextsInReports.Bold Then
            rpt.SetParameterValue("TextFontStyle", 1)
        Else
            rpt.SetParameterValue("TextFontStyle", 0)
        End If
        rpt.SetParameterValue("TextFontSize", AccTools.AccToolsSettings.FontOfTextsInReports.Size)
        rpt.SetParameterValue("MainTitleFontName", AccTools.AccToolsSettings.FontOfMainTitleInReports.Name)
        If AccTools.AccToolsSettings.FontOfMainTitleInReports.Bold Then
            rpt.SetParameterValue("MainTitleFontStyle", 1)
        Else
            rpt.SetParameterValue("MainTitleFontStyle", 0)
        End If
        rpt.SetParameterValue("MainTitleFontSize", AccTools.AccToolsSettings.FontOfMainTitleInReports.Size)
        rpt.SetParameterValue("CoNameFontName", AccTools.AccToolsSettings.FontOfCoNameInReports.Name)
        If AccTools.AccToolsSettings.FontOfCoNameInReports.Bold Then
            rpt.SetParameterValue("CoNameFontStyle", 1)
        Else
            rpt.SetParameterValue("CoNameFontStyle", 0)
        End If
        rpt.SetParameterValue("CoNameFontSize", AccTools.AccToolsSettings.FontOfCoNameInReports.Size)
        rpt.SetParameterValue("TitleFontName", AccTools.AccToolsSettings.FontOfTitlesInReports.Name)
        If AccTools.AccToolsSettings.FontOfTitlesInReports.Bold Then
            rpt.SetParameterValue("TitleFontStyle", 1)
        Else
            rpt.SetParameterValue("TitleFontStyle", 0)
        End If
        rpt.SetParameterValue("TitleFontSize", AccTools.AccToolsSettings.FontOfTitlesInReports.Size)
        rpt.SetParameterValue("SumFontName", AccTools.AccToolsSettings.FontOfSumsInReports.Name)
        If AccTools.AccToolsSettings.FontOfSumsInReports.Bold Then
            rpt.SetParameterValue("SumFontStyle", 1)
        Else
            rpt.SetParameterValue("SumFontStyle", 0)
        End If
        rpt.SetParameterValue("SumFontSize", AccTools.AccToolsSettings.FontOfSumsInReports.Size)
        rpt.SetParameterValue("SignFontName", AccTools.AccToolsSettings.FontOfSignsInReports.Name)
        If AccTools.AccToolsSettings.FontOfSignsInReports.Bold Then
            rpt.SetParameterValue("SignFontStyle", 1)
        Else
            rpt.SetParameterValue("SignFontStyle", 0)
        End If
        rpt.SetParameterValue("SignFontSize", AccTools.AccToolsSettings.FontOfSignsInReports.Size)
        ' Passes 0 decimal places when the company shows amounts in Rial, and 2 otherwise.
        rpt.SetParameterValue("RialDecimal", IIf(AccTools.SharedData.AppConfig.Company.RialDecimal = AccTools.AccConfigurationValues.CompanyInfo.DecimalShowType.Rial, 0, 2))
        rpt.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)
        ' A Nothing description is turned into an empty string so the parameter always gets a
        ' value.
        If Description Is Nothing Then Description = String.Empty
        rpt.SetParameterValue("Description", Description)


        ' Without alternate shading, the title box is hidden and both sum boxes are filled white.
        ' Any exception is swallowed, so a layout that lacks one of these named objects still gets
        ' printed or shown.
        If Not Options.cbUseAlternate.Checked Then
            Try
                rpt.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                Dim BoxSumPage As CrystalDecisions.CrystalReports.Engine.BoxObject = rpt.ReportDefinition.ReportObjects("BoxSumPage")
                BoxSumPage.FillColor = Color.White
                BoxSumPage = rpt.ReportDefinition.ReportObjects("BoxSumEnd")
                BoxSumPage.FillColor = Color.White
            Catch ex As Exception
            End Try
        End If

        ' The PageMargins constructor takes left, top, right, bottom, so passing rightMargin first
        ' and leftMargin third swaps the left and right margins.
        If AccTools.SharedData.AppConfig.Global.LeftMargin Then
            Dim pm As CrystalDecisions.Shared.PageMargins = rpt.PrintOptions.PageMargins
            Dim New_pm As New CrystalDecisions.Shared.PageMargins(pm.rightMargin, pm.topMargin, pm.leftMargin, pm.bottomMargin)
            rpt.PrintOptions.ApplyPageMargins(New_pm)
        End If

        'مدیریت نحوه نماش: نمایش یا چاپ گزارش
        If Options.rbPrintOn.IsChecked Then
            ' Direct printing makes one uncollated copy of pages 1 to 10000, or of the user's page
            ' range. The report is then closed and disposed, because no viewer keeps it.
            rpt.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem
            Dim FromPage As Integer = 1, ToPage As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                FromPage = Options.txtPageFrom.Value
                ToPage = Options.txtPageTo.Value
            End If
            rpt.PrintToPrinter(1, False, FromPage, ToPage)
            rpt.Close()
            rpt.Dispose()
        Else
            ' The viewer gets the same selection formula as the report, so the preview shows the
            ' same records that ShowReport selected.
            CrystalReportViewer.ReportSource = rpt
            CrystalReportViewer.ViewTimeSelectionFormula = rpt.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs only for reports sent to the viewer, since the direct-print path never shows this form.
    ''' It releases the report that ShowReport handed over.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer.ReportSource.Close()
        CrystalReportViewer.ReportSource.Dispose()
    End Sub

    ''' <summary>
    ''' Registers the preview help page, applies the shared viewer setup with the report's caption,
    ''' and opens the window maximized.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        AccTools.CrystalReport.SetReport(CrystalReportViewer, "تراز")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Reapplies the shared toolbar setup on every click on the viewer.
    ''' </summary>
    Private Sub CrystalReportViewer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer.Click
        AccTools.CrystalReport.SetToolbar(CrystalReportViewer)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A single dialog is kept for the form's lifetime, so the printer and range chosen last time
    ''' are offered again.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Relies on ShowReport having put a ReportClass into the viewer. The dialog allows page
        ' ranges but not the current page, a selection or printing to a file.
        Dim ShownReport As CrystalDecisions.CrystalReports.Engine.ReportClass = CrystalReportViewer.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            With PrintDialog1.PrinterSettings

                ShownReport.PrintOptions.PrinterName = .PrinterName
                Dim fPage As Integer = .FromPage
                Dim tPage As Integer = .ToPage

                ' For all pages, both bounds become 0, which PrintToPrinter takes as the whole
                ' report. The other cases keep the From and To pages from the dialog.
                Select Case .PrintRange
                    Case System.Drawing.Printing.PrintRange.AllPages
                        fPage = 0
                        tPage = 0
                    Case System.Drawing.Printing.PrintRange.CurrentPage
                    Case System.Drawing.Printing.PrintRange.Selection
                    Case System.Drawing.Printing.PrintRange.SomePages
                End Select

                ' Printing errors are shown to the user rather than thrown, so the preview stays
                ' open.
                Try
                    ShownReport.PrintToPrinter(.Copies, .Collate, fPage, tPage)

                Catch ex As Exception
                    DorraTia.azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End If
    End Sub


    ''' <summary>
    ''' The viewer is only enabled once the form is visible.
    ''' </summary>
    Private Sub This_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CrystalReportViewer.Enabled = True
    End Sub


End Class
