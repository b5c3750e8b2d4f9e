' Provides one Crystal Reports report through the library's cached-report interface. A caller
' obtains a fresh document from CreateReport, and that document is sited like this component. The
' caching settings are constants: each getter returns a fixed value, and each setter ignores its
' input.
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_Mail_And_Cargo_Manifest
    
    Inherits Component
    
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A separate document is created per call, so callers never receive the same instance.
        Dim _CrystalReport_Airline_Mail_And_Cargo_Manifest As CrystalReport_Airline_Mail_And_Cargo_Manifest = New CrystalReport_Airline_Mail_And_Cargo_Manifest
        ' The site carries over so that the report belongs to the same container.
        _CrystalReport_Airline_Mail_And_Cargo_Manifest.Site = Me.Site
        Return _CrystalReport_Airline_Mail_And_Cargo_Manifest
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key is left as Nothing whatever the request contains.
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Always True; writing False does not turn caching off.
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
            ' This is the library's default constant, and writes are discarded.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
