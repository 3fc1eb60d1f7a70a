' Supplies the Crystal Reports caching layer with fresh rptSellFactorDirkard reports through
' ICachedReport. CreateReport builds each report, and the other members return fixed settings that
' the cache reads. Every setter discards its value, so cacheability, logon sharing and timeout
' cannot be changed from outside.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing


''' <summary>
''' ToolboxBitmap takes the report.bmp resource from the assembly and namespace of ExportOptions and
''' uses it as this component's toolbox icon.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedrptSellFactorDirkard
    Inherits Component
    Implements ICachedReport

#Region " Report Caching Implementation "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report object is built on every call, so callers never share layout or parameter
        ' state through this method.
        Dim rpt As rptSellFactorDirkard = New rptSellFactorDirkard
        ' Copying this component's Site onto the report puts the report in the same container and
        ' gives it the same services.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is never read, and the method always returns Nothing.
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' This always reads False, so database logon details are not shared between cached reports.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

#End Region

End Class
