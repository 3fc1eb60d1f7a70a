Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptWarehouse (its .rpt design is not in the tree).</summary>
Public Class rptWarehouse
    Inherits ReportClass
End Class
