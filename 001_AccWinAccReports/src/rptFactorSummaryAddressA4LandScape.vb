Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorSummaryAddressA4LandScape (its .rpt design is not in the tree).</summary>
Public Class rptFactorSummaryAddressA4LandScape
    Inherits ReportClass
End Class
