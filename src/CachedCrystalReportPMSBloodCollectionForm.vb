' Implements ICachedReport so Crystal Reports can cache CrystalReportPMSBloodCollectionForm.
' CreateReport constructs a new report for each request made of it. The properties return fixed
' values whatever is assigned: the report is cacheable, does not share database logon info and
' uses the common default timeout.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports CrystalDecisions.ReportSource


''' <summary>
''' The toolbox shows the report.bmp resource, located by way of the assembly and namespace of
''' ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSBloodCollectionForm
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Overridable Function CreateReport() As  _
                        CrystalDecisions.CrystalReports.Engine.ReportDocument _
                        Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMSBloodCollectionForm()
        ' Passes on this component's site, which is Nothing while the component belongs to no
        ' container.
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
    ''' Always True on read; since the setter does nothing, the value cannot be turned off.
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
    ''' Always False, so shared database logon info is declined; assigned values are lost.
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
            ' Comes from CachedReportConstants on every read; assigning a TimeSpan has no effect.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

End Class
