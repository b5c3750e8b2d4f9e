''' <summary>
''' Acts as the ICachedReport source for the patient referred-by report,
''' CrystalReportPMSPatientReferredBy. CreateReport returns a new instance per call, sited like this
''' component. The cache settings are constants (cacheable, no shared database logon, default
''' timeout), and the setters keep nothing.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
  Public Class CachedCrystalReportPMSPatientReferredBy
      Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
        Return True
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property 'IsCacheable

    Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
      Get
        Return False
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property 'ShareDBLogonInfo

    Overridable Property CacheTimeOut() As  TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
      Get
        Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
      End Get
      Set(ByVal Value As  TimeSpan)
      End Set
    End Property 'CacheTimeOut

    ''' <summary>
    ''' A new report object is built on every call; nothing is reused between calls.
    ''' </summary>
    Public Overridable Function CreateReport() As  CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim obj = New CrystalReportPMSPatientReferredBy

      ' The Site may be Nothing if this component is not sited.
      obj.Site = Site

      Return obj
    End Function 'CreateReport

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
      ' Nothing is returned for every request, and the request itself is not inspected.
      Dim key As String = Nothing

      Return key
    End Function 'GetCustomizedCacheKey

  End Class 'CachedCrystalReportPMSPatientReferredBy
