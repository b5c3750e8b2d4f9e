' Wraps the patient discharge report in a toolbox component that the Crystal Reports caching layer
' can use. CreateReport builds a fresh report on each call, and the other members return fixed
' cache settings whose setters ignore any value assigned.
Imports System
Imports System.ComponentModel
Imports System.Drawing

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSPatientDischarge
Inherits Component
Implements ICachedReport
Public Sub New()
    MyBase.New
End Sub

''' <summary>
''' Each call returns a new report instance carrying this component's Site, so the report joins the
''' same design container as its wrapper.
''' </summary>
Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim report As New CrystalReportPMSPatientDischarge
    report.Site = Me.Site
    Return report
End Function


Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String = Nothing
    Return key
End Function

''' <summary>
''' Assignments are dropped by the empty setter, so the getter always reports True.
''' </summary>
Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
        Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
End Property

Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
        Return False
    End Get
    Set(ByVal value As Boolean)
    End Set
End Property

Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
        Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
    End Set
End Property
End Class
