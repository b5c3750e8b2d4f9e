' Supplies the cache settings and factory for the CBCWithImage3 report. Each CreateReport call
' builds a new report object and gives it this component's Site. The cache settings are fixed
' values, and every setter discards what it is given, so the getters' constants always apply.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportCBCWithImage3
    Inherits Component
    Implements ICachedReport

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
            ' The timeout comes from the shared constant, so a different value needs an override
            ' of this property or a change to that constant.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSPathologyReportCBCWithImage3 = New CrystalReportPMSPathologyReportCBCWithImage3
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, and Nothing is returned for every call.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
