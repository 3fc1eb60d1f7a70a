' Builds a Crystal Reports summary report from a factor summary table, then either sends it
' straight to a printer or shows it in this form's viewer. ShowReport picks a layout, binds the
' table, copies the grid's sort order into the report's sort fields, and sets the record filter,
' parameters and, optionally, margins. When it prints directly, the report is closed and disposed
' at once. Otherwise the report stays as the viewer's source until FormClosed releases it, and
' btnPrint can reprint it through a standard print dialog.
Imports AccWin.AccTools
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports AccWin.AccTools.AccTypes
Imports AccWinData.dsFactor

Public Class FactorSummaryReportPrint : Inherits BaseForm
    Private IsTrucksReport As Boolean = False
    Private _DT As System.Data.DataTable

    Private _Options As PrinterOptions
    Private PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' PrintType 1 picks the factor summary layouts, and any other value picks the address layouts.
    ''' Only the A4 portrait layouts have their paper size and orientation set here; the landscape
    ''' layouts keep their own settings.
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As ViwAccFactorSummaryDataTable, ByRef Options As PrinterOptions, ByVal Type As FactorReportType, ByVal Description As String, ByRef PanelForm As FactorPanel, ByVal PrintType As Integer, ByVal UseValue2 As Boolean)
        _DT = AccDt
        _Options = Options

        Dim Rpt As ReportClass

        If PrintType = 1 Then
            If Options.rbA4Portrait.IsChecked Then
                Rpt = New rptFactorSummaryReportA4
                Rpt.PrintOptions.PaperSize = PaperSize.PaperA4
                Rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                ' The company setting for two units chooses between two landscape summary layouts.
                If SharedData.AppConfig.Factor.Use2Unit Then
                    Rpt = New rptfactorSummaryReportA4Landscape2
                Else
                    Rpt = New rptFactorSummaryReportA4Landscape
                End If
                If Options.rbA3Portrait.IsChecked Then
                Else
                End If
            End If
        Else
            If Options.rbA4Portrait.IsChecked Then
                Rpt = New rptFactorSummaryAddressA4
                Rpt.PrintOptions.PaperSize = PaperSize.PaperA4
                Rpt.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            Else
                Rpt = New rptFactorSummaryAddressA4LandScape
                If Options.rbA3Portrait.IsChecked Then
                Else
                End If
            End If
        End If

        ' The data source is bound before sort fields and parameters are set on the report.
        Rpt.SetDataSource(DirectCast(AccDt, System.Data.DataTable))

        Dim I As Integer = 0
        Dim LastFound As Boolean = False
        If Options.rbSortAsGrid.IsChecked AndAlso AccDt.DefaultView.Sort.Trim() <> String.Empty Then
            Dim Fld As FieldDefinition
            ' The grid sort string is split on spaces and commas and upper-cased, so a DESC token
            ' matches regardless of case. For example, "[DATE] DESC, NUMBER" gives the tokens
            ' "[DATE]", "DESC" and "NUMBER"; an ASC token is passed over.
            Dim Flds = AccDt.DefaultView.Sort.ToUpper.Split(" ,".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            For Each FldStr As String In Flds
                If FldStr = "DESC" Then
                    ' DESC reverses the slot just filled at I - 1.
                    If LastFound Then Rpt.DataDefinition.SortFields(I - 1).SortDirection = SortDirection.DescendingOrder
                ElseIf FldStr <> "ASC" Then
                    ' Brackets are stripped so that "[DATE]" is looked up as DATE in the report's
                    ' first table.
                    If FldStr.StartsWith("[") Then
                        FldStr = FldStr.Substring(1)
                    End If
                    If FldStr.EndsWith("]") Then
                        FldStr = FldStr.Substring(0, FldStr.Length - 1)
                    End If
                    Fld = Rpt.Database.Tables(0).Fields(FldStr)
                    LastFound = Not (Fld Is Nothing)
                    If Not (Fld Is Nothing) Then
                        Rpt.DataDefinition.SortFields(I).Field = Fld
                        I += 1
                    End If
                End If
            Next

        End If

        ' If none of the three options is checked, the report keeps its own selection formula.
        If Options.rbPrintAll.IsChecked Then
            Rpt.RecordSelectionFormula = String.Empty
        ElseIf Options.rbPrintSelected.IsChecked Then
            Rpt.RecordSelectionFormula = "{ViwAccFactorFactorDetail.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            Rpt.RecordSelectionFormula = "not {ViwAccFactorFactorDetail.Selected}"
        End If


        ' The print date is formatted using the company's calendar and century settings. When
        ' unchecked, an empty string is passed so the parameter still gets a value.
        If Options.cbPrintDate.Checked Then ' az libarary khodam estefade mikonam
            Dim P As New DorraTia.PersianDate
            Rpt.SetParameterValue("PrintDate", "زمان چاپ: " & P.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            Rpt.SetParameterValue("PrintDate", "")
        End If

        Rpt.SetParameterValue("Title", Title)
        Rpt.SetParameterValue("CoTitle", SharedData.AppConfig.Company.Title)
        Rpt.SetParameterValue("Type", Type)
        ' The date range comes from the panel's date boxes, formatted with "/" according to the
        ' same company date settings.
        Rpt.SetParameterValue("DateFrom", PanelForm.txtDateFrom.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Rpt.SetParameterValue("DateTo", PanelForm.txtDateTo.DateValue.Value(SharedData.AppConfig.Company.TarikhShamsi, False, Not SharedData.AppConfig.Company.TarikhBaGharn, "/"))
        Rpt.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(0000)0000000 vendor.example")

        ' Nothing is replaced with an empty string before being passed as a parameter.
        If Description Is Nothing Then Description = String.Empty
        Rpt.SetParameterValue("Description", Description)
        Rpt.SetParameterValue("UseValue2", UseValue2)

        ' The left and right margins are swapped: for example, left 0.5 and right 1 become left 1
        ' and right 0.5, while top and bottom stay unchanged.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim P As PageMargins

            With Rpt.PrintOptions.PageMargins
                P = New PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin)
            End With
            Rpt.PrintOptions.ApplyPageMargins(P)
        End If

        ' Direct printing prints one uncollated copy. The default range of 1 to 10000 covers the
        ' whole report unless specific pages are selected.
        If Options.rbPrintOn.IsChecked Then
            Rpt.PrintOptions.PrinterName = CStr(Options.cbPrinterList.SelectedItem)
            Dim PageFrom As Integer = 1
            Dim PageTo As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                PageFrom = Convert.ToInt32(Options.txtPageFrom.Value)
                PageTo = Convert.ToInt32(Options.txtPageTo.Value)
            End If
            Try
                Rpt.PrintToPrinter(1, False, PageFrom, PageTo)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            Finally
                ' The report is released whether printing succeeded or failed, and the form is
                ' never shown on this path.
                Rpt.Close()
                Rpt.Dispose()
            End Try
        Else
            ' The selection formula is also handed to the viewer so that the preview shows the
            ' same records the report would print.
            Me.CrystalReportViewer2.ReportSource = Rpt
            Me.CrystalReportViewer2.ViewTimeSelectionFormula = Rpt.RecordSelectionFormula
            Me.Show()
        End If

    End Sub

    ''' <summary>
    ''' Releases the report left in the viewer by ShowReport's preview path.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CrystalReportViewer2.ReportSource.Close()
        Me.CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the help page and viewer defaults, then opens maximized.
    ''' </summary>
    Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(CrystalReportViewer2, "")
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The viewer toolbar is reapplied on every click in the viewer.
    ''' </summary>
    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        CrystalReport.SetToolbar(Me.CrystalReportViewer2)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reprints the report held by the viewer, using the printer, copies and collation chosen in
    ''' the dialog.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim Report As ReportClass
        Report = CType(CrystalReportViewer2.ReportSource, ReportClass)


        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            With PrintDialog1.PrinterSettings

                Report.PrintOptions.PrinterName = .PrinterName


                Dim PageFrom As Integer = .FromPage
                Dim PageTo As Integer = .ToPage

                ' All pages maps to 0 to 0, which PrintToPrinter takes as the whole report. Other
                ' ranges keep the dialog's FromPage and ToPage as entered.
                Select Case .PrintRange
                    Case Drawing.Printing.PrintRange.AllPages
                        PageFrom = 0
                        PageTo = 0

                    Case Drawing.Printing.PrintRange.CurrentPage
                    Case Drawing.Printing.PrintRange.Selection
                    Case Drawing.Printing.PrintRange.SomePages
                End Select

                ' Errors are shown to the user. The report is not disposed here because the viewer
                ' still holds it.
                Try
                    Report.PrintToPrinter(.Copies, .Collate, PageFrom, PageTo)


                Catch ex As Exception
                    DorraTia.azExceptionShow.Show(ex, "", "")
                End Try
            End With
        End If

    End Sub

End Class
