Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance6ColLandscape (its .rpt design is not in the tree).</summary>
Public Class rptBalance6ColLandscape
    Inherits ReportClass
End Class
