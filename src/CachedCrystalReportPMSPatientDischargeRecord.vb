Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Hands the report to the viewer through ICachedReport, so one built document can be reused
''' instead of rebuilt per request.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPatientDischargeRecord
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Private m_bIsCacheable As Boolean = True

    ''' <summary>
    ''' Off by default, so a cached copy is not reused under a different database logon.
    ''' </summary>
    Private m_bShareDBLogonInfo As Boolean = False

    Private m_nCacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable

        Get
            Return m_bIsCacheable
        End Get

        Set(ByVal Value As Boolean)

            m_bIsCacheable = Value

        End Set

    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo

        Get
            Return m_bShareDBLogonInfo
        End Get

        Set(ByVal Value As Boolean)

            m_bShareDBLogonInfo = Value

        End Set

    End Property

    Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return m_nCacheTimeOut
        End Get
        Set(ByVal Value As System.TimeSpan)
            m_nCacheTimeOut = Value
        End Set
    End Property

    ''' <summary>
    ''' Every call builds a new instance; reuse is left to the viewer's cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim oRpt As New CrystalReportPMSPatientDischargeRecord

        ' Gives the report this component's site, so it joins the same designer container.
        oRpt.Site = Me.Site


        Return oRpt

    End Function


    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        'The default key used for caching the report document in the session state is based on the ID
        'returned from the request context. If you need to customize the cache key for your application
        'you are free to create your own based on the properties in the request context object.

        Return key
    End Function

End Class
