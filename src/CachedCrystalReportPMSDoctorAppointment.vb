Imports System.ComponentModel
Imports CrystalDecisions.ReportSource

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSDoctorAppointment
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' The getter always returns True and the setter discards any assigned value, so this report
    ''' always reports itself as cacheable.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False regardless of assignment, since the empty setter drops the value.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' The timeout is fixed to DEFAULT_TIMEOUT, and any value set is discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)

        End Set
    End Property



   Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

          ' Each call gives a new report sharing this component's Site.
          Dim oRpt As New CrystalReportPMSDoctorAppointment()


          ' Copying the Site places the new report in the same container as this component; an
          ' unsited component passes Nothing.
          oRpt.Site = Me.Site

            Return oRpt
        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

          ' The key is never assigned, so every request gets Nothing back, whatever the request
          ' contains.
          Dim key As String = Nothing


          Return key
        End Function
End Class
