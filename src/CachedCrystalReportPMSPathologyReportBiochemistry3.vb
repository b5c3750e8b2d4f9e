' Wraps the typed report class in the other file as a designer component that the caching layer
' can query for settings and for new report instances. Each cache setting is fixed in its getter
' and its setter discards the assigned value, so nothing set in a designer or in code changes it.
' CreateReport returns a fresh report that shares this component's Site.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSPathologyReportBiochemistry3
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    <Browsable(False)>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
            'Do nothing
        End Set
    End Property

    <Browsable(False)>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            'Do nothing
        End Set
    End Property

    <Browsable(False)>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The timeout is the shared constant for every instance; a per-component value cannot
            ' be kept, because the setter ignores it.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSPathologyReportBiochemistry3 = New CrystalReportPMSPathologyReportBiochemistry3
        ' Gives the new report the same ISite as this component, so both resolve services through
        ' the same container.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned for every request; no key is built from the request.
        Dim key As String = Nothing
        Return key
    End Function

End Class
