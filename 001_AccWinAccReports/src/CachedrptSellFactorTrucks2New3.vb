' Exposes the rptSellFactorTrucks2New3 report to Crystal Reports' cached-report mechanism: the
' cache reads the fixed settings below and calls CreateReport when it needs a new instance. Every
' setter discards its value, so these settings change only by overriding the Overridable members.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptSellFactorTrucks2New3
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' Always True, so the cache may hold and reuse instances of this report.
            Return True
        End Get
        Set
            ' Do nothing, cannot set this
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            ' Do nothing, cannot set this
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            ' Do nothing, cannot set this
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As rptSellFactorTrucks2New3 = New rptSellFactorTrucks2New3
        ' Hands the new report this component's Site so both share one container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing for every request, so no request-specific cache key is supplied.
        Dim key As String = Nothing
        Return key
    End Function

End Class
