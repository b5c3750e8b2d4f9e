' Exposes one Crystal Reports report as a cached report source. Each CreateReport call yields a
' separate document carrying this component's site. The caching properties report fixed values,
' and their setters have empty bodies, so writes are lost.
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_EBT_MailParcel
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim _CrystalReport_Airline_EBT_MailParcel As CrystalReport_Airline_EBT_MailParcel = New CrystalReport_Airline_EBT_MailParcel
        ' Passing the site on keeps the report inside the container that hosts this component.
        _CrystalReport_Airline_EBT_MailParcel.Site = Me.Site
        Return _CrystalReport_Airline_EBT_MailParcel
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The same result comes back for any request: Nothing, because the request is never
        ' consulted.
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Caching is reported as enabled no matter what is assigned.
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Logon information is never shared; the setter has no effect.
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
