Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance4ColLandscape (its .rpt design is not in the tree).</summary>
Public Class rptBalance4ColLandscape
    Inherits ReportClass
End Class
