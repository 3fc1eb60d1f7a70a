''' <summary>
''' Builds a person list (phone book) Crystal report from a person-info table, then either sends it
''' straight to a printer or shows it in this form's viewer. ShowReport does all the setup from the
''' PrinterOptions dialog. It picks a portrait or landscape layout, maps the grid's sort order onto
''' the report's sort fields, sets the record filter, and passes title, company, date, font and
''' banner parameters. In preview mode the viewer holds the report until the form closes, and then
''' the closed handler closes and disposes it. In print mode ShowReport disposes the report itself.
''' The Print button reprints the previewed report through a standard print dialog.
''' </summary>
Public Class PhoneBookPrint

    ''' <summary>
    ''' Kept as a field so the dialog's choices, such as the last printer and page range, carry over
    ''' between Print clicks.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog
    Public Sub ShowReport(ByVal Title As String, ByVal dt As AccWinData.dsReports2.ViwAccPersonInfoDataTable, ByRef Options As PrinterOptions, ByVal MdiParent As Form)
        Dim CurrentReport As CrystalDecisions.CrystalReports.Engine.ReportClass
        ' Only the portrait option gets the portrait layout; every other choice, A4 landscape
        ' included, gets the landscape layout.
        If Options.rbA4Portrait.IsChecked Then
            CurrentReport = New rptPhoneBook2
        Else
            CurrentReport = New rptPhoneBookLandscape
            If Options.rbA4Landscape.IsChecked Then
            Else
            End If
        End If

        CurrentReport.SetDataSource(dt)
        Dim SortIndex As Integer = 0
        Dim PrevMatched As Boolean = False
        Dim SortFieldArr As String()
        ' A sort string such as "[Name] ASC, [Tel] DESC" is uppercased and split on spaces into
        ' "[NAME]", "ASC,", "[TEL]" and "DESC". With the option off or no grid sort, the report
        ' sorts by Title alone.
        If Options.rbSortAsGrid.IsChecked AndAlso dt.DefaultView.Sort.Trim <> String.Empty Then
            SortFieldArr = dt.DefaultView.Sort.ToUpper.Split(" "c)
        Else
            SortFieldArr = "Title".Split(" "c)
        End If

        For Each fld As String In SortFieldArr
            ' Strips one leading comma or bracket and one trailing comma or bracket, so "[NAME]"
            ' becomes NAME and "ASC," becomes ASC.
            If fld.StartsWith(",") Then fld = fld.Substring(1)
            If fld.StartsWith("[") Then fld = fld.Substring(1)
            If fld.EndsWith(",") Then fld = fld.Substring(0, fld.Length - 1)
            If fld.EndsWith("]") Then fld = fld.Substring(0, fld.Length - 1)
            ' DESC flips only the sort field assigned for the token just before it. If that token
            ' matched no report field, DESC is ignored, so it cannot touch an earlier field.
            If fld = "DESC" Then
                If PrevMatched Then CurrentReport.DataDefinition.SortFields(SortIndex - 1).SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
            Else
                Dim fld1 As CrystalDecisions.CrystalReports.Engine.FieldDefinition
                ' Tokens such as ASC are looked up like field names. Only a match takes the next
                ' sort slot, so SortIndex counts the assigned sort fields. Assignment writes into
                ' existing SortFields entries, so the report must define at least as many sort
                ' fields as matched columns.
                fld1 = CurrentReport.Database.Tables(0).Fields(fld)
                PrevMatched = fld1 IsNot Nothing
                If fld1 IsNot Nothing Then
                    CurrentReport.DataDefinition.SortFields(SortIndex).Field = fld1
                    SortIndex += 1
                End If
            End If
        Next

        ' Sort fields from the number of assigned fields upward are disposed. The loop does nothing
        ' when the report has no more sort fields than were assigned.
        For I As Integer = SortIndex To CurrentReport.DataDefinition.SortFields.Count - 1
            CurrentReport.DataDefinition.SortFields(I).Dispose()
        Next

        ' If none of the three options is checked, the formula defined in the report is left
        ' unchanged. The selected and unselected choices filter on the report's Selected field.
        If Options.rbPrintAll.IsChecked Then
            CurrentReport.RecordSelectionFormula = ""
        ElseIf Options.rbPrintSelected.IsChecked Then
            CurrentReport.RecordSelectionFormula = "{AccBalanceReport.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            CurrentReport.RecordSelectionFormula = "not {AccBalanceReport.Selected}"
        End If

        If Options.cbPrintDate.Checked Then
            ' The print-time text is built from the company's date settings. When the option is
            ' off, the parameter is still set, to an empty string.
            Dim PD As New DorraTia.PersianDate
            CurrentReport.SetParameterValue("PrintDate", "زمان چاپ: " & PD.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            CurrentReport.SetParameterValue("PrintDate", "")
        End If

        CurrentReport.SetParameterValue("Title", Title)
        CurrentReport.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)

        ' Each font group sends a name, a size and a style of 1 for bold or 0 otherwise; italic
        ' and other styles are not passed.
        CurrentReport.SetParameterValue("NumFontName", AccToolsSettings.FontOfNumbersInReports.Name)
        If AccToolsSettings.FontOfNumbersInReports.Bold Then
            CurrentReport.SetParameterValue("NumFontStyle", 1)
        Else
            CurrentReport.SetParameterValue("NumFontStyle", 0)
        End If
        CurrentReport.SetParameterValue("NumFontSize", AccToolsSettings.FontOfNumbersInReports.Size)

        CurrentReport.SetParameterValue("TextFontName", AccToolsSettings.FontOfTextsInReports.Name)
        If AccToolsSettings.FontOfTextsInReports.Bold Then
            CurrentReport.SetParameterValue("TextFontStyle", 1)
        Else
            CurrentReport.SetParameterValue("TextFontStyle", 0)
        End If
        CurrentReport.SetParameterValue("TextFontSize", AccToolsSettings.FontOfTextsInReports.Size)

        CurrentReport.SetParameterValue("MainTitleFontName", AccToolsSettings.FontOfMainTitleInReports.Name)
        If AccToolsSettings.FontOfMainTitleInReports.Bold Then
            CurrentReport.SetParameterValue("MainTitleFontStyle", 1)
        Else
            CurrentReport.SetParameterValue("MainTitleFontStyle", 0)
        End If
        CurrentReport.SetParameterValue("MainTitleFontSize", AccToolsSettings.FontOfMainTitleInReports.Size)

        CurrentReport.SetParameterValue("CoNameFontName", AccToolsSettings.FontOfCoNameInReports.Name)
        If AccToolsSettings.FontOfCoNameInReports.Bold Then
            CurrentReport.SetParameterValue("CoNameFontStyle", 1)
        Else
            CurrentReport.SetParameterValue("CoNameFontStyle", 0)
        End If
        CurrentReport.SetParameterValue("CoNameFontSize", AccToolsSettings.FontOfCoNameInReports.Size)

        CurrentReport.SetParameterValue("TitleFontName", AccToolsSettings.FontOfTitlesInReports.Name)
        If AccToolsSettings.FontOfTitlesInReports.Bold Then
            CurrentReport.SetParameterValue("TitleFontStyle", 1)
        Else
            CurrentReport.SetParameterValue("TitleFontStyle", 0)
        End If
        CurrentReport.SetParameterValue("TitleFontSize", AccToolsSettings.FontOfTitlesInReports.Size)
        ' UseAlternate receives the opposite of the checkbox, so it is true when the box is
        ' unchecked.
        CurrentReport.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        ' The banner text depends on a value read from the registry; only an exact match selects
        ' the first text.
        If Common.GetRegistery("AWMM") = "GARBEFEN" Then
            CurrentReport.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(000)0000000")
        Else
            CurrentReport.SetParameterValue("Banner", "سیستم مكانیزه مالی آزمون Tel:(000)0000001 accounting.example")
        End If
        CurrentReport.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)

        ' With the checkbox unchecked, the title and previous-sum boxes are hidden and the sum
        ' boxes are filled white. Any failure, such as a layout lacking one of these named
        ' objects, is swallowed so later steps still run, and the steps before the failing one
        ' keep their effect.
        If Not Options.cbUseAlternate.Checked Then
            Try
                CurrentReport.ReportDefinition.ReportObjects("BoxTitle").ObjectFormat.EnableSuppress = True
                CurrentReport.ReportDefinition.ReportObjects("BoxPrevSum").ObjectFormat.EnableSuppress = True
                CType(CurrentReport.ReportDefinition.ReportObjects("BoxSumPage"), CrystalDecisions.CrystalReports.Engine.BoxObject).FillColor = Color.White
                CType(CurrentReport.ReportDefinition.ReportObjects("BoxSumEnd"), CrystalDecisions.CrystalReports.Engine.BoxObject).FillColor = Color.White
            Catch ex As Exception
            End Try
        End If

        ' PageMargins takes left, top, right, bottom, so passing the right margin first mirrors
        ' the page horizontally: left 500 and right 300 become left 300 and right 500.
        If SharedData.AppConfig.Global.LeftMargin Then
            With CurrentReport.PrintOptions.PageMargins
                CurrentReport.PrintOptions.ApplyPageMargins(
                  New CrystalDecisions.Shared.PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin))
            End With
        End If

        ' Direct printing prints one uncollated copy, pages 1 to 10000 by default, then closes and
        ' disposes the report because nothing else holds it. Preview instead hands the report to
        ' the viewer, and TheFormClosed releases it.
        If Options.rbPrintOn.IsChecked Then
            CurrentReport.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem
            Dim PageFrom As Integer = 1, PageTo As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                PageFrom = Options.txtPageFrom.Value
                PageTo = Options.txtPageTo.Value
            End If

            CurrentReport.PrintToPrinter(1, False, PageFrom, PageTo)
            CurrentReport.Close()
            CurrentReport.Dispose()
        Else
            Me.CrystalReportViewer2.ReportSource = CurrentReport
            ' The viewer gets the same record filter as the report.
            Me.CrystalReportViewer2.ViewTimeSelectionFormula = CurrentReport.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Closes and disposes the report handed over in preview mode; the null checks skip this when
    ''' no report was attached.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyClass.FormClosed
        If Me.CrystalReportViewer2 IsNot Nothing AndAlso Me.CrystalReportViewer2.ReportSource IsNot Nothing Then
            Me.CrystalReportViewer2.ReportSource.Close()
            Me.CrystalReportViewer2.ReportSource.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Sets the help page, prepares the viewer with the phone book caption and opens the form
    ''' maximized.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(Me.CrystalReportViewer2, "دفترتلفن")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' Each click on the viewer reapplies the shared toolbar setup.
    ''' </summary>
    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        CrystalReport.SetToolbar(Me.CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Works on the report currently previewed, which ShowReport set as the viewer's
        ' ReportSource.
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportClass = Me.CrystalReportViewer2.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim S As Printing.PrinterSettings = PrintDialog1.PrinterSettings
            Report.PrintOptions.PrinterName = S.PrinterName
            Dim CopyTo, CopyFrom As Integer
            CopyFrom = S.FromPage
            CopyTo = S.ToPage
            ' For all pages both bounds are zeroed, unlike ShowReport's 1 to 10000 range. For some
            ' pages the dialog's From and To are kept. Current page and selection are disabled
            ' above, so their cases also keep the dialog values.
            Select Case S.PrintRange
                Case Printing.PrintRange.AllPages
                    CopyFrom = 0
                    CopyTo = 0
                Case Printing.PrintRange.CurrentPage
                Case Printing.PrintRange.Selection
                Case Printing.PrintRange.SomePages
            End Select
            ' Print errors go to the shared exception display instead of propagating, so the
            ' preview form stays open.
            Try
                Report.PrintToPrinter(S.Copies, S.Collate, CopyFrom, CopyTo)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
            S = Nothing
        End If
    End Sub

End Class
