' Supplies a cacheable Crystal Reports source for the employee daily duty roster report: the
' properties return fixed cache settings, and CreateReport returns a new report document that
' shares this component's Site.
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportOMSEmployeeDailyDutyRoster
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' Fixed at True; values passed to the setter are dropped.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False, so logon information is not shared; the setter does nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Uses the shared CachedReportConstants default timeout; the setter ignores its value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)

        End Set
    End Property



   Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

          Dim oRpt As New CrystalReportOMSEmployeeDailyDutyRoster()


          ' The new report takes this component's Site, joining the same container.
          oRpt.Site = Me.Site

            Return oRpt
        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

          ' Nothing is returned for every request; the request context is not consulted when
          ' forming a key.
          Dim key As String = Nothing


          Return key
        End Function
End Class
