' Builds a Crystal report from a cheque weighted-mean data table, then either sends it straight to
' a printer or shows it in this form's viewer. ShowReport is the entry point: it keeps its inputs
' in fields, binds the table, copies the table view's sort onto the report's sort fields, and sets
' the record filter and parameters from the printer options and company settings. Only when it
' shows the form does the viewer hold the report. The print button then reprints that report
' through a print dialog, and closing the form closes and disposes it.
Imports AccWin.AccData
Imports AccWin.AccTools
Imports DorraTia.azException
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports AccWinData.dsReports
Imports DorraTia


Public Class ChequeWeightedMeanPrint
    Private _DT As AccChequeWeightedMeanDataTable
    Private _Buyer As String
    Private _EffectiveDate As String
    Private _Options As PrinterOptions
    Private PrintDialog1 As New PrintDialog


    Public Sub ShowReport(ByVal AccDt As AccChequeWeightedMeanDataTable, ByVal Buyer As String, ByVal EffectuveDate As String, ByRef Options As PrinterOptions, ByVal MdiParent As Form)

        _DT = AccDt
        _Buyer = Buyer
        _EffectiveDate = EffectuveDate
        _Options = Options


        Dim rpt1 As New rptChequeWeightedMean()
        rpt1.SetDataSource(_DT)

        ' iSortIndex counts the report sort slots filled so far. prevMatched remembers whether the
        ' last column token was found, so a following DESC only changes a field that was actually
        ' set.
        Dim iSortIndex As Integer = 0
        Dim prevMatched As Boolean = False
        If _DT.DefaultView.Sort.Trim <> String.Empty Then
            ' The sort string is uppercased and split on spaces. For example, "[DocDatePer] DESC,
            ' Amount" gives the tokens "[DOCDATEPER]", "DESC," and "AMOUNT".
            Dim sortParts() As String = _DT.DefaultView.Sort.ToUpper.Split(" "c)
            For Each part As String In sortParts
                ' Strips a leading comma, then a leading bracket, then a trailing comma, then a
                ' trailing bracket, so "[X]," ends as "X".
                If part.StartsWith(",") Then part = part.Substring(1)
                If part.StartsWith("[") Then part = part.Substring(1)
                If part.EndsWith(",") Then part = part.Substring(0, part.Length - 1)
                If part.EndsWith("]") Then part = part.Substring(0, part.Length - 1)
                ' The view's DOCDATEPER column is looked up in the report under the name DocDate.
                If part.ToUpper() = "DOCDATEPER" Then part = "DocDate"
                If part = "DESC" Then
                    ' In the example, DocDate fills slot 0 and iSortIndex becomes 1, so DESC sets
                    ' slot 0 to descending.
                    If prevMatched Then rpt1.DataDefinition.SortFields(iSortIndex - 1).SortDirection = SortDirection.DescendingOrder
                Else
                    ' A token with no matching report field leaves iSortIndex unchanged, so the
                    ' next matched column takes the same slot.
                    Dim findF As FieldDefinition = rpt1.Database.Tables(0).Fields(part)
                    prevMatched = findF IsNot Nothing
                    If (findF IsNot Nothing) Then
                        rpt1.DataDefinition.SortFields(iSortIndex).Field = findF
                        iSortIndex += 1
                    End If
                End If
            Next
        End If

        ' If none of the three radio buttons is checked, the report keeps its own selection
        ' formula.
        If _Options.rbPrintAll.IsChecked Then
            rpt1.RecordSelectionFormula = String.Empty
        ElseIf _Options.rbPrintSelected.IsChecked Then
            rpt1.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf _Options.rbPrintUnselected.IsChecked Then
            rpt1.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If
        If Options.cbPrintDate.Checked Then
            Dim PDate As New PersianDate()
            rpt1.SetParameterValue("PrintDate", "زمان چاپ: " & PDate.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            rpt1.SetParameterValue("PrintDate", "")
        End If
        rpt1.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)
        rpt1.SetParameterValue("Buyer", _Buyer)
        rpt1.SetParameterValue("EffectiveDate", _EffectiveDate)
        rpt1.SetParameterValue("UseGray", True)
        ' UseAlternate gets the inverse of the checkbox. When the box is unchecked, the block
        ' below also hides two boxes and whitens the two sum boxes.
        rpt1.SetParameterValue("UseAlternate", Not _Options.cbUseAlternate.Checked)
        rpt1.SetParameterValue("MultiLine", _Options.cbMultiLine.Checked)
        rpt1.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(000)0000000 vendor.example")
        rpt1.SetParameterValue("IsShamsi", SharedData.AppConfig.Company.TarikhShamsi)
        ' Passes 0 decimals when the company is set to NoDecimal and 2 otherwise.
        rpt1.SetParameterValue("RialDecimal", IIf(SharedData.AppConfig.Company.RialDecimal = AccConfigurationValues.CompanyInfo.DecimalShowType.NoDecimal, 0, 2))
        If Not Options.cbUseAlternate.Checked Then
            ' If any named object lookup or cast throws, the remaining box changes are skipped
            ' with no message.
            Try
                rpt1.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                rpt1.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                Dim Box As BoxObject
                Box = rpt1.ReportDefinition.ReportObjects("BoxSumPage")
                Box.FillColor = Color.White
                Box = rpt1.ReportDefinition.ReportObjects("BoxSumEnd")
                Box.FillColor = Color.White
            Catch ex As Exception
            End Try
        End If
        If SharedData.AppConfig.Global.LeftMargin = True Then
            Dim orgMargin As PageMargins = rpt1.PrintOptions.PageMargins
            ' PageMargins takes left, top, right, bottom, so passing the right margin first swaps
            ' the left and right margins.
            Dim newMargin As New PageMargins(orgMargin.rightMargin, orgMargin.topMargin, orgMargin.leftMargin, orgMargin.bottomMargin)
            rpt1.PrintOptions.ApplyPageMargins(newMargin)
        End If

        If _Options.rbPrintOn.IsChecked Then
            rpt1.PrintOptions.PrinterName = CStr(_Options.cbPrinterList.SelectedItem)
            ' Unless a page range is chosen, pages 1 through 10000 are printed.
            Dim PageNoFrom As Integer = 1, PageNoTO As Integer = 10000
            If _Options.rbPageSelected.IsChecked Then
                PageNoFrom = Convert.ToInt32(_Options.txtPageFrom.Value)
                PageNoTO = Convert.ToInt32(_Options.txtPageTo.Value)
            End If
            rpt1.PrintToPrinter(1, False, PageNoFrom, PageNoTO)
            ' No form keeps this report in the direct-print path, so it is closed and disposed
            ' here.
            rpt1.Close()
            rpt1.Dispose()
        Else
            CrystalReportViewer.ReportSource = rpt1
            ' Keeps the viewer's filter the same as the report's record selection.
            CrystalReportViewer.ViewTimeSelectionFormula = rpt1.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If

    End Sub

    Private Sub TheFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the report that ShowReport handed to the viewer.
        CrystalReportViewer.ReportSource.Close()
        CrystalReportViewer.ReportSource.Dispose()
    End Sub


    Private Sub rptCrysAccList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(CrystalReportViewer, "راس گیری")
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CrystalReportViewer.Click
        CrystalReport.SetToolbar(CrystalReportViewer)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' This is the report instance ShowReport put into the viewer, with its parameters and
        ' filter already set.
        Dim rpt1 As ReportClass = CrystalReportViewer.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        Dim objPrinterSettings As PrinterSettings = PrintDialog1.PrinterSettings
        rpt1.PrintOptions.PrinterName = objPrinterSettings.PrinterName

        Dim iFromPage As Integer = objPrinterSettings.FromPage
        Dim iToPage As Integer = objPrinterSettings.ToPage

        Select Case objPrinterSettings.PrintRange

            ' Print All Pages
            Case PrintRange.AllPages
                ' Zero for both bounds asks the Crystal engine for every page. The other ranges
                ' keep the from and to pages chosen in the dialog.
                iFromPage = 0
                iToPage = 0

                ' Print The Current Report Page
            Case PrintRange.CurrentPage
                Exit Select

                ' Print The Current Report Selection
            Case PrintRange.Selection
                Exit Select

                ' Print The Pages That Are Specified
            Case PrintRange.SomePages
                Exit Select
        End Select

        Try
            ' Uses the dialog's copy count and collation. A print failure is shown to the user
            ' instead of escaping the click handler.
            rpt1.PrintToPrinter(objPrinterSettings.Copies, objPrinterSettings.Collate, iFromPage, iToPage)
        Catch ex As Exception
            azExceptionShow.Show(ex, "", "")
        End Try

        objPrinterSettings = Nothing
    End Sub

    Private Sub This_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The viewer is enabled only after the form has been shown.
        CrystalReportViewer.Enabled = True
    End Sub
End Class
