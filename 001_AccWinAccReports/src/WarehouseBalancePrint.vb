' Builds a Crystal Reports warehouse balance report from a balance table, then either sends it
' straight to a printer or shows it in this preview form under an MDI parent. ShowReport picks the
' layout and paper from the printer options, binds the table, copies the table view's sort order
' into the report's sort fields, and sets a record selection formula. It then fills the report
' parameters from its arguments, the options and shared application settings, and prints or
' previews. A previewed report can be printed again through the print button and is closed and
' disposed when the form closes. ShowReport is what sets the viewer's report source, so it must
' run before the form is shown.
Imports AccWin.AccTools
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports AccWin.AccTools.PrinterOptions
Imports DorraTia
Imports Telerik.WinControls
Imports Telerik.WinControls.UI

Public Class WarehouseBalancePrint

    Private PrintDialog1 As New System.Windows.Forms.PrintDialog

    Public Sub ShowReport(ByVal Title As String, _
                          ByVal AccDt As AccWinData.dsReports2.AccWarehouseBalanceDataTable, _
                          ByVal FromLabel As String, _
                          ByVal ToLabel As String, _
                          ByVal AccTitle As String, _
                          ByVal AccCode As String, _
                          ByRef Options As PrinterOptions, _
                          ByVal MdiParent As Form, _
                          ByVal TitleRial As String, _
                          ByVal TitleMean As String, _
                          ByVal UseOrderPoint As Boolean)
        Dim myDoc As CrystalDecisions.CrystalReports.Engine.ReportClass
        ' Only portrait paper uses the portrait layout; every other paper type uses the landscape
        ' layout, as A4 landscape or, for the remaining type, A3 portrait.
        If Options.Paper = PrinterOptions.PaperType.A4Portrait Then
            myDoc = New rptWarehouseBalanceA4Portrait
            myDoc.PrintOptions.PaperSize = 9 'A4
            myDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            myDoc = New rptWarehouseBalanceA4Landscape
            If Options.Paper = PrinterOptions.PaperType.A4Landscape Then
                myDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
                myDoc.PrintOptions.PaperSize = 9 'A4
            Else
                myDoc.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
                myDoc.PrintOptions.PaperSize = 8 'A3
            End If
        End If
        ' Keeps the report's page size tied to the printer paper, so the size chosen above is the
        ' one that prints.
        myDoc.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False
        myDoc.SetDataSource(AccDt)

        ' Takes the view's sort string, such as "[AccCode] ASC, [DocDatePer] DESC", splits it on
        ' spaces and strips brackets and commas. ACCCODE goes into sort slot 0, and ASC matches no
        ' field and is passed over. DOCDATEPER is renamed DocDate and goes into slot 1, and DESC
        ' then turns slot 1 descending.
        If AccDt.DefaultView.Sort.Trim <> String.Empty Then
            Dim GroupsArr() As String = AccDt.DefaultView.Sort.ToUpper.Split(" ")
            Dim temp As String
            Dim i As Integer = 0
            Dim PrevMatched As Boolean = False
            For Each temp In GroupsArr
                If temp.StartsWith(",") Then
                    temp = temp.Substring(1)
                End If
                If temp.StartsWith("[") Then
                    temp = temp.Substring(1)
                End If
                If temp.EndsWith(",") Then
                    temp = temp.Substring(0, temp.Length - 1)
                End If
                If temp.EndsWith("]") Then
                    temp = temp.Substring(0, temp.Length - 1)
                End If
                If temp.ToUpper = "DOCDATEPER" Then
                    temp = "DocDate"
                End If
                ' DESC follows its column name, so it applies to the sort field set just before
                ' it. When that column is not a report field, or none precedes it, it is skipped.
                If temp = "DESC" Then
                    Try
                        If PrevMatched Then myDoc.DataDefinition.SortFields(i - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                    Catch ex As Exception

                    End Try
                Else
                    Dim F As CrystalDecisions.CrystalReports.Engine.FieldDefinition
                    F = myDoc.Database.Tables(0).Fields(temp)
                    PrevMatched = F IsNot Nothing
                    If Not F Is Nothing Then
                        ' If assigning the field fails, the slot is still counted, so later
                        ' columns keep their positions and a following DESC goes to the failed
                        ' column's slot.
                        Try
                            myDoc.DataDefinition.SortFields(i).Field = F
                            ' i counts the sort columns met so far, which is where the next
                            ' one goes.
                            i += 1
                        Catch ex As Exception
                            i += 1
                        End Try
                    End If
                End If
            Next
        End If

        ' The two filtered choices test each row's Selected flag. If no choice is checked, the
        ' layout's own selection formula stays in force.
        If Options.rbPrintAll.IsChecked Then
            myDoc.RecordSelectionFormula = String.Empty
        ElseIf Options.rbPrintSelected.IsChecked Then
            myDoc.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            myDoc.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If

        ' The print-date text follows the company's calendar and century settings. When the box is
        ' unchecked, the parameter is blanked so the field prints empty.
        If Options.cbPrintDate.Checked Then
            Dim PDate As New PersianDate
            myDoc.SetParameterValue("PrintDate", "زمان چاپ: " & PDate.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            myDoc.SetParameterValue("PrintDate", "")
        End If
        myDoc.SetParameterValue("Title", Title)

        myDoc.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)

        myDoc.SetParameterValue("SumDebit", 0)
        myDoc.SetParameterValue("SumCredit", 0)
        myDoc.SetParameterValue("SumRemDebit", 0)
        myDoc.SetParameterValue("SumRemCredit", 0)
        myDoc.SetParameterValue("FromLabel", FromLabel)
        myDoc.SetParameterValue("ToLabel", ToLabel)
        myDoc.SetParameterValue("AccTitle", AccTitle)
        myDoc.SetParameterValue("AccCode", AccCode)
        myDoc.SetParameterValue("LastLevel", 0)
        ' The parameter gets the inverse of the check box, so a checked box passes False. The same
        ' unchecked state also drives the box formatting below.
        myDoc.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        ' Holding Shift while the report is built leaves the banner out.
        If Not My.Computer.Keyboard.ShiftKeyDown Then
            myDoc.SetParameterValue("Banner", "سیستم مكانیزه مالی Tel:(000)0000000 www.vendor.example")
        Else
            myDoc.SetParameterValue("Banner", String.Empty)
        End If
        ' The numbers font is passed as name, style and size. The style is reduced to Bold or
        ' Regular, so other styles such as italic are dropped.
        myDoc.SetParameterValue("NumFontName", AccToolsSettings.FontOfNumbersInReports.Name)
        If AccToolsSettings.FontOfNumbersInReports.Bold Then
            myDoc.SetParameterValue("NumFontStyle", CInt(FontStyle.Bold))
        Else
            myDoc.SetParameterValue("NumFontStyle", CInt(FontStyle.Regular))
        End If
        myDoc.SetParameterValue("NumFontSize", AccToolsSettings.FontOfNumbersInReports.Size)

        myDoc.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)

        myDoc.SetParameterValue("TitleRial", TitleRial)
        myDoc.SetParameterValue("TitleMean", TitleMean)
        ' OrderPoint is passed only to the landscape layout, which serves every paper type except
        ' A4 portrait.
        If Options.Paper <> PrinterOptions.PaperType.A4Portrait Then
            myDoc.SetParameterValue("OrderPoint", UseOrderPoint)
        End If

        ' With alternate shading off, the title and previous-sum boxes are hidden and the sum
        ' boxes are filled white. If any named object is missing or is not a box, the remaining
        ' steps are skipped without notice.
        If Options.cbUseAlternate.Checked = False Then
            Try
                myDoc.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                myDoc.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                Dim BT As CrystalDecisions.CrystalReports.Engine.BoxObject
                BT = CType(myDoc.ReportDefinition.ReportObjects("BoxSumPage"), CrystalDecisions.CrystalReports.Engine.BoxObject)
                BT.FillColor = Color.White
                BT = CType(myDoc.ReportDefinition.ReportObjects("BoxSumEnd"), CrystalDecisions.CrystalReports.Engine.BoxObject)
                BT.FillColor = Color.White
            Catch ex As Exception

            End Try
        End If

        ''---
        If SharedData.AppConfig.Global.LeftMargin = True Then
            Dim TempMargin, MyMargins As PageMargins
            TempMargin = myDoc.PrintOptions.PageMargins
            MyMargins = New PageMargins(TempMargin.rightMargin, TempMargin.topMargin, TempMargin.leftMargin, TempMargin.bottomMargin)
            myDoc.PrintOptions.ApplyPageMargins(MyMargins)
        End If

        ''---
        If Options.rbPrintOn.IsChecked Then
            myDoc.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem
            Dim FromPage As Integer = 1
            Dim ToPage As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                FromPage = Options.txtPageFrom.Value
                ToPage = Options.txtPageTo.Value
            End If
            myDoc.PrintToPrinter(1, False, FromPage, ToPage)
            myDoc.Close()
            myDoc.Dispose()
        Else
            ' The viewer's own filter is given the same formula as the report, so the preview
            ' shows the same rows that direct printing would.
            CrystalReportViewer2.ReportSource = myDoc
            CrystalReportViewer2.ViewTimeSelectionFormula = myDoc.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Try
                Me.Show()
            Catch ex As Exception
                ' A failure to show the form is displayed to the user and also reported.
                azExceptionShow.Show(ex, "", "")
                Common.ReportErrors(ex, "", True)
            End Try
        End If
    End Sub

    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The previewed report is released when the preview closes; direct printing releases its
        ' report itself and never shows this form.
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub


    ''' <summary>
    ''' Each time the preview loads, it sets the help page, configures the viewer and maximizes the
    ''' form.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccWin.AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(CrystalReportViewer2, "گردش و موجودی انبار")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CrystalReportViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        ' The toolbar is set up again on every click in the viewer.
        CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reprints the report already bound to the viewer, so every setting from ShowReport still
    ''' applies. The dialog allows only all pages or a page range.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim myReport As CrystalDecisions.CrystalReports.Engine.ReportClass
        myReport = CrystalReportViewer2.ReportSource
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Dim ps As PrinterSettings = PrintDialog1.PrinterSettings
            myReport.PrintOptions.PrinterName = ps.PrinterName
            Dim FromPage As Integer = ps.FromPage
            Dim ToPage As Integer = ps.ToPage
            Select Case ps.PrintRange
                ' Passing 0 for both the first and last page makes PrintToPrinter print every
                ' page. For a page range, the dialog's From and To values are used as they are.
                Case PrintRange.AllPages
                    FromPage = 0
                    ToPage = 0
                Case PrintRange.CurrentPage
                Case PrintRange.Selection
                Case PrintRange.SomePages
            End Select
            Try
                myReport.PrintToPrinter(ps.Copies, ps.Collate, FromPage, ToPage)
            Catch ex As Exception
                azExceptionShow.Show(ex, "", "")
            End Try
            ps = Nothing
        End If
    End Sub

    Private Sub This_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The viewer is enabled only once the form has been shown for the first time.
        CrystalReportViewer2.Enabled = True
    End Sub
End Class
