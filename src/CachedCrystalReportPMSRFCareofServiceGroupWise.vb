' Exposes one Crystal report type to a report caching service via ICachedReport. The service
' checks the fixed property values to decide on caching and its lifetime, calls CreateReport
' whenever it needs a new document, and asks GetCustomizedCacheKey for a key. No state is kept,
' since each setter ignores its value.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

    <ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
    Public Class CachedCrystalReportPMSRFCareofServiceGroupWise
        Inherits Component
        Implements ICachedReport

        Public Sub New()
            MyBase.New
        End Sub

        Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
            Get
                ' Always True; the empty setter means callers cannot disable caching for this
                ' report.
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
                ' The timeout is never per instance; each call returns the same shared default
                ' constant.
                Return CachedReportConstants.DEFAULT_TIMEOUT
            End Get
            Set
                'no-op
            End Set
        End Property

        Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
            Dim report As ReportDocument = New CrystalReportPMSRFCareofServiceGroupWise
            ' Copies this component's Site onto the report it creates, so it joins the same
            ' container; Site is Nothing when the component is unsited.
            report.Site = Site
            Return report
        End Function

        Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
            Dim key As String = Nothing
            'The default caching logic, to let the caching service decides the cache on it's own, leave the key/value as nothing.  '
            Return key
        End Function
    End Class
