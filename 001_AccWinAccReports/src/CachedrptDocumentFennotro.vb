' Supplies report viewers with rptDocumentFennotro instances through the ICachedReport contract.
' The caching layer reads IsCacheable, ShareDBLogonInfo and CacheTimeOut as fixed answers, calls
' CreateReport whenever it needs a fresh document, and asks GetCustomizedCacheKey for a
' per-request key.
Imports AccData.Clss

''' <summary>
''' Cache wrapper that hands report viewers a new rptDocumentFennotro on each CreateReport call.
''' Every setter below drops its value, so these cache settings stay as written here.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptDocumentFennotro
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
        Return True
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
      Get
        Return False
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
      Get
        Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal Value As TimeSpan)
      End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim rpt As rptDocumentFennotro = New rptDocumentFennotro
      ' Passing this component's Site to the new report lets the report resolve services from the
      ' same container this component sits in; with no container, Site is Nothing and the report
      ' gets Nothing too.
      rpt.Site = Me.Site
      Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
      ' The request is never inspected, so every request yields a Nothing key and no
      ' request-specific key is added.
      Dim key As String = Nothing
      Return key
    End Function

End Class
