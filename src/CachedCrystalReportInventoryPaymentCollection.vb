' Exposes CrystalReportInventoryPaymentCollection through the Crystal Reports ICachedReport
' interface. CreateReport builds a new report on each call, and fixed property values mark it as
' cacheable, decline shared database logon info and take their expiry from the shared default
' timeout.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource


''' <summary>
''' The toolbox icon is the report.bmp resource, looked up by the namespace and assembly of
''' ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryPaymentCollection
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As  _
                        CrystalDecisions.CrystalReports.Engine.ReportDocument _
                        Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportInventoryPaymentCollection()
        ' Hands the report this component's site, which stays Nothing until the component is
        ' placed in a container.
        rpt.Site = MyBase.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As  _
                        RequestContext) As String _
                        Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        'The default is to return Nothing and 
        'we'll rely on the ASP.NET Cache to return us the correct object.
        'If we wanted to create our own cache then we could do so here for even quicker results.

        Return key
    End Function


    ''' <summary>
    ''' The getter always returns True, and the empty setter discards any value assigned.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements _
                        CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, so shared database logon info is declined; setting the property has no effect.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements _
                        CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Read from CachedReportConstants on every get; any TimeSpan assigned is dropped.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements _
                        CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

End Class
