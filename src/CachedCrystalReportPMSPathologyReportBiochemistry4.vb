' Wraps the Crystal report class CrystalReportPMSPathologyReportBiochemistry4 in a component that
' a report cache can use as a factory. The host reads the cache settings and calls CreateReport to
' get a new report object that carries this component's Site. The settings are fixed: caching is
' on, database logon info is not shared, the timeout is the shared default, and no custom key is
' made.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.ComponentModel
Imports CrystalDecisions.Shared

<Drawing.ToolboxBitmap(GetType(
    CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportBiochemistry4
    Inherits Component
    Implements ICachedReport

    Public Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        'The default cache Key is ReportSource ID 
        'However, you can customize the report cache 
        'Key based on the logon user or other information passed.
        'If the return value is nothing or empty string, Default
        ' cache key is used

        Return key
    End Function

    ''' <summary>
    ''' The setters of IsCacheable, ShareDBLogonInfo and CacheTimeOut throw the value away, so the
    ''' getters' constants are the only values the cache ever sees.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSPathologyReportBiochemistry4 = New CrystalReportPMSPathologyReportBiochemistry4
        ' Copying Site gives the new report the same container and services as this component;
        ' each call returns a separate instance.
        rpt.Site = Me.Site
        Return rpt

    End Function
End Class
