Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptSellFactorTrucks2New3Ixdania (its .rpt design is not in the tree).</summary>
Public Class rptSellFactorTrucks2New3Ixdania
    Inherits ReportClass
End Class
