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
 Public Class CachedCrystalReportInventoryRequisitionDepartmentApproved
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
      ' Always True, whatever is assigned. A subclass must override the getter to turn caching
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
      ' Always False, so this report keeps its own database logon details. The empty setter cannot
      ' turn sharing on.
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
      ' Each of these cached report classes reads this one shared constant, so changing it changes
      ' every timeout. The setter is empty, so assigned values are dropped.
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
    ' A fresh report object is built on every call and never reused.
    Dim rpt As New CrystalReportInventoryRequisitionDepartmentApproved()
    ' The new report takes this component's Site, so it joins the same container and can reach its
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

    ' Nothing means no custom key is supplied. The request argument is never read, so every
    ' request for this report gets the same key treatment.
    Return key
  End Function

#End Region
End Class
