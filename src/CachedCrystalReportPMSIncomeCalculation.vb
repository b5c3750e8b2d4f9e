''' <summary>
''' Exposes CrystalReportPMSIncomeCalculation to the Crystal Reports cache via ICachedReport. The
''' cache consults IsCacheable, ShareDBLogonInfo and CacheTimeOut, then calls CreateReport to build
''' an instance. All three settings are fixed, and their setters ignore assigned values.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSIncomeCalculation
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Always True, so caching cannot be disabled by setting this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Writes to CacheTimeOut are dropped, and the library's default timeout is returned
            ' every time.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSIncomeCalculation = New CrystalReportPMSIncomeCalculation
        ' The new report shares this component's Site, keeping it in the same container as the
        ' wrapper.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No custom key is built from the request; the result is Nothing regardless of what is
        ' passed.
        Dim key As String = Nothing
        Return key
    End Function
End Class
