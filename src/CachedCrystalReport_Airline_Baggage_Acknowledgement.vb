'''<summary>
'''Represents the cached version of CrystalReport_Airline_Baggage_Acknowledgement.
'''</summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCrystalReport_Airline_Baggage_Acknowledgement
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' The cache always sees true here. Writes to the property are swallowed by the empty setter.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Always false, so logon details are not shared from this entry. The setter ignores
            ' whatever is assigned.
            Return false
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' The timeout comes from the library's default constant rather than from anything
            ' specific to this report. The setter does nothing.
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        ' A new report instance is built on every call, so no report state carries over between
        ' cache misses.
        Dim report As CrystalReport_Airline_Baggage_Acknowledgement = New CrystalReport_Airline_Baggage_Acknowledgement
        ' The Site is handed over so the report belongs to the same container as the component
        ' that created it.
        report.Site = Me.Site
        Return report
    End Function
    
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Nothing is returned whatever the request holds, because the request parameter is not
        ' used at all.
        Dim key As String = Nothing
        Return key
    End Function
End Class
