Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptLedgerUsanceBill (its .rpt design is not in the tree).</summary>
Public Class rptLedgerUsanceBill
    Inherits ReportClass
End Class
