' Adapts the UrineProfile3 report class to the Crystal Reports ICachedReport contract for a report
' cache. IsCacheable, ShareDBLogonInfo and CacheTimeOut return constants and ignore assignment.
' CreateReport is the only place an instance is made.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportUrineProfile3
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Each call returns a new document carrying this component's Site, so the cache never receives
    ''' a shared instance from here.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report = New CrystalReportPMSPathologyReportUrineProfile3()
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' The request is never inspected; the result is Nothing for all inputs.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class
