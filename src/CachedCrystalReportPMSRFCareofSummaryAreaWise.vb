' Adapts one Crystal report type to the ICachedReport contract, so a caching service can decide
' whether and how long to cache it and build new instances on demand. The properties return
' constants, CreateReport constructs a new document with this component's site, and
' GetCustomizedCacheKey supplies the key. Setters accept values but keep none.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

    <ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCrystalReportPMSRFCareofSummaryAreaWise
        Inherits Component
        Implements ICachedReport

        Public Sub New()
            MyBase.New
        End Sub

        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                ' Caching stays on for every instance because the getter ignores anything set.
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
                ' Whatever TimeSpan is assigned, the cache lifetime read back is the shared
                ' default constant.
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            Dim report As ReportDocument = New CrystalReportPMSRFCareofSummaryAreaWise
            ' The new document takes this component's Site, so it sits in the same container;
            ' without one, Site is Nothing.
            report.Site = Site
            Return report
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
            Dim key As String = Nothing
            'The default caching logic, to let the caching service decides the cache on it's own, leave the key/value as nothing.  '
            Return key
        End Function
    End Class
