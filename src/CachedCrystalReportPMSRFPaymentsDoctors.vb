' Wraps the CrystalReportPMSRFPaymentsDoctors report in the ICachedReport contract so the Crystal
' Reports engine can cache it. The engine asks CreateReport for a report object and uses
' IsCacheable, ShareDBLogonInfo and CacheTimeOut to control caching, logon sharing and expiry.
' Each of those properties reads or writes a single private field, and all members are
' Overridable.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' The toolbox image is the "report.bmp" resource found in the assembly of ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSRFPaymentsDoctors
   Inherits Component
   Implements ICachedReport

#Region "Private member variables. "

   ''' <summary>
   ''' Starts cacheable, with database logon info not shared and the expiry from the default
   ''' constant.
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

       ' A fresh report object is returned on each call, and any reuse is left to the cache.
       Dim rpt As New CrystalReportPMSRFPaymentsDoctors
       ' Copies this component's site to the report, so both are sited in the same container, or
       ' both are Nothing.
       rpt.Site = Me.Site

       Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
       ' Every request yields Nothing here, so the request adds nothing to the cache key.
       Dim key As String = Nothing

       Return key
   End Function
#End Region
End Class
