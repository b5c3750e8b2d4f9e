' Wraps three report types, CrystalReportPMS_IPD_FollowupPhysician, CrystalReportPMS_IPD_Treatment
' and CrystalReportPMS_IPD_ClinicalHistory, as components that implement Crystal Reports'
' ICachedReport. A report host can then ask a wrapper for a fresh ReportDocument instead of
' constructing one itself. The three classes are identical apart from the report type they
' construct. Each caching setting is fixed in its getter and every setter discards its value, so
' cache behaviour can only be changed by overriding the Overridable members in a subclass.
' CreateReport is the only place a report object is created.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' The ToolboxBitmap attribute only sets the icon this component shows in a designer toolbox and
''' has no effect at run time.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMS_IPD_FollowupPhysician
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    ''' <summary>
    ''' Always reads True, because the setter ignores its value; a caller that assigns IsCacheable =
    ''' False still gets True on the next read.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set

    End Property

    ''' <summary>
    ''' Fixed at False in the same way; anything written to it is discarded.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' The timeout is the library constant CachedReportConstants.DEFAULT_TIMEOUT, not a value held
    ''' by this class; an assigned TimeSpan is dropped, so only an override can change it.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Each call builds a new report instance and keeps no reference to it, so repeated calls
    ''' return distinct objects and reuse is left to whoever calls this interface.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMS_IPD_FollowupPhysician
        ' Copying Site places the new report in the same component site as this wrapper; if the
        ' wrapper is not sited, Site is Nothing and the report is unsited too.
        rpt.Site = Me.Site
        CreateReport = rpt
    End Function

    ''' <summary>
    ''' Returns Nothing for every request without reading request, so this class never supplies a
    ''' per-request key to tell requests apart.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

End Class
''' <summary>
''' Same pattern as the class above, except that CreateReport constructs
''' CrystalReportPMS_IPD_Treatment.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMS_IPD_Treatment
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'Do nothing
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMS_IPD_Treatment
        rpt.Site = Me.Site
        CreateReport = rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

End Class
''' <summary>
''' Same pattern again, with CreateReport constructing CrystalReportPMS_IPD_ClinicalHistory.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMS_IPD_ClinicalHistory
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set

    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            'Do nothing
        End Set
    End Property


    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportPMS_IPD_ClinicalHistory
        rpt.Site = Me.Site
        CreateReport = rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        Return key
    End Function

End Class
