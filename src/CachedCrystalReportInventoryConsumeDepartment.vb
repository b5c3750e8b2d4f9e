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
 Public Class CachedCrystalReportInventoryConsumeDepartment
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
      ' Always True. An assigned value is dropped, so a subclass must override the getter to
      ' disable caching.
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
      ' Fixed at False, so this report's logon details are not shared. An assignment cannot change
      ' that.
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
      ' This one constant drives the timeout for all of these cached report classes, so changing
      ' it changes every report. The setter silently ignores values.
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
    ' A new report object is created for every call.
    Dim rpt As New CrystalReportInventoryConsumeDepartment()
    ' Giving the report this component's Site places it in the same container, with the same
    ' services available.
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

    ' By returning Nothing, this class supplies no custom key. The request is not examined, so
    ' every request gets the same key treatment.
    Return key
  End Function

#End Region
End Class
