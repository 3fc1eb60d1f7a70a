Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptWarehouse8ColBalanceA4Landscape (its .rpt design is not in the tree).</summary>
Public Class rptWarehouse8ColBalanceA4Landscape
    Inherits ReportClass
End Class
