Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorSummaryReportA4 (its .rpt design is not in the tree).</summary>
Public Class rptFactorSummaryReportA4
    Inherits ReportClass
End Class
