Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptChequeProtrait (its .rpt design is not in the tree).</summary>
Public Class rptChequeProtrait
    Inherits ReportClass
End Class
