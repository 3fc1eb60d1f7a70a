Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorSummaryReportA4Landscape (its .rpt design is not in the tree).</summary>
Public Class rptFactorSummaryReportA4Landscape
    Inherits ReportClass
End Class
