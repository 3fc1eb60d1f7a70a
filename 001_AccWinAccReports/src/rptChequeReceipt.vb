Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptChequeReceipt (its .rpt design is not in the tree).</summary>
Public Class rptChequeReceipt
    Inherits ReportClass
End Class
