' Provides a cacheable Crystal Reports source through ICachedReport. It tells the report cache to
' keep the report, not to share database logon details, and to use the library's default timeout.
' It builds a fresh rptSellFactorVizitorByBuyer whenever the cache asks for one.
Option Explicit On
Option Strict On

<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptSellFactorVizitorByBuyer
  Inherits Global.System.ComponentModel.Component
  Implements Global.CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' The setter is empty, so assigning any of these three properties has no effect and the getter
  ''' keeps returning its constant.
  ''' </summary>
  Public Overridable Overloads Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set
    End Set
  End Property

  Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set
    End Set
  End Property

  Public Overridable Overloads Property CacheTimeOut() As System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property

  Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim tempReport As New rptSellFactorVizitorByBuyer()
    ' Every call returns a new instance, and copying Site places it in this component's container.
    tempReport.Site = Me.Site
    Return tempReport
  End Function

  Public Overridable Overloads Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing

    ' Nothing is returned, so no request-specific cache key is supplied.
    Return key
  End Function

End Class
