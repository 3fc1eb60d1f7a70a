Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorReport (its .rpt design is not in the tree).</summary>
Public Class rptFactorReport
    Inherits ReportClass
End Class
