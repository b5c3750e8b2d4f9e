' Supplies a cacheable Crystal Reports source for the employee payment history report: the
' properties hold constant cache settings, and each CreateReport call produces a separate report
' document carrying this component's Site.
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportOMSEmployeePaymentHistory
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' Returns True regardless of assignments, which the setter ignores.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns False, so logon information is not shared; assigned values have no effect.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Reads the common CachedReportConstants timeout; the setter leaves it unchanged.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)

        End Set
    End Property



   Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

          Dim oRpt As New CrystalReportOMSEmployeePaymentHistory()


          ' Assigning Site places the report in this component's container.
          oRpt.Site = Me.Site

            Return oRpt
        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

          ' Left as Nothing for every request, so the request parameter never influences the
          ' returned key.
          Dim key As String = Nothing


          Return key
        End Function
End Class
