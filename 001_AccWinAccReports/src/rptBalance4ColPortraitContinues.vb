Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptBalance4ColPortraitContinues (its .rpt design is not in the tree).</summary>
Public Class rptBalance4ColPortraitContinues
    Inherits ReportClass
End Class
