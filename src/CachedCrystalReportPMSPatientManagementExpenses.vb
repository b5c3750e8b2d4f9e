''' <summary>
''' Implements ICachedReport so Crystal Reports caching can create the patient management expenses
''' report on demand. Each CreateReport call constructs a separate
''' CrystalReportPMSPatientManagementExpenses and passes it this component's Site. IsCacheable,
''' ShareDBLogonInfo and CacheTimeOut return True, False and the library default timeout, and
''' assignments to them are dropped.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
  Public Class CachedCrystalReportPMSPatientManagementExpenses
      Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
      Get
        Return True
      End Get
      Set(ByVal Value As Boolean)
      End Set
    End Property 'IsCacheable

    ''' <summary>
    ''' This reads False whatever is assigned, so logon information is not marked for sharing.
    ''' </summary>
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

    Public Overridable Function CreateReport() As  CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
      Dim obj = New CrystalReportPMSPatientManagementExpenses

      ' Copies this component's Site, which may be Nothing, onto the new report.
      obj.Site = Site

      Return obj
    End Function 'CreateReport

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
      ' The key is left as Nothing and returned unchanged; the request is never examined.
      Dim key As String = Nothing

      Return key
    End Function 'GetCustomizedCacheKey

  End Class 'CachedCrystalReportPMSPatientManagementExpenses
