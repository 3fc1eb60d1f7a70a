''' <summary>
''' Print or preview of the goods book (the rows of ViwAccWarehouse).
''' </summary>
Public Class WarehousePrint
    Inherits ReportPrint

    ''' <summary>
    ''' CountOnly leaves out the prices; PrintType is 1 for the book as shown and 2 for the
    ''' second print key of the book window.
    ''' </summary>
    Public Sub ShowReport(ByVal Title As String, ByVal AccDt As AccWinData.dsReports2.ViwAccWarehouseDataTable, ByVal FromLabel As String, ByVal ToLabel As String,
                          ByVal AccTitle As String, ByVal AccCode As String, ByRef Options As PrinterOptions, ByVal MdiParent As Form, ByVal CountOnly As Boolean, ByVal PrintType As Integer)
        Publish(New rptWarehouse, AccDt, Title, Options, MdiParent, "FromLabel", FromLabel, "ToLabel", ToLabel, "AccTitle", AccTitle, "AccCode", AccCode,
                "CountOnly", CountOnly, "PrintType", PrintType)
    End Sub
End Class
