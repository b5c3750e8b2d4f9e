' Makes one Crystal report available as a cacheable designer component. ICachedReport reads its
' caching settings from three private fields. CreateReport hands back a new report object on each
' call, and GetCustomizedCacheKey supplies no custom key, whatever the request.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

''' <summary>
''' The icon shown in the toolbox is report.bmp, found relative to the ExportOptions type.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCrystalReportOMSUserLoginMachineRecords
    Inherits Component
    Implements ICachedReport
    Private m_isCacheable As Boolean = True
    Private m_shareDBLogonInfo As Boolean = False
    ''' <summary>
    ''' Defaults: caching on, database logon info not shared, and the shared default timeout
    ''' constant.
    ''' </summary>
    Private m_cacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT

    'Set the IsCacheable property with the desired cacheability setting
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return m_isCacheable
        End Get
        Set(ByVal Value As Boolean)
            m_isCacheable = Value
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return m_shareDBLogonInfo
        End Get
        Set(ByVal Value As Boolean)
            m_shareDBLogonInfo = Value
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return m_cacheTimeOut
        End Get
        Set(ByVal Value As TimeSpan)
            ' No range check is applied, so a zero or negative TimeSpan is accepted unchanged.
            m_cacheTimeOut = Value
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CrystalReportOMSUserLoginMachineRecords = New CrystalReportOMSUserLoginMachineRecords()
        ' A fresh report is built per call, and assigning Site puts it in the same container as
        ' this component.
        rpt.Site = Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returns Nothing for every request without examining the RequestContext.
        Dim key As String = Nothing
        Return key
    End Function

End Class
