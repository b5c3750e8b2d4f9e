<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryStockStatus
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' Send the out-of-process report back to the prcoess which creates the
        ' ReportSource object.
        Dim objRpt = New CrystalReportInventoryStockStatus
        objRpt.Site = Site
        Return objRpt
    End Function

    Public Overridable Property IsCacheable() As Boolean = True Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default would be calling this.GetType().ToString() but you can use this method to 
        ' further customize the key used to uniquely identify a report instance in the cache. 
        ' Two reports with the same key should be identical page by page.
        ' Keep in mind that this key has to be unique across the entire application.
        GetCustomizedCacheKey = Nothing
    End Function

    Public Overridable Property ShareDBLogonInfo() As Boolean = False Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

    Public Overridable Property CacheTimeOut() As System.TimeSpan = CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
End Class
