Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorReportLandsscape2 (its .rpt design is not in the tree).</summary>
Public Class rptFactorReportLandsscape2
    Inherits ReportClass
End Class
