Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptfactorSummaryReportA4Landscape2 (its .rpt design is not in the tree).</summary>
Public Class rptfactorSummaryReportA4Landscape2
    Inherits ReportClass
End Class
