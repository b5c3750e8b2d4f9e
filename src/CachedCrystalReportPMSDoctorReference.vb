' Serves the CrystalReportPMSDoctorReference report to the Crystal Reports caching layer through
' ICachedReport. CreateReport builds the report object, while IsCacheable, ShareDBLogonInfo and
' CacheTimeOut tell the cache whether to hold it, whether to share database logon info, and when
' it expires. The three properties only wrap the fields declared below, and subclasses may
' override any member.
Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Tells the designer to show the "report.bmp" image from the ExportOptions assembly in the
''' toolbox.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSDoctorReference
   Inherits Component
   Implements ICachedReport

#Region "Private member variables. "

   ''' <summary>
   ''' Initial policy: cacheable, unshared logon info, and the timeout from the common constant.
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

       ' Every call creates a separate report instance, and the cache owns any reuse.
       Dim rpt As New CrystalReportPMSDoctorReference
       ' Gives the report the same site as this wrapper, or Nothing if this wrapper has no site.
       rpt.Site = Me.Site

       Return rpt
   End Function

   Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
       ' Nothing is returned whatever the request holds, so no custom key is added.
       Dim key As String = Nothing

       Return key
   End Function
#End Region
End Class
