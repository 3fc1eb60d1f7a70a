Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorReportLandsscape (its .rpt design is not in the tree).</summary>
Public Class rptFactorReportLandsscape
    Inherits ReportClass
End Class
