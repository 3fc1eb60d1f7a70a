' Builds and either prints or previews a cost-centre ledger report from a warehouse data table, on
' a form that hosts a report viewer. ShowReport is the single entry point: it stores its
' arguments, loads the A4 portrait report, carries the table's view sort over to the report, sets
' the record selection and parameters, and then either sends the report straight to a printer or
' shows this form as an MDI child. The form's handlers only act on the report placed in the viewer
' by the preview path, and they close and dispose it when the form closes.
Imports AccWin.AccTools
Imports DorraTia
Imports AccWinData

Public Class WarehouseMarkazHazinehPrint

    ''' <summary>
    ''' These fields hold ShowReport's arguments and are read only while ShowReport builds the
    ''' report.
    ''' </summary>
    Private _DT As dsReports2.ViwAccWarehouseDataTable
    Private _Title As String
    Private _FromLabel As String
    Private _ToLabel As String
    Private _AccTitle As String
    Private _AccCode As String
    Private _Options As PrinterOptions

    Public Sub ShowReport(Title As String, AccDt As dsReports2.ViwAccWarehouseDataTable, FromLabel As String, ToLabel As String, AccTitle As String, AccCode As String, ByRef Options As PrinterOptions, MdiParent As Form)

        _DT = AccDt
        _Title = Title
        _FromLabel = FromLabel
        _ToLabel = ToLabel
        _AccTitle = AccTitle
        _AccCode = AccCode
        _Options = Options

        Dim theReport As CrystalDecisions.CrystalReports.Engine.ReportClass
        ' Only A4 portrait has a report layout; any other paper choice shows a message and leaves
        ' before any report is built or any form is shown.
        If _Options.Paper = PrinterOptions.PaperType.A4Portrait Then
            theReport = New rptWarehouseMarkazHazinehA4Portrait
            theReport.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            theReport.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            DalsaTor.Show("فقط گزارش A4 عمودی قابل تهیه است", "توجه")
            Exit Sub
        End If

        theReport.SetDataSource(_DT)
        theReport.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        Dim i As Integer = 0
        Dim Nullable As Boolean
        Dim lastFound As Boolean = False

        ' Turns the view's Sort text into report sort fields. For example, "[DocDatePer] DESC,
        ' Code" becomes the tokens DOCDATEPER, DESC, and CODE. DOCDATEPER maps to DocDate and
        ' fills sort slot 0, DESC makes slot 0 descending, and CODE fills slot 1 if the report has
        ' a field of that name.
        If _DT.DefaultView.Sort.Trim <> String.Empty Then
            Dim FF() As String = _DT.DefaultView.Sort.ToUpper.Split(" "c)
            For Each FN As String In FF
                ' Brackets and commas stuck to a name are stripped, because the split is done only
                ' on spaces.
                If FN.StartsWith(",") Then FN = FN.Substring(1)
                If FN.StartsWith("[") Then FN = FN.Substring(1)
                If FN.EndsWith(",") Then FN = FN.Substring(0, FN.Length - 1)
                If FN.EndsWith("]") Then FN = FN.Substring(0, FN.Length - 1)
                If FN.ToUpper = "DOCDATEPER" Then FN = "DocDate"
                If FN = "DESC" Then
                    ' DESC has no field of its own and changes the sort field filled just before
                    ' it, at index i - 1, only when the name just before it matched a field.
                    If lastFound Then theReport.DataDefinition.SortFields(i - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                Else
                    ' i counts only names that matched a report field. Unmatched names leave no
                    ' gap in the sort slots, and lastFound stops a following DESC from touching
                    ' the previous field.
                    Dim fld As CrystalDecisions.CrystalReports.Engine.FieldDefinition = theReport.Database.Tables(0).Fields.Item(FN)
                    lastFound = fld IsNot Nothing
                    If fld IsNot Nothing Then
                        theReport.DataDefinition.SortFields(i).Field = fld
                        i += 1
                    End If
                End If
            Next
        End If
        ' When none of the three options is checked, the formula stored in the report stays as it
        ' is.
        If _Options.rbPrintAll.IsChecked Then
            theReport.RecordSelectionFormula = String.Empty
        ElseIf _Options.rbPrintSelected.IsChecked Then
            theReport.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf _Options.rbPrintUnselected.IsChecked Then
            theReport.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If
        If Options.cbPrintDate.Checked Then
            Dim prdt As PersianDate = New PersianDate
            theReport.SetParameterValue("PrintDate", "زمان چاپ: " & prdt.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            theReport.SetParameterValue("PrintDate", "")
        End If
        theReport.SetParameterValue("Title", _Title)
        theReport.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)
        ' Both sums are passed as zero.
        theReport.SetParameterValue("SumDebit", 0)
        theReport.SetParameterValue("SumCredit", 0)
        theReport.SetParameterValue("FromLabel", _FromLabel)
        theReport.SetParameterValue("ToLabel", _ToLabel)
        theReport.SetParameterValue("AccTitle", _AccTitle)
        theReport.SetParameterValue("AccCode", _AccCode)
        theReport.SetParameterValue("NumFontName", AccToolsSettings.FontOfNumbersInReports.Name)
        If AccToolsSettings.FontOfNumbersInReports.Bold Then
            theReport.SetParameterValue("NumFontStyle", 1)
        Else
            theReport.SetParameterValue("NumFontStyle", 0)
        End If
        theReport.SetParameterValue("NumFontSize", AccToolsSettings.FontOfNumbersInReports.Size)
        ' The parameter receives the inverse of the checkbox, while the block below runs only when
        ' the checkbox is clear.
        theReport.SetParameterValue("UseAlternate", Not _Options.cbUseAlternate.Checked)
        theReport.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 vendor.example")
        theReport.SetParameterValue("MultiLine", _Options.cbMultiLine.Checked)
        If Not Options.cbUseAlternate.Checked Then
            ' Suppresses the title and previous-sum boxes and whitens the sum boxes. An exception,
            ' such as a missing object name, is ignored, so the report still prints without these
            ' changes.
            Try
                theReport.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                theReport.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                With CType(theReport.ReportDefinition.ReportObjects("BoxSumPage"), CrystalDecisions.CrystalReports.Engine.BoxObject)
                    .FillColor = Color.White
                End With
                With CType(theReport.ReportDefinition.ReportObjects("BoxSumEnd"), CrystalDecisions.CrystalReports.Engine.BoxObject)
                    .FillColor = Color.White
                End With
            Catch ex As Exception

            End Try
        End If

        ' Rebuilds the margins with left and right exchanged, since PageMargins takes left, top,
        ' right and bottom in that order.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim pgMrg As CrystalDecisions.Shared.PageMargins
            With theReport.PrintOptions.PageMargins
                pgMrg = New CrystalDecisions.Shared.PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin)
            End With
            theReport.PrintOptions.ApplyPageMargins(pgMrg)
        End If
        If _Options.rbPrintOn.IsChecked Then
            theReport.PrintOptions.PrinterName = CStr(_Options.cbPrinterList.SelectedItem)
            ' Without a chosen page range, pages 1 to 10000 are printed, which stands for the
            ' whole report.
            Dim Frm As Integer = 1
            Dim Too As Integer = 10000
            If _Options.rbPageSelected.IsChecked Then
                Frm = Convert.ToInt32(_Options.txtPageFrom.Value)
                Too = Convert.ToInt32(_Options.txtPageTo.Value)
            End If
            ' In the direct-print path the form is never shown, so the report is closed and
            ' disposed here even if printing fails.
            Try
                theReport.PrintToPrinter(1, False, Frm, Too)
            Finally
                theReport.Close()
                theReport.Dispose()
            End Try
        Else
            CrystalReportViewer2.ReportSource = theReport
            ' The viewer is given the same selection formula, so the preview shows the same
            ' records as a direct print.
            CrystalReportViewer2.ViewTimeSelectionFormula = theReport.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If

    End Sub

    ''' <summary>
    ''' ReportSource is set only by ShowReport's preview path, which is the only path that shows the
    ''' form.
    ''' </summary>
    Private Sub TheFormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub
    Private Sub rptCrysAccList_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(CrystalReportViewer2, "دفتر مركز هزینه")
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub CrystalReportViewer1_Click(sender As Object, e As System.EventArgs) Handles CrystalReportViewer2.Click
        CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reprints the report already in the viewer on a printer chosen in a dialog. All pages,
    ''' current page and selection are turned off in the dialog, so only all-pages or a page range
    ''' can come back.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim theReport As CrystalDecisions.CrystalReports.Engine.ReportClass = CType(CrystalReportViewer2.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportClass)

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        Dim Result As DialogResult = PrintDialog1.ShowDialog
        If Result = Windows.Forms.DialogResult.OK Then
            Dim pd As System.Drawing.Printing.PrinterSettings = PrintDialog1.PrinterSettings
            theReport.PrintOptions.PrinterName = pd.PrinterName
            Dim pFrom As Integer = pd.FromPage
            Dim pTo As Integer = pd.ToPage
            Select Case pd.PrintRange
                ' Crystal reads a start and end page of 0 as all pages. The other cases keep the
                ' dialog's FromPage and ToPage.
                Case Printing.PrintRange.AllPages
                    pFrom = 0
                    pTo = 0
                Case Printing.PrintRange.CurrentPage
                Case Printing.PrintRange.Selection
                Case Printing.PrintRange.SomePages
            End Select
            Try
                ' A printing failure is shown to the user instead of ending the handler.
                theReport.PrintToPrinter(pd.Copies, pd.Collate, pFrom, pTo)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
            pd = Nothing
        End If
    End Sub

    Private Sub This_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.CrystalReportViewer2.Enabled = True
    End Sub

    ''' <summary>
    ''' Created once with the form, so printer and page choices carry over between clicks on the
    ''' print button.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog

End Class
