' Provides the Crystal Reports cache with the CrystalReportPMSRegistrationSummary report through
' ICachedReport. The cache calls CreateReport for a report object and consults IsCacheable,
' ShareDBLogonInfo and CacheTimeOut to decide whether to store it, whether to share logon details,
' and how long it lives. The properties are plain field accessors, and subclasses can override
' every member.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Uses the "report.bmp" resource in the assembly holding ExportOptions as the designer toolbox
''' icon.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSRegistrationSummary
   Inherits Component
   Implements ICachedReport

#Region "Private member variables. "

   ''' <summary>
   ''' By default the report is cacheable, logon info is kept separate, and the timeout comes from
   ''' the shared constant.
   ''' </summary>
   Private m_IsCacheable As Boolean = True
   Private m_shareDBLogonInfo As Boolean = False
   Private m_cacheTimeOut As TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT

#End Region

#Region "Public properies. "

   Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
       Get
           Return Me.m_IsCacheable
       End Get

       Set(ByVal Value As Boolean)
           Me.m_IsCacheable = Value
       End Set
   End Property ' IsCacheable

   Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
       Get
           Return Me.m_shareDBLogonInfo
       End Get
       Set(ByVal Value As Boolean)
           Me.m_shareDBLogonInfo = Value
       End Set
   End Property

   Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
       Get
           Return Me.m_cacheTimeOut
       End Get
       Set(ByVal Value As TimeSpan)
           Me.m_cacheTimeOut = Value
       End Set
   End Property

#End Region

#Region "Public methods. "

   Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

       ' A new report instance is made on every call, so keeping one is the cache's job.
       Dim rpt As New CrystalReportPMSRegistrationSummary
       ' Shares this component's site with the report, which is Nothing when this component is not
       ' in a container.
       rpt.Site = Me.Site

       Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
       ' Nothing is returned for any request, so no request-specific key part is supplied.
       Dim key As String = Nothing

       Return key
   End Function
#End Region
End Class
