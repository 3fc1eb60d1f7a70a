''' <summary>
''' Print or preview of a ledger (the rows of AccDocumentGoods) with the balance brought forward.
''' </summary>
Public Class LedgerPrint
    Inherits ReportPrint

    ''' <summary>
    ''' Every argument after MdiParent reaches rptLedger as a named report parameter; SumCreditPrev
    ''' and SumDebitPrev go in under the names SumCredit and SumDebit.
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As AccWinData.dsReports.AccDocumentGoodsDataTable, ByVal FromLabel As String, ByVal ToLabel As String,
                          ByVal AccTitle As String, ByVal AccCode As String, ByRef Options As PrinterOptions, ByVal SumCreditPrev As Decimal, ByVal SumDebitPrev As Decimal,
                          ByVal MdiParent As Form, ByVal Continues As Boolean, ByVal ShowEndDate As Boolean, ByVal ShowFactorNum As Boolean, ByVal Description As String)
        ' Publish reads its trailing arguments as name, value pairs, so each name must stay
        ' directly before its value; a Nothing Description is sent as an empty string.
        Publish(New rptLedger, AccDt, Title, Options, MdiParent, "FromLabel", FromLabel, "ToLabel", ToLabel, "AccTitle", AccTitle, "AccCode", AccCode,
                "SumCredit", SumCreditPrev, "SumDebit", SumDebitPrev, "Continues", Continues, "ShowEndDate", ShowEndDate, "ShowFactorNum", ShowFactorNum,
                "Description", If(Description, String.Empty))
    End Sub
End Class
