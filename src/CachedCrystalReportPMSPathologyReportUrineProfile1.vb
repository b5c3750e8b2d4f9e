''' <summary>
''' Exposes the CrystalReportPMSPathologyReportUrineProfile1 report to the Crystal Reports caching
''' layer as a component. The cache calls CreateReport to get a document and reads the properties
''' for its policy. All of the properties return constants, so the wrapper keeps no state beyond the
''' Site it inherits from Component.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportUrineProfile1 : Inherits System.ComponentModel.Component : Implements CrystalDecisions.ReportSource.ICachedReport
#Region " Component Designer generated code "

    Public Sub New()
        MyBase.New()
    End Sub

#End Region

    ''' <summary>
    ''' Returns a fresh instance each time. Copying Site lets the report reach the same designer or
    ''' container services as this wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSPathologyReportUrineProfile1

        rpt.Site = MyBase.Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, and the result is Nothing for every request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Fixed at False, so database logon details are not shared, and the setter is empty.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False

        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property
End Class
