' Wraps CrystalReport_scm_SalesOrder behind ICachedReport. A call to CreateReport yields a new
' report that shares this component's Site. The rest of the contract is answered with constants:
' cacheability on, logon sharing off, no custom key and the shared default timeout.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<Global.System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>  _
Public Class CachedCrystalReport_scm_SalesOrder
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As ReportDocument
        report = New CrystalReport_scm_SalesOrder()
        ' Ties the report to the same Site as this component, which is Nothing if the component
        ' has no site.
        report.Site = Me.Site
        Return report
    End Function

    Public Overloads Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' This stays True because the setter keeps nothing.
            Return True
        End Get
        Set
        End Set

    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set

    End Property


    ' // Use default saved data expiration time
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            ' The value is read from CachedReportConstants on each get, and nothing set here
            ' replaces it.
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set

        End Set

    End Property

End Class
