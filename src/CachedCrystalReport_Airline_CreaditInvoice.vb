' Serves one Crystal Reports report through the cached-report interface. CreateReport returns a
' new document each time, and the caching settings it exposes are constants. Any value written to
' those properties is discarded by the empty setters.
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_CreaditInvoice
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' A new instance is built on every call, so no document object is shared between callers.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim _CrystalReport_Airline_CreaditInvoice As CrystalReport_Airline_CreaditInvoice = New CrystalReport_Airline_CreaditInvoice
        ' Sharing the site places the report in the same component container as its source.
        _CrystalReport_Airline_CreaditInvoice.Site = Me.Site
        Return _CrystalReport_Airline_CreaditInvoice
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request argument is ignored and the key stays Nothing.
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Reads the library's default timeout; assigning a TimeSpan leaves it unchanged.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
