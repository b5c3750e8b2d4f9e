' Binds the expenses report layout, stored as an embedded .rpt resource, to a typed ReportClass
' and pairs it with a cache component that produces it. The report class holds no logic of its
' own: its overrides name the resource to load, and its read-only properties give typed access to
' thirteen sections and five parameter fields by fixed position. Callers set values such as the
' date range through the Parameter_ properties before viewing or exporting. The cache component
' builds a new report on each CreateReport call, and its cache settings are constants that the
' setters cannot change.
Imports System
Imports System.ComponentModel
Imports System.Drawing

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class CrystalReportAlnoLiaExpenses
Inherits ReportClass

    ''' <summary>
    ''' Empty constructor; the layout is supplied by the resource named in the overrides below.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Short resource name of the layout; the setter is empty, so the name cannot be redirected at
    ''' run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportAlnoLiaExpenses.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; as with the other overrides here, assignments are ignored.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fully qualified resource name, a namespace prefix plus the file name, which has to match the
    ''' embedded .rpt for the layout to load.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "AlnoLia.CrystalReportAlnoLiaExpenses.rpt"
        End Get
        Set(ByVal value As String)
            '  Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Sections are fetched by position, so each property is tied to the section order in the .rpt:
    ''' Section1 is index 0, and reordering sections in the designer would make these names point at
    ''' different sections. The two attributes keep these accessors out of the property grid and out
    ''' of designer-serialized code.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    ''' <summary>
    ''' Indexes 1 and 2 both hold report header sections, with ReportHeaderSection3 coming before
    ''' ReportHeaderSection2, so the numeric suffix does not follow position.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    ''' <summary>
    ''' Three group headers occupy indexes 4 to 6 in the order 2, 3, 1, and the matching footers at
    ''' 8 to 10 run 1, 3, 2, the exact reverse, which is what nested groups produce: the outermost
    ''' header opens first and its footer closes last.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    ''' <summary>
    ''' Index 7 sits between the last group header and the first group footer, the position of the
    ''' detail section in Crystal's section order.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    ''' <summary>
    ''' Indexes 11 and 12 follow the group footers and close the list; Section5 is the highest index
    ''' this class exposes.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property


    ''' <summary>
    ''' Parameters are also fetched by position, 0 to 4, so the parameter fields in the .rpt must
    ''' stay in the order DateFrom, DateTo, ReportTitle, ReportLanguage, ReportOption for these
    ''' names to return the right field.
    ''' </summary>
    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False)> _
   <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_ReportTitle() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
   Public ReadOnly Property Parameter_ReportLanguage() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property

    ''' <summary>
    ''' Highest parameter index used here; an added parameter in the .rpt gets no typed accessor
    ''' unless one is written for index 5.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_ReportOption() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property


End Class


''' <summary>
''' Cache wrapper for the expenses report, following the same pattern as the other cached
''' components: a new instance per CreateReport call and fixed settings.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReportAlnoLiaExpenses
Inherits Component
Implements ICachedReport
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Creates a new report on each call and copies this component's Site so that the report shares
    ''' the wrapper's design container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As New CrystalReportAlnoLiaExpenses
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' No custom key; returning Nothing leaves keying of the request to the caching framework.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

    ''' <summary>
    ''' Reported as cacheable regardless of any value assigned.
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

    ''' <summary>
    ''' Uses the library's default timeout; the setter discards any TimeSpan passed in.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
