' Builds a warehouse in/out ledger as a Crystal report from a ViwAccWarehouse table, then prints
' it straight away or previews it. ShowReport is the entry point. It stores its arguments, accepts
' only the A4 portrait paper choice, copies the table view's sort order into the report's sort
' fields, and sets the record filter, parameters and margins. It then either prints to the chosen
' printer or gives the report to the viewer and shows the form inside the given MDI parent. In the
' preview path the viewer holds the report until the close handler disposes it, and the Print
' button reprints it through a print dialog.
Imports CrystalDecisions.CrystalReports.Engine

Public Class WarehouseInOutPrint
    Private _DT As AccWinData.dsReports2.ViwAccWarehouseDataTable
    Private _Title As String
    Private _FromLabel, _ToLabel As String
    Private _AccTitle, _AccCode As String
    Private _Options As AccTools.PrinterOptions
    Dim PrintDialog1 As New PrintDialog()

    ''' <summary>
    ''' Call this on a new instance before the form is shown. For any paper choice other than A4
    ''' portrait it shows a warning and returns without building or showing anything.
    ''' </summary>
    Public Sub ShowReport( _
            ByVal Title As String, _
            ByVal AccDt As AccWinData.dsReports2.ViwAccWarehouseDataTable, _
            ByVal FromLabel As String, _
            ByVal ToLabel As String, _
            ByRef Options As AccTools.PrinterOptions,
            ByVal MdiParent As Form)

        _DT = AccDt
        _Title = Title
        _FromLabel = FromLabel
        _ToLabel = ToLabel
        _Options = Options

        Dim TheRep As ReportClass
        If _Options.Paper = AccTools.PrinterOptions.PaperType.A4_V Then
            TheRep = New rptWarehouseInOutA4Portrait
            TheRep.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            DorraTia.DalsaTor.Show("فقط گزارش A4 عمودی قابل تهیه است", "توجه")
            Exit Sub
        End If

        TheRep.SetDataSource(_DT)
        Dim pd As New DorraTia.PersianDate
        Dim sortIndex As Integer = 0
        Dim lastApplied As Boolean = False
        ' The view's sort string is split on spaces, and each token loses one leading comma or
        ' bracket and one trailing comma or bracket. For example, "[DocDatePer] DESC, Amount"
        ' gives the tokens [DOCDATEPER], DESC, and AMOUNT, which clean up to DOCDATEPER, DESC and
        ' AMOUNT.
        If _DT.DefaultView.Sort.Trim <> String.Empty Then
            Dim sortData() As String = _DT.DefaultView.Sort.ToUpper.Split(CChar(" "))
            For Each sd As String In sortData
                If sd.StartsWith(",") Then
                    sd = sd.Substring(1)
                End If
                If sd.StartsWith("[") Then
                    sd = sd.Substring(1)
                End If
                If sd.EndsWith(",") Then
                    sd = sd.Substring(0, sd.Length - 1)
                End If
                If sd.EndsWith("]") Then
                    sd = sd.Substring(0, sd.Length - 1)
                End If
                ' DocDatePer tokens are sorted through the report's DocDate field.
                If sd.ToUpper = "DOCDATEPER" Then
                    sd = "DocDate"
                End If
                ' DESC reverses only the field assigned just before it. lastApplied keeps DESC
                ' from touching an earlier slot when the preceding column was not assigned. In the
                ' example above, slot 0 becomes DocDate descending and slot 1 becomes Amount in
                ' the report's own direction.
                If sd = "DESC" Then
                    If lastApplied Then
                        TheRep.DataDefinition.SortFields(sortIndex - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
                    End If
                Else
                    lastApplied = False
                    Dim fldDef As FieldDefinition = TheRep.Database.Tables(0).Fields(sd)
                    If fldDef IsNot Nothing Then
                        Try
                            ' Slots are filled in view order from 0, and sortIndex moves on only
                            ' after a successful assignment.
                            TheRep.DataDefinition.SortFields(sortIndex).Field = fldDef
                            sortIndex += 1
                            lastApplied = True
                        Catch ex As Exception
                            ' No sort slot is left for this field, so it is not sorted.
                        End Try
                    End If
                End If
            Next
        End If

        ' If none of the three choices is checked, the report keeps whatever selection formula it
        ' already has.
        If _Options.rbPrintAll.IsChecked Then
            TheRep.RecordSelectionFormula = String.Empty
        ElseIf _Options.rbPrintSelected.IsChecked Then
            TheRep.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf _Options.rbPrintUnselected.IsChecked Then
            TheRep.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If

        TheRep.SetParameterValue("PrintDate", "تاریخ گزارش: " & pd.GetLongDate(3, False))
        TheRep.SetParameterValue("Title", _Title)

        TheRep.SetParameterValue("CoName", AccTools.SharedData.AppConfig.Company.Title)
        ' Both sum parameters are always passed as zero.
        TheRep.SetParameterValue("SumDebit", 0)
        TheRep.SetParameterValue("SumCredit", 0)
        TheRep.SetParameterValue("FromLabel", _FromLabel)
        TheRep.SetParameterValue("ToLabel", _ToLabel)

        TheRep.SetParameterValue("NumFontName", AccTools.AccToolsSettings.FontOfNumbersInReports.Name)
        ' The report takes the number font from three parameters: the name, a style of 1 for bold
        ' and 0 otherwise, and the size.
        If AccTools.AccToolsSettings.FontOfNumbersInReports.Bold Then
            TheRep.SetParameterValue("NumFontStyle", 1)
        Else
            TheRep.SetParameterValue("NumFontStyle", 0)
        End If
        TheRep.SetParameterValue("NumFontSize", AccTools.AccToolsSettings.FontOfNumbersInReports.Size)
        TheRep.SetParameterValue("UseAlternate", Not _Options.cbUseAlternate.Checked)
        TheRep.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 SampleVendor.example")

        TheRep.SetParameterValue("MultiLine", _Options.cbMultiLine.Checked)
        ' With the alternate option off, the title and previous-sum boxes are hidden and the two
        ' sum boxes get a white fill. Any failure, such as a missing object name, is ignored and
        ' skips the steps after it.
        If Not Options.cbUseAlternate.Checked Then
            Try
                TheRep.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                TheRep.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                CType(TheRep.ReportDefinition.ReportObjects("BoxSumPage"), BoxObject).FillColor = Color.White
                CType(TheRep.ReportDefinition.ReportObjects("BoxSumEnd"), BoxObject).FillColor = Color.White
            Catch ex As Exception
            End Try
        End If
        ' This swaps the left and right margins, since the PageMargins constructor takes left,
        ' top, right, bottom. For example, left 500 and right 300 become left 300 and right 500.
        If AccTools.SharedData.AppConfig.Global.LeftMargin Then
            Dim pageMargins As CrystalDecisions.Shared.PageMargins = TheRep.PrintOptions.PageMargins
            Dim pMargins As New CrystalDecisions.Shared.PageMargins(pageMargins.rightMargin, pageMargins.topMargin, pageMargins.leftMargin, pageMargins.bottomMargin)

            TheRep.PrintOptions.ApplyPageMargins(pMargins)
        End If

        ' For a direct print, pages 1 to 10000 stand for the whole report unless a page range was
        ' chosen. The report is closed and disposed here, and the form is never shown.
        If _Options.rbPrintOn.IsChecked Then
            TheRep.PrintOptions.PrinterName = CStr(_Options.cbPrinterList.SelectedItem)
            Dim PageFrom As Integer = 1
            Dim PageTo As Integer = 10000
            If _Options.rbPageSelected.IsChecked Then
                PageFrom = CInt(_Options.txtPageFrom.Value)
                PageTo = CInt(_Options.txtPageTo.Value)
            End If
            TheRep.PrintToPrinter(1, False, PageFrom, PageTo)
            TheRep.Close()
            TheRep.Dispose()
        Else
            ' The viewer keeps the same selection formula, so the preview shows the same filtered
            ' records as a print would.
            CrystalReportViewer2.ReportSource = TheRep
            CrystalReportViewer2.ViewTimeSelectionFormula = TheRep.RecordSelectionFormula

            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' In the preview path the report's lifetime ends here; the direct-print path disposes the
    ''' report itself.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As System.Object, _
          ByVal e As System.Windows.Forms.FormClosedEventArgs) _
          Handles MyBase.FormClosed
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    ''' <summary>
    ''' Show in ShowReport runs this after the report source is assigned. It sets the help page,
    ''' applies the viewer setup with its caption and maximizes the window.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        AccTools.CrystalReport.SetReport(CrystalReportViewer2, "دفتر كالا")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Every click on the viewer reapplies the shared toolbar setup.
    ''' </summary>
    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        AccTools.CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' This reprints the report held by the viewer, so it depends on ShowReport having taken
        ' the preview path.
        Dim rpt As ReportClass = CType(CrystalReportViewer2.ReportSource, ReportClass)

        '' Allow the user to choose page numbers and copies. _
        '' You can remove either of these options if desired.
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True

        '' Set the UseEXDialog property to True to use the
        '' extended Print dialog.
        PrintDialog1.UseEXDialog = True

        '' Show the Print Dialog. If the user clicks OK then print the report.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then

            '' Update the printer name from the settings in the _
            '' dialog box.
            Dim settings As System.Drawing.Printing.PrinterSettings = _
              PrintDialog1.PrinterSettings
            rpt.PrintOptions.PrinterName = settings.PrinterName
            Dim PageFrom As Integer = settings.FromPage
            Dim PageTo As Integer = settings.ToPage
            ' For all pages, both bounds are set to 0, which PrintToPrinter treats as the whole
            ' report. Every other range keeps the From and To pages from the dialog.
            Select Case settings.PrintRange
                Case System.Drawing.Printing.PrintRange.AllPages
                    PageFrom = 0
                    PageTo = 0
                Case System.Drawing.Printing.PrintRange.CurrentPage

                Case System.Drawing.Printing.PrintRange.Selection

                Case System.Drawing.Printing.PrintRange.SomePages

            End Select

            ' Printing errors are reported to the user, and the form stays open so another print
            ' can be tried.
            Try
                '' Print the report to the printer.
                rpt.PrintToPrinter(settings.Copies, settings.Collate, PageFrom, PageTo)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
            settings = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The viewer is enabled once the form is on screen.
    ''' </summary>
    Private Sub This_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        CrystalReportViewer2.Enabled = True
    End Sub
End Class
