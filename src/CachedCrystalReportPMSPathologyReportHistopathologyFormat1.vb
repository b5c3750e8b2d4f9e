''' <summary>
''' Lets a Crystal Reports viewer cache the histopathology pathology report (format 1): CreateReport
''' builds a new report instance that shares this component's site, and the remaining members answer
''' the cache's questions with constants.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSPathologyReportHistopathologyFormat1
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  '
  ' ICachedReport Methods
  '

  Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    ' Each call makes a new object, so no report state carries over between calls to this method.
    Dim rpt As CrystalReportPMSPathologyReportHistopathologyFormat1 = New CrystalReportPMSPathologyReportHistopathologyFormat1()
    rpt.Site = Me.Site

    Return rpt

  End Function

  Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

    ' The default cache Key
    Dim key As String = Nothing

    ' Nothing is returned whatever the request holds, so a subclass must override this method to
    ' vary the key per request.
    Return key

  End Function

  Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set
    End Set
  End Property

  Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return false
    End Get
    Set
    End Set
  End Property

  Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' Assigned values are ignored; the timeout is always the library default.
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property

End Class
