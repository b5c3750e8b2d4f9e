' Wraps an embedded Crystal Reports layout as a strongly typed report class, and adds a component
' that builds instances of it for report caching. CrystalReportPMSPathologyReportCBCWithImage2
' finds its .rpt through the resource names it overrides. It exposes each layout section and each
' parameter field by fixed position in the loaded definition, so every accessor relies on the .rpt
' keeping the same order. CachedCrystalReportPMSPathologyReportCBCWithImage2 creates a new report
' in CreateReport and gives it its own component Site. It reports fixed cache settings, and its
' setters discard any value assigned to them.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
''' <summary>
''' The section and parameter accessors below index into the base class's ReportDefinition and
''' DataDefinition by position. Their names are only labels and do no lookup, so renaming a property
''' changes nothing about which object it returns.
''' </summary>
Public Class CrystalReportPMSPathologyReportCBCWithImage2
  Inherits ReportClass

#Region "Constructor"
  ''' <summary>
  ''' Calls only the base constructor and adds no state of its own, so everything the report shows
  ''' comes from the .rpt located through the resource properties below.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

#End Region

#Region "Overrides"
  ''' <summary>
  ''' Holds the bare .rpt file name, while FullResourceName adds the namespace prefix to the same
  ''' file name. If the .rpt is renamed, both strings have to change together.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "CrystalReportPMSPathologyReportCBCWithImage2.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  ''' <summary>
  ''' Fixed to True, and the setter throws the value away, so assigning False is accepted and then
  ''' silently ignored, just as for the other overrides in this region.
  ''' </summary>
  Public Overrides Property NewGenerator() As Boolean
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property
  ''' <summary>
  ''' Must equal the manifest name of the embedded .rpt, which is the AlnoLia namespace plus the
  ''' file name. Renaming the namespace or the .rpt without updating this string stops the report
  ''' from resolving.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      Return "AlnoLia.CrystalReportPMSPathologyReportCBCWithImage2.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property
#End Region

#Region "Sections"

  ''' <summary>
  ''' Sections are fetched by index, not by name. Index 0 is whatever section comes first in the
  ''' loaded definition. If sections are added, removed or moved in the .rpt, these properties
  ''' return a different section, and an index past the end of the collection is out of range.
  ''' </summary>
  <Browsable(False), _
   DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' ReportHeaderSection9 is position 1, the second section, even though its number is 9. The
      ' numeric suffixes on these names do not follow the index order.
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection10() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection11() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection15() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' ReportHeaderSection15 at index 7 closes the run of eight report-header accessors, which
      ' covers indexes 0 through 7.
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Section2 at index 8 falls between the last report-header accessor (7) and the first
      ' page-header accessor (9).
      Return Me.ReportDefinition.Sections(8)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The page-header accessors take indexes 9 through 14. Their suffixes run 14, 13, 6, 3, 4,
      ' 7, so a property's name cannot be used to work out its position.
      Return Me.ReportDefinition.Sections(9)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(10)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(11)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(12)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(13)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(14)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' The group-header accessors cover indexes 15 through 21, for example GroupHeaderSection12
      ' at 17 and GroupHeaderSection2 at 21.
      Return Me.ReportDefinition.Sections(15)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(16)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(17)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(18)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(19)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(20)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(21)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Section3 at index 22 separates the group headers from the three group footers at 23, 24
      ' and 25.
      Return Me.ReportDefinition.Sections(22)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(23)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(24)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(25)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Section4 at index 26 comes right after GroupFooterSection4 (25) and before the eight
      ' report-footer accessors at 27 through 34.
      Return Me.ReportDefinition.Sections(26)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(27)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(28)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(29)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection9() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(30)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(31)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(32)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(33)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(34)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' PageFooterSection3 uses the highest index here, 35, so this class expects the definition
      ' to hold at least 36 sections.
      Return Me.ReportDefinition.Sections(35)
    End Get
  End Property

#End Region

#Region "Properties"
  <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_AppointmentDate() As IParameterField
    Get
      ' Parameters are also positional in DataDefinition.ParameterFields: AppointmentDate is field
      ' 0, Pad is 1 and UserName is 2. Reordering the parameters in the .rpt changes what each
      ' property returns.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_Pad() As IParameterField
    Get
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_UserName() As IParameterField
    Get
      ' Index 2 is the highest parameter position used, so the report needs at least three
      ' parameter fields for these accessors to work.
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

#End Region

End Class

''' <summary>
''' The ToolboxBitmap attribute takes its toolbox icon from the "report.bmp" resource in the
''' assembly that defines ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportPMSPathologyReportCBCWithImage2 : Inherits Component : Implements ICachedReport

#Region "Constructor"
  Public Sub New()
    MyBase.New()
  End Sub
#End Region

#Region "Properties"
  <Browsable(False)> _
  Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      ' Always True, so this report is offered for caching. Assigning False is discarded by the
      ' empty setter.
      Return True
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  <Browsable(False)> _
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      ' Always False for sharing database logon information, and assigning to it has no effect.
      Return False
    End Get
    Set(ByVal value As Boolean)
      ' do nothing
    End Set
  End Property

  <Browsable(False)> _
  Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      ' Returns the library's CachedReportConstants.DEFAULT_TIMEOUT, so this class has no cache
      ' lifetime of its own and the setter cannot override the default.
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
      ' do nothing
    End Set
  End Property

#End Region

#Region "Methods"
  ''' <summary>
  ''' Each call builds a separate report instance. Nothing is kept in a field, so two calls give two
  ''' independent reports.
  ''' </summary>
  Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

    Dim objectToCache As New CrystalReportPMSPathologyReportCBCWithImage2
    ' Copies this component's Site onto the new report so it sits in the same container as its
    ' creator. If this component has no Site, the report gets none either.
    objectToCache.Site = Me.Site
    Return objectToCache

  End Function

  ''' <summary>
  ''' Ignores the request: no field of the RequestContext is read.
  ''' </summary>
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Returns Nothing, so no custom cache key is supplied for any request.
    Dim key As String = Nothing

    ' The default key does not take into account security, locale, and parameters.
    Return key

  End Function

#End Region

End Class
