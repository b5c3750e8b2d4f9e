Option Explicit On

Imports i000_SharedFunctions, SharedFunctions000Imports

''' <summary>
''' Wraps CrystalReportInventoryTrendingProducts so the viewer can cache it. Every setter below
''' discards its value, so behaviour changes only by overriding.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportInventoryTrendingProducts
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As CrystalReportInventoryTrendingProducts = New CrystalReportInventoryTrendingProducts() 
		' Passing this component's Site on gives the new report the same container and design-time
		' services.
		rpt.Site = Me.Site
        Return rpt
    End Function 
    Public Overridable Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The default is to let CrystalReportViewer or CrystalReportSource generate
        ' the key used to retrieve/store the cached report in the Cache. 
        ' However, you can customize the cache key for a particular request - different
        ' parameters, different export format, etc.
        ' This lets you modify the default behavior.
        Dim key As String = Nothing
        Return key
    End Function 
#Region " Component Designer Generated Code "
    ''' <summary>
    ''' Always True; assigning this property has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal Value As Boolean)
			
		End Set
	End Property
	''' <summary>
	''' Always False, whatever is assigned.
	''' </summary>
	Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False
		End Get
		Set(ByVal Value As Boolean)
			
		End Set
	End Property
	''' <summary>
	''' Uses the library's default timeout; setting another span is ignored.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal Value As TimeSpan)
			
		End Set
	End Property
#End Region 
End Class
