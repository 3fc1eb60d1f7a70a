' Preview and print base class shared by the report classes. Publish binds a report to a table and
' copies the sort of the table's DefaultView into the report's sort fields. It limits the records
' to marked or unmarked rows when the options ask for it, sets the common parameters and then the
' caller's name, value pairs. It then either prints at once or shows the report in this window
' under MdiParent. While the report is shown, the window's print button prints it through a
' standard PrintDialog, and closing the window disposes the report.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Preview window shared by LedgerPrint, WarehousePrint and ChequeReceiptPrint: it fills a
''' report from a table in the table's own order and marking, sets the usual parameters and
''' either prints at once or shows the report.
''' </summary>
Public Class ReportPrint
    Inherits BaseForm

    Friend WithEvents CrystalReportViewer2 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents btnClose, btnPrint As Button
    ''' <summary>
    ''' The same PrintDialog is reused for every print click, so the choices made last time show up
    ''' again.
    ''' </summary>
    Private PrintDialog1 As New PrintDialog

    Public Sub New()
        CrystalReportViewer2 = New CrystalDecisions.Windows.Forms.CrystalReportViewer With {.Dock = DockStyle.Fill, .ShowCloseButton = False, .ShowGroupTreeButton = False}
        btnClose = New Button With {.Text = "پایا&ن", .Location = New Point(2, 0), .Size = New Size(65, 29), .DialogResult = Windows.Forms.DialogResult.Cancel}
        btnPrint = New Button With {.Text = "چ&اپ", .Location = New Point(73, 0), .Size = New Size(65, 29)}
        Controls.AddRange(New Control() {btnClose, btnPrint, CrystalReportViewer2})
        CancelButton = btnClose
        ClientSize = New Size(648, 478)
        Text = "نمایش گزارش"
    End Sub

    ''' <summary>
    ''' Fills Rpt from Dt (sorted as Dt's view, only the marked rows when Options asks so), sets
    ''' Title, CoName, PrintDate, the number font, UseAlternate and MultiLine and then Params
    ''' (name, value pairs), and prints it or shows it in MdiParent.
    ''' </summary>
    Protected Sub Publish(ByVal Rpt As ReportClass, ByVal Dt As DataTable, ByVal Title As String, ByVal Options As PrinterOptions, ByVal MdiParent As Form, ByVal ParamArray Params() As Object)
        Rpt.SetDataSource(Dt)
        ' False keeps the report's page size tied to the chosen printer's paper size.
        Rpt.PrintOptions.DissociatePageSizeAndPrinterPaperSize = False
        Dim i As Integer = 0
        ' Example: a view sort of "[DocDate] DESC, Number" splits into "[DocDate] DESC" and "
        ' Number". Brackets are stripped to give ("DocDate", "DESC"), which sorts descending, and
        ' ("Number"), which sorts ascending. An empty sort yields one empty key that is skipped,
        ' and columns missing from the report are skipped without using up a sort slot.
        For Each Key As String In Dt.DefaultView.Sort.Split(","c)
            Dim Parts() As String = Key.Trim.Trim("["c).Replace("]", "").Split(" "c)
            If Parts(0) = String.Empty Then Continue For
            Dim Field As FieldDefinition = Rpt.Database.Tables(0).Fields(Parts(0))
            If Field Is Nothing Then Continue For
            Rpt.DataDefinition.SortFields(i).Field = Field
            Rpt.DataDefinition.SortFields(i).SortDirection = If(Parts.Length > 1 AndAlso Parts(1).ToUpper = "DESC", SortDirection.DescendingOrder, SortDirection.AscendingOrder)
            i += 1
        Next
        ' The formula keeps rows whose Selected column is true or false; with neither option every
        ' row is printed.
        If Options.rbPrintSelected.IsChecked Then
            Rpt.RecordSelectionFormula = "{" & Dt.TableName & ".Selected}"
        ElseIf Options.rbPrintUnselected.IsChecked Then
            Rpt.RecordSelectionFormula = "not {" & Dt.TableName & ".Selected}"
        End If
        Dim PrintDate As String = String.Empty
        ' Without the option the PrintDate parameter still gets a value, an empty string, so the
        ' report is not left with an unset parameter.
        If Options.cbPrintDate.Checked Then PrintDate = "زمان چاپ: " & New PersianDate().GetLongDateTime(3, Not SharedData.AppConfig.Company.TarikhBaGharn, True, SharedData.AppConfig.Company.TarikhShamsi)
        Rpt.SetParameterValue("PrintDate", PrintDate)
        Rpt.SetParameterValue("Title", Title)
        Rpt.SetParameterValue("CoName", SharedData.AppConfig.Company.Title)
        Rpt.SetParameterValue("NumFontName", AccToolsSettings.FontOfNumbersInReports.Name)
        Rpt.SetParameterValue("NumFontStyle", If(AccToolsSettings.FontOfNumbersInReports.Bold, 1, 0))
        Rpt.SetParameterValue("NumFontSize", AccToolsSettings.FontOfNumbersInReports.Size)
        Rpt.SetParameterValue("UseAlternate", Not Options.cbUseAlternate.Checked)
        Rpt.SetParameterValue("MultiLine", Options.cbMultiLine.Checked)
        ' Pairs are read two at a time up to Length - 2, so a trailing name with no value is
        ' ignored; e.g. three items give only the pair at index 0.
        For p As Integer = 0 To Params.Length - 2 Step 2
            Rpt.SetParameterValue(CStr(Params(p)), Params(p + 1))
        Next
        If Options.rbPrintOn.IsChecked Then
            Rpt.PrintOptions.PrinterName = CStr(Options.cbPrinterList.SelectedItem)
            If Options.rbPageSelected.IsChecked Then
                Rpt.PrintToPrinter(1, False, Convert.ToInt32(Options.txtPageFrom.Value), Convert.ToInt32(Options.txtPageTo.Value))
            Else
                ' The range 1 to 10000 is used here to print every page of the report.
                Rpt.PrintToPrinter(1, False, 1, 10000)
            End If
        Else
            CrystalReportViewer2.ReportSource = Rpt
            ' The viewer gets the same record selection as the report, so the preview shows only
            ' the rows that would be printed.
            CrystalReportViewer2.ViewTimeSelectionFormula = Rpt.RecordSelectionFormula
            Me.MdiParent = MdiParent
            Show()
        End If
    End Sub

    Private Sub ReportPrint_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        CrystalReport.SetReport(CrystalReportViewer2, Text)
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ReportPrint_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The report passed to Publish is disposed when the preview closes; after that the caller
        ' must not reuse it.
        If CrystalReportViewer2.ReportSource IsNot Nothing Then CrystalReportViewer2.ReportSource.Dispose()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Dim Rpt As ReportClass = CType(CrystalReportViewer2.ReportSource, ReportClass)
        PrintDialog1.AllowSomePages = True
        PrintDialog1.UseEXDialog = True
        If PrintDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        With PrintDialog1.PrinterSettings
            Rpt.PrintOptions.PrinterName = .PrinterName
            If .PrintRange = Printing.PrintRange.SomePages Then
                ' Copies, collation and the page range come from the dialog; 0, 0 below is the
                ' call for all pages.
                Rpt.PrintToPrinter(.Copies, .Collate, .FromPage, .ToPage)
            Else
                Rpt.PrintToPrinter(.Copies, .Collate, 0, 0)
            End If
        End With
    End Sub
End Class
