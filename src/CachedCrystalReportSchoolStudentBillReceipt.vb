<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportSchoolStudentBillReceipt
    Inherits Global.System.ComponentModel.Component

    Implements Global.CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable

        Get
            ' The getter is fixed at True and the setter drops its value, so callers cannot turn
            ' caching off.
            Return True
        End Get
        Set(ByVal value As Boolean)

            ' Do nothing
        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo

        Get
            ' Database logon is not shared between cached reports, whatever a caller assigns.
            Return False
        End Get
        Set(ByVal value As Boolean)

            ' Do nothing
        End Set

    End Property

    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut

        Get
            ' The library default always applies. Values set from outside are ignored.
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As Global.System.TimeSpan)

            ' Do nothing
        End Set

    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport

        Dim report As New CrystalReportSchoolStudentBillReceipt

        ' This component's Site is handed on as-is, and is Nothing when the component has no
        ' container.
        report.Site = Me.Site

        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' The key stays Nothing for every request, so the request's contents never become part of
        ' the key here.
        Dim key As String = Nothing

        '*** If key is Nothing, the key used for Caching will be generate by the CR, otherwise the
        '*** key returned will be used. 
        '*** Example: if the report can be customized through the URL with a parameter like CustomerID='ALFKI', 
        '*** the return value should be "CustomerID='ALFKI'" 

        Return key
    End Function
End Class
