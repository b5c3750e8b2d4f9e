''' <summary>
''' Serves the cytology pathology report (format 1) to a Crystal Reports viewer through
''' ICachedReport, creating a new report object on each CreateReport call and reporting a fixed
''' caching policy: cacheable, no shared database logon, default timeout.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSPathologyReportCytologyFormat1
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  '
  ' ICachedReport Methods
  '

  Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim rpt As CrystalReportPMSPathologyReportCytologyFormat1 = New CrystalReportPMSPathologyReportCytologyFormat1()
    ' Copying Site lets the created report reach the same container services as this component.
    rpt.Site = Me.Site

    Return rpt

  End Function

  Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

    ' The default cache Key
    Dim key As String = Nothing

    Return key

  End Function

  Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' Always True whatever a caller assigns, because the setter body is empty.
      Return True
    End Get
    Set
    End Set
  End Property

  Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      ' The members are overridable, so only a subclass can change this value.
      Return false
    End Get
    Set
    End Set
  End Property

  Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property

End Class
