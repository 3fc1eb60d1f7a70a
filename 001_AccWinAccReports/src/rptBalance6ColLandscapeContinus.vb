Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance6ColLandscapeContinus (its .rpt design is not in the tree).</summary>
Public Class rptBalance6ColLandscapeContinus
    Inherits ReportClass
End Class
