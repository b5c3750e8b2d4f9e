''' <summary>
''' Gives the Crystal Reports caching framework access to the
''' CrystalReportOMSEmployeeJobAreaDistribution report through a designer component. The framework
''' reads the cache settings from the properties and calls CreateReport to get each new instance of
''' the report. No state is kept, because every property returns a fixed value and every setter
''' ignores its input.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportOMSEmployeeJobAreaDistribution
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Always False, because the empty setter discards any assignment.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Reports the library's default timeout instead of a stored value, so setting it has no
    ''' effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new report document on each call and copies this component's Site onto it before
    ''' returning it.
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim tmpReport As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        tmpReport = New CrystalReportOMSEmployeeJobAreaDistribution
        tmpReport.Site = Me.Site
        Return tmpReport
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, whatever the request contains.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
