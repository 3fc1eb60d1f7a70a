' Hands out rptSellFactorTrucks2Zalmeto report documents through the ICachedReport interface. Each
' CreateReport call builds a new instance, while the properties return fixed values: cacheable, no
' shared database logon, the default timeout from CachedReportConstants, and no custom cache key.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedrptSellFactorTrucks2Zalmeto
    Inherits Component
    Implements ICachedReport

#Region " Constructors "

    Public Sub New()
    End Sub

#End Region

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As rptSellFactorTrucks2Zalmeto = New rptSellFactorTrucks2Zalmeto

        ' The new report takes this component's Site, which is Nothing when the component is not
        ' sited in a container.
        rpt.Site = Me.Site

        Return rpt

    End Function

    ''' <summary>
    ''' The empty setters here and below discard any assigned value, so each getter's constant
    ''' always applies.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property


    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class
