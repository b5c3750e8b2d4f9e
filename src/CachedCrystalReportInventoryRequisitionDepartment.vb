Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' --------------------------------------------------------------------------------
''' <summary>
''' This class is used for defining settings for caching for instances of a report.
''' </summary>
''' --------------------------------------------------------------------------------
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
 Public Class CachedCrystalReportInventoryRequisitionDepartment
   Inherits Component
   Implements ICachedReport

#Region "Constructors..."
   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Public constructor used for instantiating report caching objects.
   ''' </summary>
   ''' --------------------------------------------------------------------------------
   Public Sub New()
  End Sub
#End Region

#Region "Public Properties..."
   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Specifies if the report is cacheable.
   ''' Used by the CrystalReportViewer.
   ''' </summary>
   ''' --------------------------------------------------------------------------------
  <Browsable(False)> _
  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      ' Always True. The setter ignores its value, so only an overriding getter can switch caching
      ' off.
      Return True
   End Get
    Set(value As Boolean)

    End Set
  End Property

   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Specifies if the dbinfo can be shared between two reports
   ''' Used by the CrystalReportSource.
   ''' </summary>
   ''' --------------------------------------------------------------------------------
  <Browsable(False)> _
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      ' Always False, so database logon details stay separate for this report. The empty setter
      ' keeps it that way.
      Return False
   End Get
    Set(value As Boolean)

    End Set
  End Property

   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Specifies the length of time in minutes the server should cache the report.
   ''' Used by the CrystalReportSource.
   ''' </summary>
   ''' --------------------------------------------------------------------------------
   <Browsable(False)> _
  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      ' The timeout comes from one constant shared by all these cached report classes, so a change
      ' there affects every one. Assignments are discarded.
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
      'no-ops
    End Set
  End Property

#End Region

#Region "Public Methods..."
   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Creates an instance of the ReportDocument class of a particular report
   ''' for the purpose of being cached.
   ''' </summary>
   ''' --------------------------------------------------------------------------------
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    ' Each call yields a freshly built report rather than a stored one.
    Dim rpt As New CrystalReportInventoryRequisitionDepartment()
    ' The report inherits this component's Site, so it sits in the same container and can use its
    ' services.
    rpt.Site = Site
    Return rpt
  End Function

   ''' --------------------------------------------------------------------------------
   ''' <summary>
   ''' Override to return an alternative cache key (the default implementation
   ''' uses the ReportDocument.PrintOptions.DelimitedText property)
   ''' </summary>
   ''' --------------------------------------------------------------------------------
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    Dim key As String
    'Default implmentation- the type name of the CachedReport object is used as the key

    key = Nothing

    ' Nothing means no alternative key. The request is unused, so the key treatment is the same
    ' for every request of this report.
    Return key
  End Function

#End Region
End Class
