' Builds a Crystal Reports report of invoice detail rows from a data table, then prints it
' straight to a printer or shows it in this form's viewer. ShowReport picks the layout and paper
' from the printer options, copies the grid's sort into the report's sort fields, and sets the
' record selection and parameters before choosing the output. In preview, the viewer holds the
' report: the Print button reprints it through a PrintDialog, and closing the form closes and
' disposes it. ShowReport must therefore set the viewer's report source before the form closes or
' Print is used.
Imports AccWin.AccTools.SharedData
Imports AccWin.AccTools
Imports AccWinData
Imports System.Drawing.Printing
Imports DorraTia

Public Class FactorReportPrint
    Dim IsTrucksReport As Boolean = False
    Private _DT As DataTable
    Private _Options As PrinterOptions
    Dim PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' Builds a new report on each call from the Options controls. An empty OrderName or PersonName
    ''' becomes a fixed placeholder label, and a Nothing Description becomes an empty string, so
    ''' every report parameter receives a value.
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As dsFactor.ViwAccFactorFactorDetailDataTable,
                          ByRef Options As PrinterOptions,
                          ByVal Type As AccTypes.FactorReportType,
                          ByVal Description As String,
                          ByVal OrderName As String,
                          ByVal PersonName As String,
                          ByVal UseValue2 As Boolean)
        _DT = AccDt
        _Options = Options

        Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportClass
        ' A4 portrait uses the portrait layout. Any other choice uses a landscape layout, the
        ' two-unit variant when the factor config enables it, printed on A3 portrait if chosen and
        ' otherwise on A4 landscape.
        If Options.rbA4Portrait.IsChecked Then
            cryRpt = New AccReports.rptFactorReport
            cryRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
        Else
            If AppConfig.Factor.Use2Unit Then
                cryRpt = New AccReports.rptFactorReportLandsscape2
            Else
                cryRpt = New AccReports.rptFactorReportLandsscape
            End If
            If Options.rbA3Portrait.IsChecked Then
                cryRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA3
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Portrait
            Else
                cryRpt.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
                cryRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            End If
        End If
        cryRpt.SetDataSource(AccDt)
        ' False keeps the report's page size tied to the printer's paper size.
        cryRpt.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        Dim i As Integer = 0
        ' Maps the DataView sort string onto report sort fields. Example: "[Date] DESC, Code"
        ' upper-cases and splits into DATE, DESC and CODE. DATE fills sort field 0, DESC makes
        ' field 0 descending, and CODE fills field 1. A name with no matching field adds nothing,
        ' and lastAdded keeps a following DESC from changing the earlier field.
        If Options.rbSortAsGrid.IsChecked AndAlso AccDt.DefaultView.Sort.Trim <> String.Empty Then
            Dim sorts As String() = AccDt.DefaultView.Sort.ToUpper.Split(" ,".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
            Dim aField As CrystalDecisions.CrystalReports.Engine.FieldDefinition
            Dim lastAdded As Boolean = False
            For Each sSort As String In sorts
                If sSort = "DESC" Then
                    If lastAdded Then cryRpt.DataDefinition.SortFields(i - 1).SortDirection = CrystalDecisions.[Shared].SortDirection.DescendingOrder
                ElseIf sSort <> "ASC" Then
                    lastAdded = False
                    If sSort.StartsWith("[") Then sSort = sSort.Substring(1)
                    If sSort.EndsWith("]") Then sSort = sSort.Substring(0, sSort.Length - 1)
                    aField = cryRpt.Database.Tables(0).Fields.Item(sSort)
                    If aField IsNot Nothing Then
                        ' SortFields(i) indexes sort fields already defined in the layout, so the
                        ' layout needs at least as many as the grid sort names that match.
                        cryRpt.DataDefinition.SortFields(i).Field = aField
                        i = i + 1
                        lastAdded = True
                    End If
                End If
            Next sSort
        End If

        ' Selection rests on the table's Selected column. If none of the three options is checked,
        ' the layout's own formula stays in place.
        If Options.rbPrintAll.IsChecked Then
            cryRpt.RecordSelectionFormula = String.Empty
        ElseIf Options.rbPrintSelected.IsChecked Then
            cryRpt.RecordSelectionFormula = "{ViwAccFactorFactorDetail.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            cryRpt.RecordSelectionFormula = "not {ViwAccFactorFactorDetail.Selected}"
        End If
        ' The print-date text comes from PersianDate, formatted by two company date settings.
        If Options.cbPrintDate.Checked Then
            Dim objDate As New PersianDate
            cryRpt.SetParameterValue("PrintDate", "زمان چاپ: " & objDate.GetLongDateTime(3, Not AppConfig.Company.TarikhBaGharn, True, AppConfig.Company.TarikhShamsi))
        Else
            cryRpt.SetParameterValue("PrintDate", "")
        End If

        cryRpt.SetParameterValue("Title", Title)
        cryRpt.SetParameterValue("CoTitle", AppConfig.Company.Title)
        cryRpt.SetParameterValue("Type", Type)
        If OrderName.Trim.Length = 0 Then OrderName = "«همه كالاها»"
        cryRpt.SetParameterValue("OrderName", OrderName)
        If PersonName.Trim.Length = 0 Then PersonName = "«همه خریداران»"
        cryRpt.SetParameterValue("PersonName", PersonName)
        cryRpt.SetParameterValue("Banner", "سیستم مكانیزه مالی نمونه Tel:(000)0000000 vendor.example")
        If Description Is Nothing Then Description = String.Empty
        cryRpt.SetParameterValue("Description", Description)
        cryRpt.SetParameterValue("UseValue2", UseValue2)

        ' Swaps the left and right margins: the new PageMargins takes the current right margin as
        ' its left and the current left as its right.
        If AppConfig.Global.LeftMargin Then
            Dim m As CrystalDecisions.Shared.PageMargins
            With cryRpt.PrintOptions.PageMargins
                m = New CrystalDecisions.Shared.PageMargins(.rightMargin, .topMargin, .leftMargin, .bottomMargin)
            End With
            cryRpt.PrintOptions.ApplyPageMargins(m)
        End If

        ' Direct printing covers pages 1 to 10000 unless a page range is chosen. Finally closes
        ' and disposes the report whether printing succeeds or fails, so this path leaves nothing
        ' for the form to release.
        If Options.rbPrintOn.IsChecked Then
            cryRpt.PrintOptions.PrinterName = CStr(Options.cbPrinterList.SelectedItem)
            Dim start As Integer = 1
            Dim [end] As Integer = 10000
            If Options.rbPageSelected.IsChecked Then
                start = CInt(Options.txtPageFrom.Value)
                [end] = CInt(Options.txtPageTo.Value)
            End If
            Try
                cryRpt.PrintToPrinter(1, False, start, [end])
            Catch ex As Exception
                azExceptionShow.Show(ex, "", "")
            Finally
                cryRpt.Close()
                cryRpt.Dispose()
            End Try
        Else
            ' The viewer takes ownership of the report, with the same selection formula applied at
            ' view time. Show is modeless, so the report lives until FormClosed.
            CrystalReportViewer2.ReportSource = cryRpt
            CrystalReportViewer2.ViewTimeSelectionFormula = cryRpt.RecordSelectionFormula
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Releases the report that ShowReport handed to the viewer; this assumes ShowReport set a
    ''' report source.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub


	Private Sub rptCrysAccList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		SetHelpFile("Report\PrintPreview.htm")
		CrystalReport.SetReport(CrystalReportViewer2, "")
		Me.WindowState = FormWindowState.Maximized
	End Sub
	Private Sub CrystalReportViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
		CrystalReport.SetToolbar(CrystalReportViewer2)
	End Sub
	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub
	''' <summary>
	''' Reprints the previewed report with the printer, copies and collation chosen in the dialog.
	''' For AllPages both page bounds become 0 so the whole report prints. SomePages keeps the
	''' dialog's From and To pages. The other ranges are disabled on the dialog and keep its values.
	''' </summary>
	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportClass = CType(CrystalReportViewer2.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportClass)
		PrintDialog1.AllowCurrentPage = False
		PrintDialog1.AllowPrintToFile = False
		PrintDialog1.AllowSelection = False
		PrintDialog1.AllowSomePages = True
		PrintDialog1.UseEXDialog = True
		If PrintDialog1.ShowDialog() = DialogResult.OK Then
			With PrintDialog1.PrinterSettings
				cryRpt.PrintOptions.PrinterName = .PrinterName
				Dim StartPage As Integer = .FromPage
				Dim EndPage As Integer = .ToPage
				Select Case .PrintRange
					Case Drawing.Printing.PrintRange.AllPages
						StartPage = 0
						EndPage = 0
					Case Drawing.Printing.PrintRange.CurrentPage
					Case Drawing.Printing.PrintRange.Selection
					Case Drawing.Printing.PrintRange.SomePages
				End Select
				Try
					cryRpt.PrintToPrinter(.Copies, .Collate, StartPage, EndPage)
				Catch ex As Exception
					azExceptionShow.Show(ex, "", "")
				End Try
			End With
		End If
	End Sub
	Private Sub FactorPrint_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
		CrystalReportViewer2.Enabled = True
	End Sub
End Class
