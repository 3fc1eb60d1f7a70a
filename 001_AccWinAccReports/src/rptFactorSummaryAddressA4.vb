Imports CrystalDecisions.CrystalReports.Engine

''' <summary>The report rptFactorSummaryAddressA4 (its .rpt design is not in the tree).</summary>
Public Class rptFactorSummaryAddressA4
    Inherits ReportClass
End Class
