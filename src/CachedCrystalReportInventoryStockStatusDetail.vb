<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryStockStatusDetail
    Inherits Global.System.ComponentModel.Component

    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get
            ' Caching is always on. The setter ignores assignments, so only this getter can change
            ' it.
            Return True
        End Get
        Set(ByVal value As Boolean)

            ' Do nothing
        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get
            ' Each cached report keeps its own database logon. Assignments are ignored.
            Return False
        End Get
        Set(ByVal value As Boolean)

            ' Do nothing
        End Set

    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get
            ' This is always the Crystal Reports default timeout. Assigned values are discarded.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As Global.System.TimeSpan)

            ' Do nothing
        End Set

    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim report As New CrystalReportInventoryStockStatusDetail

        ' The new report takes this component's Site, which is Nothing unless the component sits
        ' in a container.
        report.Site = Me.Site

        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' Nothing is returned for every request, so nothing from the request shapes the key here.
        Dim key As String = Nothing

        '*** If key is Nothing, the key used for Caching will be generate by the CR, otherwise the
        '*** key returned will be used. 
        '*** Example: if the report can be customized through the URL with a parameter like CustomerID='ALFKI', 
        '*** the return value should be "CustomerID='ALFKI'" 

        Return key
    End Function
End Class
