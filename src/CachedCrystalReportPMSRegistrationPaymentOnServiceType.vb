' Serves one Crystal report type to a report caching service through ICachedReport. The service
' reads the constant property values to decide on caching and expiry, calls CreateReport to get a
' freshly constructed document, and calls GetCustomizedCacheKey for a key. Nothing assigned
' through the setters is stored, so instances cannot be configured differently.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

    <ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCrystalReportPMSRegistrationPaymentOnServiceType
        Inherits Component
        Implements ICachedReport

        Public Sub New()
            MyBase.New
        End Sub

        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                ' Returns True however the property was set, so this report is always offered to
                ' the cache.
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
                ' Setting a different TimeSpan has no effect; the shared default constant is
                ' always returned.
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            Dim report As ReportDocument = New CrystalReportPMSRegistrationPaymentOnServiceType
            ' Hands the report this component's Site so it shares the same container; Site is
            ' Nothing when no container holds the component.
            report.Site = Site
            Return report
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
            Dim key As String = Nothing
            'The default caching logic, to let the caching service decides the cache on it's own, leave the key/value as nothing.  '
            Return key
        End Function
    End Class
