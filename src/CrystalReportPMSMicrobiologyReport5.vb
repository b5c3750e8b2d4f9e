' Wraps a Crystal Reports layout embedded in the assembly as a strongly typed ReportClass and
' pairs it with a component that hands out instances through the Crystal ICachedReport interface.
' The report class names its embedded resource through fixed string overrides. Every section and
' parameter property looks its target up by numeric position in the loaded definition rather than
' by name, so the whole class stays correct only while the .rpt keeps its current section and
' parameter order. The cached companion builds a new report object on every CreateReport call and
' copies its own Site onto it. Its caching settings are constants whose setters discard writes.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

''' <summary>
''' Typed handle on one embedded report: the base ReportClass does the loading and rendering, and
''' this class adds the resource names plus 41 section properties (indices 0 to 40) and 3 parameter
''' properties over the loaded definition.
''' </summary>
Public Class CrystalReportPMSMicrobiologyReport5
    Inherits ReportClass

    ''' <summary>
    ''' Does no work beyond the base constructor; which layout the engine uses is decided by the
    ''' resource-name overrides below, not by constructor arguments.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Short resource name of the embedded layout; it must stay consistent with FullResourceName,
    ''' and the empty setter means assigning a different name has no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMSMicrobiologyReport5.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True, and the empty setter means writes are ignored, so no caller can switch this
    ''' flag per instance.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Like the two overrides above, the setter discards writes, so this report object cannot be
    ''' pointed at a different embedded layout by assignment.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' This must equal the namespace plus the .rpt file name of the embedded report.
            ' Renaming the AlnoLia namespace or the .rpt file means updating both this and
            ' ResourceName together.
            Return "AlnoLia.CrystalReportPMSMicrobiologyReport5.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Each section property follows the same pattern: it is hidden from the property grid and from
    ''' designer code serialization, and returns the section at a fixed index of
    ''' ReportDefinition.Sections. The number in a property name does not match its position; for
    ''' example, ReportHeaderSection3 is index 0 and ReportHeaderSection2 is index 5.
    ''' </summary>
    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Lookup is positional, so if a section is added, removed or moved in the .rpt
            ' designer, this property quietly returns a different section instead of failing.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Report header properties fill indices 0 through 8, nine in all, in the order the
            ' layout stores them rather than by the numbers in their names.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportHeaderSection15() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 9 sits between the last report header at index 8 and the first page header at
            ' index 10; its name gives no section kind, so check the .rpt before relying on what
            ' it holds.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Page header properties take indices 10 through 15, six in all; PageHeaderSection14
            ' comes first even though its number is the highest of the group.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Group header properties take indices 16 through 23, eight in all, ending with
            ' GroupHeaderSection1 at 23, so the number in a name is unrelated to its place in the
            ' report.
            Return Me.ReportDefinition.Sections(16)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(17)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(18)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(19)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(20)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(21)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(22)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(23)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 24 lies between the last group header at index 23 and the first detail section
            ' at index 25; as with Section2, the name says nothing about the section's kind.
            Return Me.ReportDefinition.Sections(24)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The two detail sections are adjacent at indices 25 and 26; inserting another detail
            ' section in the layout would shift every index from here onward.
            Return Me.ReportDefinition.Sections(25)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(26)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Group footer properties take indices 27 through 29, three in all, while the group
            ' headers above number eight; the properties do not pair headers with footers.
            Return Me.ReportDefinition.Sections(27)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(28)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(29)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 30 separates the group footers at 27 to 29 from the report footers at 31 to
            ' 39.
            Return Me.ReportDefinition.Sections(30)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Report footer properties take indices 31 through 39, nine in all, again in stored
            ' order, so ReportFooterSection5 is the last of them at 39.
            Return Me.ReportDefinition.Sections(31)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(32)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(33)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(34)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(35)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(36)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(37)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(38)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(39)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property PageFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Highest index used, 40, so the class assumes the loaded definition holds at least 41
            ' sections; a layout with fewer would leave this property pointing past the end of the
            ' collection.
            Return Me.ReportDefinition.Sections(40)
        End Get
    End Property

    ''' <summary>
    ''' Parameter properties read DataDefinition.ParameterFields by position, not by parameter name,
    ''' so reordering parameters in the .rpt changes which field each property returns. They share
    ''' the hidden, non-serialized attributes used by the section properties.
    ''' </summary>
    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_AppointmentDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 0 of the parameter collection.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_Pad() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 1; the property name is used as it stands.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Browsable(False),
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Position 2, the last of the three parameter fields this class exposes.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
End Class

''' <summary>
''' Component wrapper that implements ICachedReport for this report. The toolbox icon is the
''' "report.bmp" resource looked up alongside the Crystal ExportOptions type. Deriving from
''' Component lets the wrapper be sited in a designer container, and CreateReport passes that Site
''' on.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")>
Public Class CachedCrystalReportPMSMicrobiologyReport5
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    ''' <summary>
    ''' No state is created here; every value below is either a constant or produced on demand.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Reports from this source are always declared cacheable; the empty setter discards any
    ''' attempt to turn caching off through this property.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Fixed at False with a setter that ignores writes, so database logon information is not
    ''' declared shareable for reports produced here.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Timeout comes from the library's CachedReportConstants.DEFAULT_TIMEOUT rather than a local
    ''' value, and writes are discarded like the other ICachedReport settings.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    ''' <summary>
    ''' Builds a brand-new report object on each call, so no report instance is held or reused by
    ''' this wrapper itself.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CrystalReportPMSMicrobiologyReport5 = New CrystalReportPMSMicrobiologyReport5
        ' Copies the container Site so the report can reach the same designer or container
        ' services as this component; if the wrapper was never sited, the report's Site is
        ' Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, and the result is Nothing for every request, so this
    ''' class adds no request-specific part to the cache key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
