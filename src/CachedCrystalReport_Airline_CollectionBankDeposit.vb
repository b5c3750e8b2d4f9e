' Supplies a cache-aware source for one Crystal Reports report. A caller asks this component for a
' fresh report document and reads fixed caching settings from it. CreateReport is the only member
' that does work; the properties return constants and their setters drop whatever is assigned.
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_CollectionBankDeposit
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim _CrystalReport_Airline_CollectionBankDeposit As CrystalReport_Airline_CollectionBankDeposit = New CrystalReport_Airline_CollectionBankDeposit
        ' Copying the site lets the new document join the same designer or container as this
        ' component.
        _CrystalReport_Airline_CollectionBankDeposit.Site = Me.Site
        Return _CrystalReport_Airline_CollectionBankDeposit
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The request is not read, so every call returns Nothing instead of a request-specific
        ' key.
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

    ''' <summary>
    ''' Always False, so database logon details are not shared.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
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
