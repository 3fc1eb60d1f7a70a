' Builds and shows or prints a sell-factor report from a caller-supplied DataTable. ShowReport
' picks a report class from the detail flag, the report type and the company's truck display
' settings. It then applies the paper size, the grid sort order, the record selection and the
' parameters, and either prints directly or shows the report in this form's viewer. Both the
' direct path and btnPrint_Click for FactorTrucksse call SetPrintStatus after printing, which
' marks the printed rows. SetPrintStatus relies on _DT and _Options, which ShowReport stores, so
' ShowReport must run first.
Imports AccWin.AccTools
Imports AccWin.AccTools.AccTypes
Imports System.Drawing.Printing
Imports AccWinData.dsReports2
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DorraTia

Public Class SellFactorPrint

    ''' <summary>
    ''' Remembers the report type so btnPrint_Click can choose between the viewer's own print and
    ''' the custom print path.
    ''' </summary>
    Private TrucksReportType As SellFactorReportType
    ''' <summary>
    ''' Stored so SetPrintStatus can walk the same rows, in the same view order, that were printed.
    ''' </summary>
    Private _DT As DataTable
    Private _Options As PrinterOptions

    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As DataTable, ByRef Options As PrinterOptions, _
ByVal UnitName As String, ByVal Type As Integer, ByVal Detailed As Boolean, ByVal WeightSumStr As String, _
ByVal RepType As SellFactorReportType, ByVal Description As String, ByVal LetterEnd As String)

        Dim Report As ReportClass

        TrucksReportType = RepType
        _DT = AccDt

        _Options = Options

        ' Non-detailed reports use rptSellFactor2 for FVencherName2 and rptSellFactor for anything
        ' else. Detailed FactorTrucksse falls back to the plain rptSellFactorTrucks only when all
        ' four truck display settings are off.
        If Detailed Then
            If RepType = SellFactorReportType.FactorTrucksse Then
                ' Holding Ctrl and Shift while this runs overrides the configured choice with
                ' rptSellFactorTrucks2New3Ixdania.
                If My.Computer.Keyboard.CtrlKeyDown AndAlso My.Computer.Keyboard.ShiftKeyDown Then
                    Report = New rptSellFactorTrucks2New3Ixdania
                Else
                    If AccTools.SharedData.AppConfig.Company.SellFactor.ShowOrderDateInTrucks OrElse _
                    AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellPriceInTrucks OrElse _
                    AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellTypeInTrucks OrElse _
                    AccTools.SharedData.AppConfig.Company.SellFactor.ShowBarnamehInTrucks Then
                        If AccTools.SharedData.AppConfig.Company.SellFactor.ShowBarnamehInTrucks Then
                            Report = New rptSellFactorTrucks2Barnameh
                        Else
                            Report = New rptSellFactorTrucks2New3
                        End If
                    Else
                        Report = New rptSellFactorTrucks
                    End If
                End If
            ElseIf TrucksReportType = SellFactorReportType.SellFactorDetail Then
                If AccTools.SharedData.AppConfig.Company.SellFactor.ShowBarnamehInTrucks Then
                    Report = New rptSellFactorTrucks2Barnameh
                Else
                    Report = New rptSellFactorTrucks2New3
                End If
            Else
                Report = New rptSellFactorDetail
            End If
        Else
            If RepType = SellFactorReportType.FVencherName2 Then
                Report = New rptSellFactor2
            Else
                Report = New rptSellFactor
            End If
        End If

        ' A4 prints landscape and Letter prints portrait; any other paper type falls back to A4
        ' portrait.
        If Options.Paper = PrinterOptions.PaperType.A4 Then
            Report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            Report.PrintOptions.PaperOrientation = PaperOrientation.Landscape
        ElseIf Options.Paper = PrinterOptions.PaperType.Letter Then
            Report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter
            Report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        Else
            Report.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperA4
            Report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
        End If
        Report.SetDataSource(AccDt)

        Report.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False

        Dim i As Integer = 0

        ' Copies the grid's DefaultView.Sort into the report's sort fields, filling sort slots
        ' from index 0 in the order the columns appear. For example, "[Date] DESC, TruckNo" is
        ' uppercased and split into "[DATE]", "DESC", "TRUCKNO". DATE goes into slot 0 and is
        ' switched to descending, then TRUCKNO goes into slot 1.
        If Options.rbSortAsGrid.IsChecked AndAlso AccDt.DefaultView.Sort.Trim <> String.Empty Then
            Dim sf As FieldDefinition

            Dim sortDatas As String()
            sortDatas = AccDt.DefaultView.Sort.ToUpper.Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
            Dim lastFound As Boolean = False

            For Each sortData As String In sortDatas
                ' ASC needs no action because it is treated as the default direction.
                If sortData = "ASC" Then
                ElseIf sortData = "DESC" Then
                    ' Applies only to the column just matched. If that column was not found in the
                    ' report table, i did not advance and the DESC is ignored.
                    If lastFound Then Report.DataDefinition.SortFields(i - 1).SortDirection = SortDirection.DescendingOrder
                Else
                    ' Strips the brackets that DataView uses to quote column names, so the name
                    ' can be looked up among the report fields.
                    If sortData.StartsWith("[") Then
                        sortData = sortData.Substring(1)
                    End If
                    If sortData.EndsWith("]") Then
                        sortData = sortData.Substring(0, sortData.Length - 1)
                    End If
                    sf = Report.Database.Tables(0).Fields(sortData)
                    lastFound = sf IsNot Nothing
                    If sf IsNot Nothing Then
                        Report.DataDefinition.SortFields(i).Field = sf
                        i = i + 1
                    End If
                End If
            Next
        End If

        ' This selection mirrors the filter SetPrintStatus applies, so the rows that get marked as
        ' printed match the rows that were printed.
        If Options.rbPrintAll.IsChecked Then
            Report.RecordSelectionFormula = String.Empty
        ElseIf Options.rbPrintSelected.IsChecked Then
            Report.RecordSelectionFormula = "{ViwAccSellFactor.Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            Report.RecordSelectionFormula = "not {ViwAccSellFactor.Selected}"
        End If

        If Options.cbPrintDate.Checked Then
            Dim pdt As New PersianDate
            ' Uses the company's date settings, Shamsi and with or without century, to format the
            ' print-time stamp.
            Report.SetParameterValue("PrintDate", "زمان چاپ: " & pdt.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))
        Else
            Report.SetParameterValue("PrintDate", "")
        End If

        Report.SetParameterValue("Title", Title)
        Report.SetParameterValue("CoTitle", SharedData.AppConfig.Company.Title)

        ' An empty UnitName selects a fixed note; otherwise UnitName is embedded in the note text.
        If UnitName = String.Empty Then
            Report.SetParameterValue("Note", "توجه: واحدها مختلف است")
        Else
            Report.SetParameterValue("Note", "توجه: واحدها به «" & UnitName & "» است ")
        End If

        ' The Type parameter is set only for report types other than FactorTrucksse and
        ' SellFactorDetail.
        If RepType = SellFactorReportType.FactorTrucksse OrElse RepType = SellFactorReportType.SellFactorDetail Then
        Else
            Report.SetParameterValue("Type", Type)
        End If

        Report.SetParameterValue("Banner", "سیستم مكانیزه مالی Tel:(0000)0000000 www.vendor.example")

        ' A Nothing Description is replaced with an empty string before being passed as a
        ' parameter value.
        If Description Is Nothing Then Description = String.Empty

        Report.SetParameterValue("Description", Description)
        Report.SetParameterValue("LetterEnd", LetterEnd)

        If RepType = SellFactorReportType.FactorTrucksse OrElse RepType = SellFactorReportType.SellFactorDetail Then
            ' This condition holds exactly when the selection above did not pick the plain
            ' rptSellFactorTrucks. That means SellFactorDetail, any case where
            ' ShowBarnamehInTrucks is on, or FactorTrucksse with at least one of the order-date,
            ' price or sell-type settings on. Only those reports receive the three Show
            ' parameters.
            If Not (RepType <> SellFactorReportType.SellFactorDetail AndAlso _
            Not AccTools.SharedData.AppConfig.Company.SellFactor.ShowOrderDateInTrucks AndAlso _
                Not AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellPriceInTrucks AndAlso _
                Not AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellTypeInTrucks) _
                OrElse AccTools.SharedData.AppConfig.Company.SellFactor.ShowBarnamehInTrucks Then
                Report.SetParameterValue("ShowOrderDate", AccTools.SharedData.AppConfig.Company.SellFactor.ShowOrderDateInTrucks)
                Report.SetParameterValue("ShowPrice", AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellPriceInTrucks)
                Report.SetParameterValue("ShowSellType", AccTools.SharedData.AppConfig.Company.SellFactor.ShowSellTypeInTrucks)
            End If
        End If

        ' Swaps the left and right margins, because PageMargins takes left, top, right, bottom.
        ' The new left margin is the old right margin, and the other way round.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim def, xm As PageMargins
            def = Report.PrintOptions.PageMargins
            xm = New PageMargins(def.rightMargin, def.topMargin, def.leftMargin, def.bottomMargin)
            Report.PrintOptions.ApplyPageMargins(xm)
        End If

        ' Direct printing never shows the form. The report is closed and disposed in Finally, so
        ' TheFormClosed only ever deals with reports shown in the viewer.
        If Options.rbPrintOn.IsChecked Then
            Report.PrintOptions.PrinterName = Options.cbPrinterList.SelectedItem
            Dim p1, p2 As Integer
            p1 = 1
            ' With no explicit page range, pages 1 to 10000 are requested so the whole report
            ' prints.
            p2 = 10000
            If Options.rbPageSelected.IsChecked Then
                p1 = Options.txtPageFrom.Value
                p2 = Options.txtPageTo.Value
            End If
            Try
                ' SetPrintStatus is reached only if PrintToPrinter did not throw, so a failed
                ' print leaves the rows unmarked.
                Report.PrintToPrinter(1, False, p1, p2)
                SetPrintStatus()
            Catch ex As Exception
                azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، این چاپ منظور نشد")
            Finally
                Report.Close()
                Report.Dispose()
            End Try
        Else
            CrystalReportViewer2.ReportSource = Report
            CrystalReportViewer2.ViewTimeSelectionFormula = Report.RecordSelectionFormula
            Me.MdiParent = Me.MdiParent
            Me.Show()
        End If
    End Sub

    ''' <summary>
    ''' Releases the report that ShowReport handed to the viewer.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CrystalReportViewer2.ReportSource.Close()
        CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    Private Sub rptCrysAccList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(Me.CrystalReportViewer2, "")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CrystalReportViewer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) _
    Handles btnPrint.Click, btnPrint2.Click
        ' Only FactorTrucksse uses the custom dialog and marks rows afterwards. Every other type
        ' falls through to the viewer's built-in print, and no print status is recorded.
        If TrucksReportType <> SellFactorReportType.FactorTrucksse Then
            CrystalReportViewer2.PrintReport()
            Exit Sub
        End If
        Dim Report As CrystalDecisions.CrystalReports.Engine.ReportClass
        Report = CrystalReportViewer2.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True

        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim docPrintSettings As PrinterSettings = PrintDialog1.PrinterSettings
            Report.PrintOptions.PrinterName = docPrintSettings.PrinterName
            Dim p1, p2 As Integer
            p1 = docPrintSettings.FromPage
            p2 = docPrintSettings.ToPage
            ' FromPage and ToPage are used as-is for SomePages. AllPages passes 0 to 0, which the
            ' Crystal engine treats as the whole report. The other cases cannot occur because the
            ' dialog disallows them.
            Select Case docPrintSettings.PrintRange
                Case PrintRange.AllPages
                    p1 = 0
                    p2 = 0
                Case PrintRange.CurrentPage
                Case PrintRange.Selection
                Case PrintRange.SomePages
            End Select
            Try
                Report.PrintToPrinter(docPrintSettings.Copies, docPrintSettings.Collate, p1, p2)
                SetPrintStatus()
            Catch ex As Exception
                azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، این چاپ منظور نشد")
            End Try
            docPrintSettings = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when an exception escapes. Per-truck failures still return True, but a
    ''' different final message is shown.
    ''' </summary>
    Private Function SetPrintStatus() As Boolean
        Try
            Dim allSet As Boolean = True
            Using SF As New SellFactor

                ' Walks DefaultView so the current grid filter and sort apply. It assumes every
                ' row is a ViwSellFactorDetailRow and skips the rows the record selection
                ' excluded.
                For Each dr As DataRowView In _DT.DefaultView
                    With CType(dr.Row, ViwSellFactorDetailRow)

                        If _Options.rbPrintSelected.IsChecked AndAlso Not .Selected Then
                            Continue For
                        End If
                        If _Options.rbPrintUnselected.IsChecked AndAlso .Selected Then
                            Continue For
                        End If

                        ' A null Flags value is treated as 0 so the bit test below works.
                        If .IsFlagsNull Then .Flags = 0

                        ' Bit 1 marks that a report date has already been set. ReportDate is
                        ' written only on the first print, for example Flags 0 becomes 1, and
                        ' later prints keep the original date.
                        If (.Flags And 1) = 0 Then
                            .ReportDate = Now.ToString("yyyy/MM/dd")
                            .Flags = .Flags Or 1
                        End If

                        ' Each truck is updated through SellFactor.SetPrintFlag. A False result
                        ' shows a message for that truck and clears allSet, but the loop continues
                        ' with the remaining rows.
                        If Not SF.SetPrintFlag(.TrucksID) Then
                            DorraTia.DalsaTor.Show("وضعیت چاپ خودرو شماره " & .TruckNo & " اصلاح نشد." & vbNewLine & vbNewLine & _
                                            "سفارش حاوی این خودرو در حال اصلاح توسط كاربر دیگری است.", "دقت نمایید")
                            allSet = False

                        End If

                    End With
                Next
            End Using
            If allSet Then
                DorraTia.DalsaTor.Show("چاپ با موفقیت انجام گرفت." & vbNewLine & _
                                   "وضعیت چاپ كلیه خودروهای این گزارش مقداردهی گردید.", "توجه")
            Else
                DorraTia.DalsaTor.Show("چاپ با موفقیت انجام گرفت.", "توجه")
            End If
            Return True
        Catch ex As Exception
            azExceptionShow.Show(ex, "توجه", "با توجه به خطای پیش آمده، این چاپ منظور نشد")
            Return False
        End Try
    End Function


End Class
