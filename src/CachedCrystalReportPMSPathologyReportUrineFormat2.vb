' Wraps the CrystalReportPMSPathologyReportUrineFormat2 report so the Crystal Reports cache can
' create it on request. CreateReport is the only member that does any work. The properties return
' fixed values, and their setters drop whatever is assigned.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportUrineFormat2 : Inherits Component : Implements ICachedReport
#Region " Component Designer generated code "

	Public Sub New()
		MyBase.New()
	End Sub

#End Region

	''' <summary>
	''' A new report instance is made on every call and given this component's Site, so this method
	''' never hands the same report to two callers.
	''' </summary>
	Public Overridable Function CreateReport() As ReportDocument _
		Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim rpt As New CrystalReportPMSPathologyReportUrineFormat2

		rpt.Site = MyBase.Site
		Return rpt
	End Function

	Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
		Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		Dim key As String = Nothing

		Return key
	End Function

	Public Overridable Property IsCacheable() As Boolean _
		Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		Get
			Return True
		End Get
		Set(ByVal Value As Boolean)
		End Set
	End Property
	Public Overridable Property ShareDBLogonInfo() As Boolean _
		Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		Get
			Return False

		End Get
		Set(ByVal Value As Boolean)
		End Set
	End Property
	''' <summary>
	''' Uses the library's DEFAULT_TIMEOUT constant rather than a local value, and assigning a
	''' TimeSpan has no effect.
	''' </summary>
	Public Overridable Property CacheTimeOut() As TimeSpan _
		Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		Get
			Return CachedReportConstants.DEFAULT_TIMEOUT
		End Get
		Set(ByVal Value As TimeSpan)
		End Set
	End Property
End Class
