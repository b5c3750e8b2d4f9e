''' <summary>
''' Connects the CrystalReportPMSDepartmentServicesWithResult report to the Crystal Reports caching
''' framework as a designer component. The framework reads the constant cache settings from the
''' properties and calls CreateReport for each new report it needs. Nothing is stored between calls.
''' Setters accept values but discard them.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSDepartmentServicesWithResult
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
    ''' Fixed at False, since the setter body is empty.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)

        End Set
    End Property

    ''' <summary>
    ''' Reports the library's default cache timeout, and any value assigned is ignored.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Creates a new report every time and hands it this component's Site, so it shares the same
    ''' container context as the component.
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim tmpReport As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        tmpReport = New CrystalReportPMSDepartmentServicesWithResult
        tmpReport.Site = Me.Site
        Return tmpReport
    End Function

    ''' <summary>
    ''' Returns Nothing for every request, without using the request's contents.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
