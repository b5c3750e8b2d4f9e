' Five designer components, one per report, that each hand a fresh Crystal Reports document to the
' report-caching layer through ICachedReport. Each class differs only in the report type that
' CreateReport constructs. A caller asks CreateReport for a new ReportDocument, which gets the
' component's own Site. The caller then reads the fixed cache settings from the other members.
' Every setter throws its value away, so the settings change only in a subclass that overrides the
' Overridable members.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel
Imports System.Drawing

''' <summary>
''' The toolbox icon is read from the embedded resource "report.bmp" in the assembly that defines
''' ExportOptions, not from this project.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSHospitalRevenue
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' Returns a new report object on every call, so two callers never share one instance through
    ''' this method.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As ReportDocument = New CrystalReportPMSHospitalRevenue

        ' Gives the report the same container site as this component, so it can reach that
        ' container's services. If the component was never placed in a container, Site is Nothing
        ' and the report gets Nothing too.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key will be generated. 
        Return Nothing
    End Function

    ''' <summary>
    ''' The getter returns True whatever was assigned before. Setting IsCacheable = False and
    ''' reading it back still gives True.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' The IsCacheable property is ignored. 
        End Set
    End Property

    ''' <summary>
    ''' Always read as False, so the caching layer is never told to share database logon details for
    ''' this report.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' ShareDBLogonInfo is ignored.
        End Set
    End Property


    ''' <summary>
    ''' Every report in this file gives the caching layer the library's standard timeout. A
    ''' different timeout needs an override of this getter, because assignment has no effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
            ' The CacheTimeOut property is ignored. 
        End Set
    End Property

End Class

''' <summary>
''' Follows the same pattern as the class above. Only the report type built in CreateReport differs.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSIPDIncomeItemWise
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' A new report instance is built on each call and then sited like the others.
        Dim rpt As ReportDocument = New CrystalReportPMSIPDIncomeItemWise

        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Nothing tells the caching layer to build its default key, so requests are not split by any
    ''' custom part of the RequestContext.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key will be generated. 
        Return Nothing
    End Function

    ''' <summary>
    ''' The getter is fixed at True, so this report is always offered for caching.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' The IsCacheable property is ignored. 
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' ShareDBLogonInfo is ignored.
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
            ' The CacheTimeOut property is ignored. 
        End Set
    End Property

End Class

''' <summary>
''' A third wrapper with the same fixed cache settings, built around the machine-wise test result
''' report.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSMachineWiseTestResult
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As ReportDocument = New CrystalReportPMSMachineWiseTestResult

        ' Copies this component's Site onto the new report before returning it; Nothing is copied
        ' through unchanged.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key will be generated. 
        Return Nothing
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' The IsCacheable property is ignored. 
        End Set
    End Property

    ''' <summary>
    ''' The getter is fixed at False, and anything written through the setter is discarded.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' ShareDBLogonInfo is ignored.
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
            ' The CacheTimeOut property is ignored. 
        End Set
    End Property

End Class

''' <summary>
''' Same wrapper pattern again, here for the registration edit report.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSRegistrationEdit
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        ' Each call constructs a separate report object that the caller then owns.
        Dim rpt As ReportDocument = New CrystalReportPMSRegistrationEdit

        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key will be generated. 
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True even after a caller has written False, because the setter stores nothing.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' The IsCacheable property is ignored. 
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' ShareDBLogonInfo is ignored.
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
            ' The CacheTimeOut property is ignored. 
        End Set
    End Property

End Class

''' <summary>
''' Last wrapper in the file. It applies the same cache rules to the agency aging report.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_AgencyAging
    Inherits Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As ReportDocument = New CrystalReport_Airline_AgencyAging

        ' Passes the component's Site on so that the report and the component share one container.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' The default cache key will be generated. 
        Return Nothing
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(value As Boolean)
            ' The IsCacheable property is ignored. 
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False for this report as well; a subclass override is the only way to report True.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(value As Boolean)
            ' ShareDBLogonInfo is ignored.
        End Set
    End Property


    ''' <summary>
    ''' The timeout comes from the library constant, so this report expires from the cache on the
    ''' same schedule as the other four.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(value As TimeSpan)
            ' The CacheTimeOut property is ignored. 
        End Set
    End Property

End Class
