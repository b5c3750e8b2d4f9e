' Lets a report caching service build and cache one Crystal report type through the ICachedReport
' members. The service reads the three properties to decide whether and for how long to cache,
' calls CreateReport for a fresh document, and asks GetCustomizedCacheKey for a key. Every getter
' returns a fixed value and every setter stores nothing.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

    <ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCrystalReportPMSRFCareofAreaWise
        Inherits Component
        Implements ICachedReport

        Public Sub New()
            MyBase.New
        End Sub

        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                ' Fixed at True, so assigning False through the setter cannot turn caching off.
                Return True
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
            Get
                Return False
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
            Get
                ' Any TimeSpan assigned is discarded; the timeout always comes from the shared
                ' default constant.
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            Dim report As ReportDocument = New CrystalReportPMSRFCareofAreaWise
            ' Passes this component's Site on to the new report, so both share one container;
            ' outside a container it is Nothing.
            report.Site = Site
            Return report
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
            Dim key As String = Nothing
            'The default caching logic, to let the caching service decides the cache on it's own, leave the key/value as nothing.  '
            Return key
        End Function
    End Class
