''' <summary>
''' Exposes the inventory item transaction report to a Crystal Reports viewer as a cacheable
''' component: CreateReport hands out a new report instance on each call, while the other members
''' fix the caching policy at constant values.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryItemTransaction
  Inherits System.ComponentModel.Component
  Implements CrystalDecisions.ReportSource.ICachedReport

  '
  ' ICachedReport Methods
  '

  Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim rpt As CrystalReportInventoryItemTransaction = New CrystalReportInventoryItemTransaction()
    rpt.Site = Me.Site

    Return rpt

  End Function

  Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

    ' The default cache Key
    Dim key As String = Nothing

    ' The request argument is never read, so every request yields the same Nothing key.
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
      ' Fixed at False; writes through the empty setter are dropped, so callers cannot turn
      ' sharing on.
      Return false
    End Get
    Set
    End Set
  End Property

  Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' The timeout is the library's default constant and cannot be changed by assignment.
      Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
    End Set
  End Property

End Class
