Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptLedger (its .rpt design is not in the tree).</summary>
Public Class rptLedger
    Inherits ReportClass
End Class
