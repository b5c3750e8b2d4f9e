' Supplies a report cache with new CrystalReportPMSAccommodationOtherCharge instances through
' ICachedReport. CreateReport builds each report, and the properties return fixed caching settings
' that ignore assignment.
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSAccommodationOtherCharge
    Inherits Component
    Implements ICachedReport

    Public Sub New()

    End Sub

    Public Overridable Overloads Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always False. Like the other properties here, the setter throws the assigned value away.
    ''' </summary>
    Public Overridable Overloads Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' The timeout always comes from CachedReportConstants.DEFAULT_TIMEOUT, so changing that
    ''' constant changes it for this report too.
    ''' </summary>
    Public Overridable Overloads Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' do nothing
        End Set
    End Property

    ''' <summary>
    ''' A new report is created on each call and given this component's Site.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSAccommodationOtherCharge
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

End Class
