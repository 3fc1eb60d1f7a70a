Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptDocumentLandscapeCode (its .rpt design is not in the tree).</summary>
Public Class rptDocumentLandscapeCode
    Inherits ReportClass
End Class
