' Supplies a cacheable Crystal Reports source for the employee allegations report: fixed cache
' settings are read through the properties, and CreateReport builds a new report document sharing
' this component's Site.
Imports System.ComponentModel
Imports CrystalDecisions.ReportSource

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportOMSEmployeeAllegations
    Inherits Component
    Implements ICachedReport
    ''' <summary>
    ''' Always True; the setter discards any assigned value.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, so logon information is not shared; assignments are ignored.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
        End Set
    End Property


    ''' <summary>
    ''' Comes from the shared CachedReportConstants default; assigned values are discarded.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)

        End Set
    End Property



   Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

          Dim oRpt As New CrystalReportOMSEmployeeAllegations()


          ' Copying Site places the new report in the same container as this component.
          oRpt.Site = Me.Site

            Return oRpt
        End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

          ' Stays Nothing for every request, so no request-specific key is supplied and the
          ' request argument is never read.
          Dim key As String = Nothing


          Return key
        End Function
End Class
