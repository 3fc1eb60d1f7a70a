Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance4ColPortrait (its .rpt design is not in the tree).</summary>
Public Class rptBalance4ColPortrait
    Inherits ReportClass
End Class
