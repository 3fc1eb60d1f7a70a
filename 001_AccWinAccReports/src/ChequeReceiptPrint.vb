''' <summary>
''' Receipt of the marked cheques and payments of a cheque report.
''' </summary>
Public Class ChequeReceiptPrint
    Inherits ReportPrint

    Public Sub ShowReport(ByVal AccDt As AccWinData.dsReports.AccChequeReportDataTable, ByVal MdiParent As Form, ByVal Title As String, ByVal Description As String)
        Using Options As New PrinterOptions
            Options.rbPrintSelected.IsChecked = True
            Publish(New rptChequeReceipt, AccDt, Title, Options, MdiParent, "Description", Description)
        End Using
    End Sub
End Class
