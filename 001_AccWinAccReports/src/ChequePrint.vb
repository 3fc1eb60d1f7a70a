' Previews or prints a cheque listing as a Crystal report built from a cheque report data table. A
' caller fills the table and calls ShowReport, which stores its arguments in fields and maps the
' table view's sort onto the report's sort fields. It then sets the record filter and parameters
' from the printer options. Finally it either prints directly and releases the report, or puts the
' report in the viewer and shows this form. From the preview, the print button reprints the
' viewer's report through a print dialog, and closing the form closes and disposes that report.
Imports AccData
Imports AccWinData
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Public Class ChequePrint
    Inherits AccTools.BaseForm


#Region " Private Variables "
    ''' <summary>
    ''' These fields hold copies of the ShowReport arguments, and the report is built from these
    ''' copies in the same call.
    ''' </summary>
    Dim _DT As dsReports.AccChequeReportDataTable
    Dim _Title As String
    Dim _FromLabel As String
    Dim _ToLabel As String
    Dim _AccTitle As String
    Dim _AccCode As String

    Dim _Options As AccTools.PrinterOptions
    Dim _UseGray As Boolean

#End Region


#Region " Public Sub : ShowReport "

    ''' <summary>
    ''' Options is read but never reassigned, so ByRef has no effect on the caller. Options must
    ''' already carry its radio buttons, check boxes and printer list, because every branch below
    ''' reads them.
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, _
                                ByVal AccDt As dsReports.AccChequeReportDataTable, _
                                ByVal FromLabel As String, _
                                ByVal ToLabel As String, _
                                ByVal AccTitle As String, _
                                ByVal AccCode As String, _
                                ByRef Options As AccTools.PrinterOptions, _
                                ByVal UseGray As Boolean)
        _DT = AccDt
        _Title = Title
        _FromLabel = FromLabel
        _ToLabel = ToLabel
        _AccTitle = AccTitle
        _AccCode = AccCode
        _Options = Options
        _UseGray = UseGray

        Dim rpt As New rptChequeProtrait

        rpt.SetDataSource(_DT)
        ' Sort Report:
        Dim i As Integer = 0
        Dim PrevMatched As Boolean = False
        Try
            ' For example, a view sort of "DocDatePer DESC, [Amount]" becomes the tokens
            ' DOCDATEPER, DESC, and AMOUNT once brackets and commas are trimmed. The first token
            ' sets sort slot 0 to DocDate, DESC makes slot 0 descending, and AMOUNT fills slot 1
            ' if the report has such a field.
            If _DT.DefaultView.Sort.Trim <> String.Empty Then
                Dim SortFld() As String = _DT.DefaultView.Sort.ToUpper.Split(" ")
                For Each S As String In SortFld
                    If S.StartsWith(",") Then S = S.Substring(1)
                    If S.StartsWith("[") Then S = S.Substring(1)
                    If S.EndsWith(",") Then S = S.Substring(0, S.Length - 1)
                    If S.EndsWith("]") Then S = S.Substring(0, S.Length - 1)

                    ' The view column DOCDATEPER is sorted by the report field DocDate, since the
                    ' lookup below uses the report's own field names.
                    If S.ToUpper = "DOCDATEPER" Then
                        S = "DocDate"
                    End If

                    ' DESC only affects the last matched field. After an unmatched name,
                    ' PrevMatched is False, so a following DESC is ignored.
                    If S = "DESC" Then
                        If PrevMatched Then rpt.DataDefinition.SortFields.Item(i - 1).SortDirection = SortDirection.DescendingOrder
                    Else
                        Dim F As FieldDefinition = rpt.Database.Tables(0).Fields(S)
                        PrevMatched = F IsNot Nothing
                        If Not F Is Nothing Then
                            ' This writes into the report's existing sort-field slots by index
                            ' rather than adding new ones, and i counts only the fields that
                            ' matched.
                            rpt.DataDefinition.SortFields.Item(i).Field = F
                            i = i + 1
                        End If
                    End If


                Next
            End If
        Catch ex As Exception
            ' A failure here is shown to the user, and building the report then continues with
            ' whatever sort was already applied.
            DorraTia.azExceptionShow.Show(ex, "توجه", "خطاي پيش بيني نشده در چاپ:" & ex.Message)
        End Try

        ' Sending Parameters:
        If _Options.rbPrintAll.IsChecked Then
            rpt.RecordSelectionFormula = String.Empty

        ElseIf _Options.rbPrintSelected.IsChecked Then
            rpt.RecordSelectionFormula = "{AccBalanceReport.Selected}"

        ElseIf _Options.rbPrintUnselected.IsChecked Then
            rpt.RecordSelectionFormula = "not {AccBalanceReport.Selected}"

        End If

        ' The print time text follows the company settings for showing the century and for using
        ' the solar calendar.
        If Options.cbPrintDate.Checked Then
            Dim sdf As New DorraTia.PersianDate
            rpt.SetParameterValue("PrintDate", "زمان چاپ: " & sdf.GetLongDateTime(3, Not AccTools.SharedData.AppConfig.Company.TarikhBaGharn, True, AccTools.SharedData.AppConfig.Company.TarikhShamsi))
        Else
            rpt.SetParameterValue("PrintDate", "")
        End If

        rpt.SetParameterValue("Title", _Title)
        rpt.SetParameterValue("CoName", AccTools.SharedData.AppConfig.Company.Title)
        ' Both sum parameters are always sent as zero.
        rpt.SetParameterValue("SumDebit", 0)
        rpt.SetParameterValue("SumCredit", 0)
        rpt.SetParameterValue("FromLabel", _FromLabel)
        rpt.SetParameterValue("ToLabel", _ToLabel)
        rpt.SetParameterValue("AccTitle", _AccTitle)
        rpt.SetParameterValue("AccCode", _AccCode)
        rpt.SetParameterValue("UseGray", _UseGray)
        ' The report receives the inverse of the alternate check box.
        rpt.SetParameterValue("UseAlternate", Not _Options.cbUseAlternate.Checked)
        rpt.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)

        ' Holding Shift while this runs leaves the banner parameter empty.
        If Not My.Computer.Keyboard.ShiftKeyDown Then
            rpt.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 www.vendor.example")
        Else
            rpt.SetParameterValue("Banner", String.Empty)
        End If

        ' Each configured report font is converted to a string by Font2Str4Print before being
        ' passed as a parameter.
        rpt.SetParameterValue("NumFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfNumbersInReports))
        rpt.SetParameterValue("TextFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfTextsInReports))
        rpt.SetParameterValue("MainTitleFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfMainTitleInReports))
        rpt.SetParameterValue("CoNameFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfCoNameInReports))
        rpt.SetParameterValue("TitleFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfTitlesInReports))
        rpt.SetParameterValue("SumFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfSumsInReports))
        rpt.SetParameterValue("SignFont", AccTools.AccConfigurationValues.Font2Str4Print(AccTools.AccToolsSettings.FontOfSignsInReports))

        rpt.SetParameterValue("IsShamsi", AccTools.SharedData.AppConfig.Company.TarikhShamsi)

        ' Without the alternate option, the title and previous-sum boxes are hidden and the sum
        ' boxes are filled white. A missing object raises an exception that is swallowed, so the
        ' report still shows.
        If Not Options.cbUseAlternate.Checked Then
            Try
                rpt.ReportDefinition.ReportObjects.Item("BoxTitle").ObjectFormat.EnableSuppress = True
                rpt.ReportDefinition.ReportObjects.Item("BoxPrevSum").ObjectFormat.EnableSuppress = True

                Dim Box As BoxObject
                Box = CType(rpt.ReportDefinition.ReportObjects.Item("BoxSumPage"), BoxObject)
                Box.FillColor = System.Drawing.Color.White

                Box = CType(rpt.ReportDefinition.ReportObjects.Item("BoxSumEnd"), BoxObject)
                Box.FillColor = System.Drawing.Color.White

            Catch ex As Exception

            End Try
        End If
        ' This mirrors the page horizontally by swapping the left and right margins. For example,
        ' left 200 and right 500 become left 500 and right 200, while top and bottom are
        ' unchanged.
        If AccTools.SharedData.AppConfig.Global.LeftMargin Then
            Dim Margin As New CrystalDecisions.Shared.PageMargins
            With rpt.PrintOptions.PageMargins
                Margin = New CrystalDecisions.Shared.PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin)
            End With
            rpt.PrintOptions.ApplyPageMargins(Margin)
        End If

        If _Options.rbPrintOn.IsChecked Then
            rpt.PrintOptions.PrinterName = _Options.cbPrinterList.SelectedItem
            ' Without a selected page range, pages 1 to 10000 are printed.
            Dim FromPage As Integer = 1, ToPage As Integer = 10000
            If _Options.rbPageSelected.IsChecked Then
                FromPage = _Options.txtPageFrom.Value
                ToPage = _Options.txtPageTo.Value

            End If


            ' The report is closed and disposed even if printing fails, and the exception still
            ' reaches the caller because there is no Catch.
            Try
                rpt.PrintToPrinter(1, False, FromPage, ToPage)
            Finally
                rpt.Close()
                rpt.Dispose()
            End Try
        Else
            ' The viewer applies the same record filter that the report carries.
            Me.CrystalReportViewer.ReportSource = rpt
            Me.CrystalReportViewer.ViewTimeSelectionFormula = rpt.RecordSelectionFormula
            Me.MdiParent = Me.MdiParent
            Me.Show()
        End If
        ' This runs on both paths, including after a direct print where the form was never shown.
        Me.WindowState = FormWindowState.Maximized

    End Sub



#End Region

    ''' <summary>
    ''' This releases the report that ShowReport placed in the viewer, or that the viewer otherwise
    ''' holds, when the form closes.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CrystalReportViewer.ReportSource.Close()
        Me.CrystalReportViewer.ReportSource.Dispose()
    End Sub

    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AccTools.SharedData.SetHelpFile("Report\PrintPreview.htm")
        ' The viewer is set up with the fixed window title for receivable and payable documents.
        AccTools.CrystalReport.SetReport(Me.CrystalReportViewer, "اسناد دریافتنی / پردختنی")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CrystalReportViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer.Click
        ' Every click on the viewer applies the toolbar setup again.
        AccTools.CrystalReport.SetToolbar(Me.CrystalReportViewer)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog is kept as a field, so the choices made in one print remain in the dialog the
    ''' next time it opens.
    ''' </summary>
    Dim PrintDialog1 As New PrintDialog
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' This reprints the report currently loaded in the viewer rather than rebuilding it.
        Dim rpt As ReportClass = CrystalReportViewer.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim Setting As PrinterSettings = PrintDialog1.PrinterSettings
            rpt.PrintOptions.PrinterName = Setting.PrinterName
            Dim fromP As Integer = Setting.FromPage
            Dim toP As Integer = Setting.ToPage

            ' For all pages, 0 is passed for both bounds. For a page range, the dialog's From and
            ' To pages pass through unchanged, and the other cases cannot arise because the dialog
            ' disables them.
            Select Case Setting.PrintRange
                Case PrintRange.AllPages
                    fromP = 0
                    toP = 0

                Case PrintRange.CurrentPage

                Case PrintRange.Selection

                Case PrintRange.SomePages


            End Select
            Try
                ' The copy count and collation come from the dialog, and a print error is shown to
                ' the user instead of closing the form.
                rpt.PrintToPrinter(Setting.Copies, Setting.Collate, fromP, toP)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "توجه", "خطاي پيش بيني نشده در چاپ:" & ex.Message)
            End Try
            Setting = Nothing
        End If
    End Sub


End Class
