' Wraps the AlnoLia.CrystalReport_scm_PackingList report as an ICachedReport so that a report
' source can create and cache it. Only CreateReport builds anything. Every property returns a
' fixed value, and its setter discards whatever is assigned.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_scm_PackingList
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport


    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns a new report on every call, and this component keeps no instance between calls.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport


        Dim rpt As AlnoLia.CrystalReport_scm_PackingList

        rpt = New AlnoLia.CrystalReport_scm_PackingList()
        ' Passes on this component's container site, which is Nothing until the component is
        ' sited.
        rpt.Site = Site

        Return rpt

    End Function

    ''' <summary>
    ''' Always True, so the report is allowed into the cache.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, so database logon details are not shared.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Every instance uses the shared default timeout.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As System.TimeSpan)
        End Set
    End Property

    ''' <summary>
    ''' Nothing means no request-specific key is supplied, and request is never read.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function



End Class
