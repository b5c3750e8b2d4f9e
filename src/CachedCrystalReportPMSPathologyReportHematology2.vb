' Adapts the report class CrystalReportPMSPathologyReportHematology2 to ICachedReport so a caching
' caller can request instances of it. CreateReport builds a fresh report object each time. The
' cache settings come from fixed getters whose setters discard any value.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSPathologyReportHematology2
    Inherits Component
    Implements ICachedReport
    
    ''' <summary>
    ''' Returns True whatever is assigned, because the setter body is empty, so caching cannot be
    ''' switched off through this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' Read fresh from CachedReportConstants.DEFAULT_TIMEOUT on every get; assigning a TimeSpan has
    ''' no effect.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            
        End Set
    End Property
    
    ''' <summary>
    ''' A new object per call, with this component's Site copied onto it so it joins the same
    ''' container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSPathologyReportHematology2 = New CrystalReportPMSPathologyReportHematology2
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' The request argument is never read, so every request gets the same key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        'Returning null is equivalent to not implementing this method
        Return key
    End Function
End Class
