''' <summary>
''' Wraps the CrystalReportPMSDepartmentServicesGroupWise report so the Crystal Reports cache can
''' manage it as a designer component. The cache reads fixed settings from the properties and calls
''' CreateReport when it needs a new report. The class holds no fields. Its getters return constants
''' and its setters are empty.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSDepartmentServicesGroupWise
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    ''' <summary>
    ''' Assigning False has no effect, because the empty setter leaves the getter returning True.
    ''' </summary>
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

    ''' <summary>
    ''' Always the library default timeout, because the setter stores nothing.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Each call produces a separate report object, which receives this component's Site so both
    ''' share the same container.
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim tmpReport As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        tmpReport = New CrystalReportPMSDepartmentServicesGroupWise
        tmpReport.Site = Me.Site
        Return tmpReport
    End Function

    ''' <summary>
    ''' The request argument is unused, and the result is always Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
