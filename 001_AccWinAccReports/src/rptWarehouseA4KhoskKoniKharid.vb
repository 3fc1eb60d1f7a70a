Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptWarehouseA4KhoskKoniKharid (its .rpt design is not in the tree).</summary>
Public Class rptWarehouseA4KhoskKoniKharid
    Inherits ReportClass
End Class
