' Builds a usance bill report from a table the caller supplies, then either sends it straight to a
' printer or shows it in the viewer on this form. The caller invokes ShowReport, which loads the
' data and sets the sort order, row filter, report parameters, object formatting and margins from
' the options dialog and the shared company settings. In preview mode the finished report becomes
' the viewer's source and the form is shown. From then on the print button reprints that same
' report object, and closing the form closes and disposes it. In direct print mode the report is
' disposed at once and the form is never shown.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports AccWin.AccTools

Public Class LedgerUsanceBillPrint
    Inherits AccTools.BaseForm


    ''' <summary>
    ''' Kept as a field so the printer and range chosen in the dialog carry over between presses of
    ''' the print button while this form is open.
    ''' </summary>
    Dim PrintDialog1 As New System.Windows.Forms.PrintDialog


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Fills rptLedgerUsanceBill from AccDt and applies the sort, filter, fonts and margins. It
    ''' then either prints straight to the chosen printer, leaving this form hidden, or previews the
    ''' report in this form. The Usance table is the one dsTemp, AccWinData's (it was AccTools.dsTemp).
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As AccWinData.dsTemp.UsanceDataTable, ByRef Options As AccTools.PrinterOptions _
            , ByRef MainForm As LedgerUsanceBill, ByVal Description As String)
        Dim Rpt As New rptLedgerUsanceBill


        Rpt.PrintOptions.PaperSize = PaperSize.PaperA4
        Rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait

        Rpt.SetDataSource(AccDt)

        Rpt.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        ' iFields counts the report sort slots filled so far. PrevMatched records whether the last
        ' column name matched a report field, so a following DESC only changes a sort the loop
        ' actually set.
        Dim iFields As Integer = 0
        Dim PrevMatched As Boolean = False


        If Options.rbSortAsGrid.IsChecked AndAlso AccDt.DefaultView.Sort.Trim <> String.Empty Then
            ' Example: a grid sort of "[DocDatePer] DESC, [Amount]" becomes the tokens
            ' "[DOCDATEPER]", "DESC," and "[AMOUNT]". The trimming below turns them into
            ' DOCDATEPER, DESC and AMOUNT. Slot 0 then gets DocDate in descending order, and slot
            ' 1 gets Amount if the report has that field.
            Dim Sorts() As String = AccDt.DefaultView.Sort.ToUpper.Split(" "c)


            For Each S As String In Sorts
                If S.StartsWith(",") Then S = S.Substring(1)
                If S.StartsWith("[") Then S = S.Substring(1)
                If S.EndsWith(",") Then S = S.Substring(0, S.Length - 1)
                If S.EndsWith("]") Then S = S.Substring(0, S.Length - 1)

                ' The grid column DocDatePer is sorted through the report's DocDate field.
                If S.ToUpper = "DOCDATEPER" Then S = "DocDate"
                If S = "DESC" Then
                    If PrevMatched Then Rpt.DataDefinition.SortFields(iFields - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                Else
                    Dim CrysField As FieldDefinition = Rpt.Database.Tables(0).Fields(S)
                    PrevMatched = CrysField IsNot Nothing
                    If CrysField IsNot Nothing Then
                        ' This writes into an existing sort slot, so the report design must
                        ' already hold at least as many sort fields as there are matching grid
                        ' columns.
                        Rpt.DataDefinition.SortFields(iFields).Field = CrysField
                        iFields += 1
                    End If
                End If

            Next
        End If

        ' If none of the three radio buttons is checked, the selection formula saved in the report
        ' design stays in force.
        If Options.rbPrintAll.IsChecked Then
            Rpt.RecordSelectionFormula = String.Empty
        ElseIf Options.rbPrintSelected.IsChecked Then
            Rpt.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            Rpt.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If


        ' The print time is formatted according to the company's century and Shamsi calendar
        ' settings.
        If Options.cbPrintDate.Checked Then
            Dim fDate As New DorraTia.PersianDate

            Rpt.SetParameterValue("PrintDate", "زمان چاپ: " & fDate.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            Rpt.SetParameterValue("PrintDate", "")
        End If

        Rpt.SetParameterValue("Title", Title)
        Rpt.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)

        Rpt.SetParameterValue("NumFontName", AccToolsSettings.FontOfNumbersInReports.Name)
        ' Each font group below passes its name, a style of 1 for bold or 0 otherwise, and its
        ' size. Italic and underline are not passed.
        If AccToolsSettings.FontOfNumbersInReports.Bold Then
            Rpt.SetParameterValue("NumFontStyle", 1)
        Else
            Rpt.SetParameterValue("NumFontStyle", 0)
        End If
        Rpt.SetParameterValue("NumFontSize", AccToolsSettings.FontOfNumbersInReports.Size)

        Rpt.SetParameterValue("TextFontName", AccToolsSettings.FontOfTextsInReports.Name)
        If AccToolsSettings.FontOfTextsInReports.Bold Then
            Rpt.SetParameterValue("TextFontStyle", 1)
        Else
            Rpt.SetParameterValue("TextFontStyle", 0)
        End If
        Rpt.SetParameterValue("TextFontSize", AccToolsSettings.FontOfTextsInReports.Size)

        Rpt.SetParameterValue("MainTitleFontName", AccToolsSettings.FontOfMainTitleInReports.Name)
        If AccToolsSettings.FontOfMainTitleInReports.Bold Then
            Rpt.SetParameterValue("MainTitleFontStyle", 1)
        Else
            Rpt.SetParameterValue("MainTitleFontStyle", 0)
        End If
        Rpt.SetParameterValue("MainTitleFontSize", AccToolsSettings.FontOfMainTitleInReports.Size)

        Rpt.SetParameterValue("CoNameFontName", AccToolsSettings.FontOfCoNameInReports.Name)
        If AccToolsSettings.FontOfCoNameInReports.Bold Then
            Rpt.SetParameterValue("CoNameFontStyle", 1)
        Else
            Rpt.SetParameterValue("CoNameFontStyle", 0)
        End If
        Rpt.SetParameterValue("CoNameFontSize", AccToolsSettings.FontOfCoNameInReports.Size)

        Rpt.SetParameterValue("TitleFontName", AccToolsSettings.FontOfTitlesInReports.Name)
        If AccToolsSettings.FontOfTitlesInReports.Bold Then
            Rpt.SetParameterValue("TitleFontStyle", 1)
        Else
            Rpt.SetParameterValue("TitleFontStyle", 0)
        End If
        Rpt.SetParameterValue("TitleFontSize", AccToolsSettings.FontOfTitlesInReports.Size)

        Rpt.SetParameterValue("SumFontName", AccToolsSettings.FontOfSumsInReports.Name)
        If AccToolsSettings.FontOfSumsInReports.Bold Then
            Rpt.SetParameterValue("SumFontStyle", 1)
        Else
            Rpt.SetParameterValue("SumFontStyle", 0)
        End If
        Rpt.SetParameterValue("SumFontSize", AccToolsSettings.FontOfSumsInReports.Size)

        Rpt.SetParameterValue("SignFontName", AccToolsSettings.FontOfSignsInReports.Name)
        If AccToolsSettings.FontOfSignsInReports.Bold Then
            Rpt.SetParameterValue("SignFontStyle", 1)
        Else
            Rpt.SetParameterValue("SignFontStyle", 0)
        End If
        Rpt.SetParameterValue("SignFontSize", AccToolsSettings.FontOfSignsInReports.Size)

        Rpt.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        Rpt.SetParameterValue("Banner", "سیستم مكانیزه مالی Tel:(000)0000000 www.vendor.example")

        Rpt.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)
        Rpt.SetParameterValue("ShowOrder", AccToolsSettings.ShowOrders)

        ' A Nothing description is turned into an empty string before it is passed as a parameter.
        If Description Is Nothing Then Description = String.Empty
        Rpt.SetParameterValue("Description", Description)

        Rpt.SetParameterValue("IsShamsi", SharedData.AppConfig.Company.TarikhShamsi)

        Rpt.SetParameterValue("RialDecimal", IIf(SharedData.AppConfig.Company.RialDecimal = AccConfigurationValues.CompanyInfo.DecimalShowType.ShowWithDecimal, 0, 2))

        Rpt.SetParameterValue("NotPrintSum", SharedData.AppConfig.Global.BookNotPrintSum)

        ' With the alternate option off, the title and previous sum boxes are hidden and the sum
        ' boxes get a white fill. The empty Catch means a report without these objects still
        ' prints with its designed look.
        If Not Options.cbUseAlternate.Checked Then
            Try
                Rpt.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                Rpt.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                Dim BoxSum As BoxObject = Rpt.ReportDefinition.ReportObjects("BoxSumPage")
                BoxSum.FillColor = System.Drawing.Color.White
                BoxSum = Rpt.ReportDefinition.ReportObjects("BoxSumEnd")
                BoxSum.FillColor = System.Drawing.Color.White
            Catch ex As Exception

            End Try
        End If


        ' Rebuilds the margins with the left and right values swapped, keeping top and bottom as
        ' they are.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim ThisMargins As PageMargins = Rpt.PrintOptions.PageMargins
            Dim NewMargins As New PageMargins(ThisMargins.rightMargin, ThisMargins.topMargin, ThisMargins.leftMargin, ThisMargins.bottomMargin)

            Rpt.PrintOptions.ApplyPageMargins(NewMargins)
        End If

        If Options.rbPrintOn.IsChecked Then
            Rpt.PrintOptions.PrinterName = CType(Options.cbPrinterList.SelectedItem, String)
            ' Pages 1 to 10000 stand for the whole report unless a page range is chosen. One
            ' uncollated copy is printed.
            Dim fp As Integer = 1
            Dim tp As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                fp = Convert.ToInt32(Options.txtPageFrom.Value)
                tp = Convert.ToInt32(Options.txtPageTo.Value)
            End If
            Rpt.PrintToPrinter(1, False, fp, tp)
            ' No viewer holds the report in this branch, so it is closed and disposed right after
            ' printing.
            Rpt.Close()
            Rpt.Dispose()
        Else
            Me.CrystalReportViewer.ReportSource = Rpt
            ' The viewer is given the same selection formula, so the preview shows the same rows a
            ' print would.
            Me.CrystalReportViewer.ViewTimeSelectionFormula = Rpt.RecordSelectionFormula
            Me.MdiParent = Me.MdiParent
            Show()
        End If
    End Sub

    ''' <summary>
    ''' Releases the report that ShowReport handed to the viewer. Until then the viewer keeps it
    ''' open.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer.ReportSource.Close()
        CrystalReportViewer.ReportSource.Dispose()

    End Sub

    Private Sub LedgerUsanceBillPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Points help at the print preview page, then sets up the viewer through the shared
        ' Crystal helper.
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(Me.CrystalReportViewer, "سود")


        Me.WindowState = FormWindowState.Maximized


    End Sub


    Private Sub CrystalReportViewer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer.Click
        CrystalReport.SetToolbar(CrystalReportViewer)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' This is the report object ShowReport built; it is printed again with the dialog's
        ' settings rather than rebuilt.
        Dim myDocument As ReportClass = CrystalReportViewer.ReportSource


        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            With PrintDialog1.PrinterSettings
                myDocument.PrintOptions.PrinterName = .PrinterName
                Dim FromPage, ToPage As Integer
                FromPage = .FromPage
                ToPage = .ToPage
                ' Only AllPages changes the range: 0 to 0 asks Crystal to print every page. The
                ' other cases keep the dialog's From and To pages.
                Select Case .PrintRange
                    Case Printing.PrintRange.AllPages
                        FromPage = 0
                        ToPage = 0
                    Case Printing.PrintRange.CurrentPage
                    Case Printing.PrintRange.Selection
                    Case Printing.PrintRange.SomePages
                End Select
                ' A failed print is shown in the exception dialog, and the preview form stays
                ' open.
                Try
                    myDocument.PrintToPrinter(.Copies, .Collate, FromPage, ToPage)
                Catch ex As Exception
                    DorraTia.azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End If

    End Sub

    Private Sub This_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The viewer is enabled once the form has first been shown.
        Me.CrystalReportViewer.Enabled = True
    End Sub

End Class
