''' <summary>
''' Makes the CrystalReportOMSEmployeeAllowanceDeduction report available to the Crystal Reports
''' caching framework as a designer component. The framework reads its cache settings from the three
''' properties. It calls CreateReport whenever it needs a new report instance. The class keeps no
''' state: each getter returns a constant and each setter discards the value it is given.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportOMSEmployeeAllowanceDeduction
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    ''' <summary>
    ''' The setter is empty, so this stays True whatever a caller assigns.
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
    ''' Returns the library's default timeout constant; assigned values are dropped.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Creates a new report on every call and passes it this component's Site, so the report uses
    ''' the same container context.
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim tmpReport As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument
        tmpReport = New CrystalReportOMSEmployeeAllowanceDeduction
        tmpReport.Site = Me.Site
        Return tmpReport
    End Function

    ''' <summary>
    ''' Ignores request and always returns Nothing.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
