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
 Public Class CachedCrystalReportInventoryStockReceiveMasterInvoice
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
      ' Fixed at True, and assignments are ignored. Only a subclass override of the getter can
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
      ' Always False, so logon details for this report are never shared. The empty setter leaves
      ' that fixed.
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
      ' This shared constant sets the timeout for every one of these cached report classes, so
      ' change it with care. Values assigned to the property are dropped.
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
    ' Each call creates a new report instance, and none is kept here.
    Dim rpt As New CrystalReportInventoryStockReceiveMasterInvoice()
    ' Copying this component's Site puts the new report in the same container and gives it that
    ' container's services.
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

    ' Returning Nothing supplies no custom key. The request is ignored, so every request for this
    ' report is keyed the same way.
    Return key
  End Function

#End Region
End Class
