' Makes the CrystalReportInventorySaleReturnReceipt typed report available through ICachedReport
' as a toolbox component. IsCacheable, ShareDBLogonInfo and CacheTimeOut return True, False and
' the shared default timeout whatever is assigned to them. Each CreateReport call returns a new
' report that carries this component's Site, and the custom cache key is always Nothing.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Design

<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventorySaleReturnReceipt
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The getter is fixed at True, so callers see the report as cacheable even after setting
    ''' False, because the empty setter ignores the value.
    ''' </summary>
    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False

        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rptDoc As CrystalReportInventorySaleReturnReceipt = New CrystalReportInventorySaleReturnReceipt
        ' Because the report gets the wrapper's Site, it shares the wrapper's container context,
        ' and that context is Nothing when the wrapper is unsited.
        rptDoc.Site = Site
        Return rptDoc
    End Function


    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function


End Class
