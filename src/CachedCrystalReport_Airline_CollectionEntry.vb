' Wraps one Crystal Reports report so that it can be served through the library's cached-report
' interface. Each CreateReport call builds a new report document. The caching properties are
' hard-wired: reads return fixed values and assignments are ignored.
Imports System.ComponentModel

''' <summary>
''' The toolbox icon is the "report.bmp" resource, found through the assembly that holds
''' ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_CollectionEntry
    Inherits Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim _CrystalReport_Airline_CollectionEntry As CrystalReport_Airline_CollectionEntry = New CrystalReport_Airline_CollectionEntry
        ' The new report is handed this component's site, so it sits in the same container.
        _CrystalReport_Airline_CollectionEntry.Site = Me.Site
        Return _CrystalReport_Airline_CollectionEntry
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' No key is built from the request; Nothing is returned for every request.
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Fixed at True; setting the property changes nothing.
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
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
