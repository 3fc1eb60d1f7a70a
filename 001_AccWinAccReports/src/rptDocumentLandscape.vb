Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptDocumentLandscape (its .rpt design is not in the tree).</summary>
Public Class rptDocumentLandscape
    Inherits ReportClass
End Class
