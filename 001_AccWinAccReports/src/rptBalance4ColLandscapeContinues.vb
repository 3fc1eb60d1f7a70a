Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance4ColLandscapeContinues (its .rpt design is not in the tree).</summary>
Public Class rptBalance4ColLandscapeContinues
    Inherits ReportClass
End Class
