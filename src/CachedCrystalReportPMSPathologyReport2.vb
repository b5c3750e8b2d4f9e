''' <summary>
''' Provides a component the Crystal Reports cache can call to build the
''' CrystalReportPMSPathologyReport2 document on demand. CreateReport returns a fresh report tied to
''' this component's site. The other members return fixed cache settings: no custom key, always
''' cacheable, no shared logon and the library's default timeout.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReport2 : Inherits System.ComponentModel.Component : Implements CrystalDecisions.ReportSource.ICachedReport
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

    ''' <summary>
    ''' Each call builds a new report object and hands it this component's Site, so the report works
    ''' within the same container context as this wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSPathologyReport2

        rpt.Site = MyBase.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Always returns Nothing, so no key specific to the request is offered.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    ''' <summary>
    ''' This setter and the ones below it discard any assigned value, so these settings cannot be
    ''' changed at run time.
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
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
End Class
