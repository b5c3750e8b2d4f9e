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
 Public Class CachedCrystalReportAlnoLiaAccountsGeneralLedger2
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
      ' Returns True no matter what is set. Only an override of this getter can make the report
      ' uncacheable.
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
      ' Always False, so database logon details for this report stay unshared. The empty setter
      ' cannot alter this.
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
      ' All of these cached report classes share this constant, so one change alters every
      ' timeout. Assigning the property does nothing.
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
    ' Every call builds a new report, and no instance is held between calls.
    Dim rpt As New CrystalReportAlnoLiaAccountsGeneralLedger2()
    ' Handing over this component's Site puts the report in the same container and lets it reach
    ' that container's services.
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

    ' No custom key is produced. The request is left unread, so all requests for this report are
    ' keyed in the same way.
    Return key
  End Function

#End Region
End Class
