' Crystal Reports preview form for the stock-count tags. ShowReport must run first: it binds the
' table to rptWareTag and turns the DataView sort into report sort fields. It also sets the
' parameters, optionally mirrors the margins, and shows the form as an MDI child. The print button
' and FormClosed then work on the report held in the viewer's ReportSource.
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports DorraTia
Imports AccWin.AccTools
Imports AccWinData
Imports CrystalDecisions.CrystalReports.Engine

Public Class WareTagPrint

    Private PrintDialog1 As New PrintDialog

    ''' <summary>
    ''' Relies on ShowReport having set ReportSource; the report is closed and disposed along with
    ''' the form.
    ''' </summary>
    Private Sub TheFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CrystalReportViewer2.ReportSource.Close()
        Me.CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    Private Sub rptCrysAccList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SharedData.SetHelpFile("Report\PrintPreview.htm")
        CrystalReport.SetReport(CrystalReportViewer2, "تگ انبارگردانی")
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Public Sub ShowReport(ByVal Title As String, ByVal DT As dsReports2.ViwWareCountDataTable, ByVal MdiParent As Form)
        Dim RPT As ReportClass = New rptWareTag
        RPT.SetDataSource(DT)

        Dim i As Integer = 0
        Dim PrevMatched As Boolean = False
        ' The sort text is split on spaces, and each token is stripped of one leading or trailing
        ' comma or bracket. "[Code] ASC, Title DESC" gives CODE, ASC, TITLE, DESC. ASC is looked
        ' up as a field, is not found and clears PrevMatched. DESC then marks the TITLE slot at
        ' i-1 as descending.
        If DT.DefaultView.Sort.Trim <> Nothing Then
            Dim sorts() As String = DT.DefaultView.Sort.ToUpper.Split(" "c)

            For Each s As String In sorts
                If s.StartsWith(",") Then s = s.Substring(1)
                If s.StartsWith("[") Then s = s.Substring(1)
                If s.EndsWith(",") Then s = s.Substring(0, s.Length - 1)
                If s.EndsWith("]") Then s = s.Substring(0, s.Length - 1)
                ' DOCDATEPER is looked up under the report field name DocDate.
                If s.ToUpper = "DOCDATEPER" Then s = "DocDate"

                If s = "DESC" Then
                    ' A DESC with no report field just before it is ignored.
                    Try
                        If PrevMatched Then RPT.DataDefinition.SortFields.Item(i - 1).SortDirection = SortDirection.DescendingOrder
                    Catch ex As Exception

                    End Try
                Else
                    Dim F As FieldDefinition
                    F = RPT.Database.Tables(0).Fields.Item(s)
                    PrevMatched = F IsNot Nothing
                    If Not F Is Nothing Then
                        Try
                            ' Matched fields fill the report's existing sort slots in order, and
                            ' an exception on a slot stops all further mapping.
                            RPT.DataDefinition.SortFields.Item(i).Field = F
                            i += 1

                        Catch ex As Exception
                            Exit For
                        End Try
                    End If
                End If
            Next
        End If
        Dim PD As New DorraTia.PersianDate
        ' The print-time text follows the company settings for century display and Shamsi dates.
        RPT.SetParameterValue("PrintDate", "زمان چاپ: " & PD.GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi))

        RPT.SetParameterValue("Title", Title)
        RPT.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)
        RPT.SetParameterValue("Banner", "سیستم مكانیزه مالی Tel:(0000)0000000 vendor.example")

        ' The PageMargins constructor takes left, top, right, bottom, so passing the right margin
        ' first swaps left and right.
        If SharedData.AppConfig.Global.LeftMargin Then
            Dim pm As PageMargins = RPT.PrintOptions.PageMargins
            Dim NewMargin As New PageMargins(pm.rightMargin, pm.topMargin, pm.leftMargin, pm.bottomMargin)

            RPT.PrintOptions.ApplyPageMargins(NewMargin)
        End If
        CrystalReportViewer2.ReportSource = RPT
        ' The viewer uses the report's own record selection formula.
        CrystalReportViewer2.ViewTimeSelectionFormula = RPT.RecordSelectionFormula
        Me.MdiParent = MdiParent
        Me.Show()
    End Sub

    Private Sub CrystalReportViewer1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CrystalReportViewer2.Click
        CrystalReport.SetToolbar(CrystalReportViewer2)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Assumes ShowReport put a ReportClass in ReportSource.
        Dim MyReport As ReportClass = CrystalReportViewer2.ReportSource

        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True

        Dim i As PrinterSettings
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            i = PrintDialog1.PrinterSettings
            MyReport.PrintOptions.PrinterName = i.PrinterName

            Dim fp As Integer = i.FromPage
            Dim tp As Integer = i.ToPage

            ' For AllPages both bounds become 0, which Crystal's PrintToPrinter reads as the whole
            ' report. SomePages keeps the From and To pages chosen in the dialog.
            Select Case i.PrintRange
                Case PrintRange.AllPages
                    fp = 0
                    tp = 0
                Case PrintRange.CurrentPage

                Case PrintRange.Selection

                Case PrintRange.SomePages

            End Select
            Try
                ' Printing errors are shown through azExceptionShow and do not reach the caller.
                MyReport.PrintToPrinter(i.Copies, i.Collate, fp, tp)
            Catch ex As Exception
                DorraTia.azExceptionShow.Show(ex, "", "")
            End Try
        End If
    End Sub
    Private Sub This_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The viewer is enabled once the form has been shown.
        CrystalReportViewer2.Enabled = True
    End Sub
End Class
