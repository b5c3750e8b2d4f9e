' Adapts the Hormone2 report class to the Crystal Reports ICachedReport contract so that a report
' cache can create and reuse it. The three cache settings are getters that return fixed values,
' and their setters discard anything assigned. CreateReport supplies each new instance.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportHormone2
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
    ''' Each call builds a separate document and gives it this component's Site, so the new report
    ''' is sited in the same container as this wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report = New CrystalReportPMSPathologyReportHormone2()
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, so no per-request key text is ever produced here.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function
End Class
