' Acts as a Crystal Reports cached-report source for the CrystalReportInventoryCustomerDue report.
' The engine calls CreateReport to get a report object, and reads IsCacheable, ShareDBLogonInfo
' and CacheTimeOut to decide whether to keep that object and for how long. Each property just
' reads or writes one field below, and every member is Overridable.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Takes the "report.bmp" resource from the assembly that defines ExportOptions as this component's
''' designer toolbox icon.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryCustomerDue
   Inherits Component
   Implements ICachedReport

#Region "Private member variables. "

   ''' <summary>
   ''' Caching is on by default, logon info is not shared, and the expiry comes from the shared
   ''' default constant.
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

       ' A new report is built on each call, so reuse depends only on the cache keeping it.
       Dim rpt As New CrystalReportInventoryCustomerDue
       ' Passes on this component's container site, which is Nothing when the component is not
       ' sited.
       rpt.Site = Me.Site

       Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
       ' Returns Nothing for every request, so no request-specific cache key is supplied.
       Dim key As String = Nothing

       Return key
   End Function
#End Region
End Class
