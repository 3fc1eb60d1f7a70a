' Exposes the rptSellFactorTrucks2 report to Crystal Reports as a cacheable report source
' component. Whoever uses the cache calls CreateReport to get a new report document. The
' properties return fixed settings: caching on, database logon not shared, and the library's
' default timeout.
Imports System.ComponentModel

<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptSellFactorTrucks2
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The setter ignores the value it is given, so IsCacheable stays True. The other two setters
    ''' below ignore their values in the same way.
    ''' </summary>
    Public Overridable Overloads Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)

        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument _
                           Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim oRpt As rptSellFactorTrucks2

        oRpt = New rptSellFactorTrucks2

        ' The new report gets this component's Site, so it belongs to the same container.
        oRpt.Site = Me.Site
        CreateReport = oRpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String _
            Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing and ignores request, so no key is built from the request.
        Dim key As String = Nothing
        GetCustomizedCacheKey = key
    End Function
End Class
