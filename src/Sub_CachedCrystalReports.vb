Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Wraps CrystalReport_scm_ItemReceive as a designer component the engine can cache. The toolbox
''' icon comes from the "report.bmp" resource in the assembly that holds ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_scm_ItemReceive
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' The setter always throws NotSupportedException, so the value stays fixed at True.
            ' Caching can only be changed by editing the getter.
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' This is fixed at False for every report in this file. Assigning it throws, like the other
    ''' two properties.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This constant is shared by all six classes, so changing it changes the lifetime of
            ' every cached report here.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReport_scm_ItemReceive()
        ' The report gets this component's Site, so it sits in the same container. Site is Nothing
        ' when the component was never added to a container, and the report then has no site
        ' either.
        rpt.Site = Me.Site
        ' Every call returns a new report. Nothing here reuses an earlier instance; reuse is left
        ' to the engine's cache.
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        ' Returning Nothing rather than a key string leaves the choice of cache key to the engine.
        Return key
    End Function

#End Region

End Class

''' <summary>
''' This wrapper follows the same fixed rules as the first class in this file, for
''' CrystalReport_Airline_Collection_Deposit_2.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_Airline_Collection_Deposit_2
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Assigning throws, so the report is always cacheable.
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReport_Airline_Collection_Deposit_2()
        ' This passes the component's Site on, which is Nothing when the component is unsited.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

''' <summary>
''' This wrapper has the same fixed settings, for CrystalReport_scm_Plan.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_scm_Plan
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            ' This comes from the shared default, so it cannot be tuned per class while the setter
            ' throws.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReport_scm_Plan()
        ' Site is copied before the report is handed to the engine.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

''' <summary>
''' This wrapper has the same fixed settings, for CrystalReport_scm_Requisition.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport_scm_Requisition
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Database logon info is not shared for this report either.
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReport_scm_Requisition()
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        ' A Nothing key means the engine's default key is used.
        Return key
    End Function

#End Region

End Class

''' <summary>
''' This wrapper has the same fixed settings, for CrystalReportInventorySales_Summary.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventorySales_Summary
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Assigning throws, so the report is always cacheable.
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportInventorySales_Summary()
        ' A fresh report is created on each call, carrying this component's Site.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class

''' <summary>
''' This wrapper has the same fixed settings, for CrystalReportInventoryStatusItemReceive.
''' </summary>
<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryStatusItemReceive
    Inherits System.ComponentModel.Component
    Implements ICachedReport

#Region "ICachedReport Members"

    ''' <summary>
    ''' Set this value to true or false depending on whether you want to allow the report to be cached
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Assigning throws, so the timeout is always the shared default.
            Throw New NotSupportedException()
        End Set
    End Property

    ''' <summary>
    ''' The ReportCreator function just returns a new instance of the report that we want to cache.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New CrystalReportInventoryStatusItemReceive()
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' Use the default caching mechanism provided by Crystal Reports
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' This will be the default behavior
        Dim key As String = Nothing
        ' A Nothing key means the engine's default key is used.
        Return key
    End Function

#End Region

End Class
