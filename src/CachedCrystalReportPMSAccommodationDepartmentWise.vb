' Serves CrystalReportPMSAccommodationDepartmentWise to the Crystal Reports cache via
' ICachedReport. Each call to CreateReport returns a new report instance. Caching behaviour is
' fixed by getters that ignore their setters: the report is always cacheable, never shares
' database logon info and uses the shared default timeout.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource


''' <summary>
''' The toolbox image is the report.bmp resource, resolved against the assembly and namespace of
''' ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSAccommodationDepartmentWise
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As  _
                        CrystalDecisions.CrystalReports.Engine.ReportDocument _
                        Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSAccommodationDepartmentWise()
        ' The report receives this component's site, which is Nothing when the component has not
        ' been sited.
        rpt.Site = MyBase.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As  _
                        RequestContext) As String _
                        Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        'The default is to return Nothing and 
        'we'll rely on the ASP.NET Cache to return us the correct object.
        'If we wanted to create our own cache then we could do so here for even quicker results.

        Return key
    End Function


    ''' <summary>
    ''' Returns True on every read, and writes are discarded by the empty setter.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements _
                        CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Always False, so shared database logon info is turned down; assignments do nothing.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements _
                        CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements _
                        CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' Taken from CachedReportConstants on each read, so any timeout assigned here has no
            ' effect.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

End Class
