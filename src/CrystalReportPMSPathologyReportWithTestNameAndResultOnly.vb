Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
''' <summary>
''' Every accessor below depends on the .rpt's order of sections and parameters. The property names
''' do no lookup, so a layout change in the .rpt has to be matched by reindexing here.
''' </summary>
Public Class CrystalReportPMSPathologyReportWithTestNameAndResultOnly
  Inherits ReportClass

#Region "Constructor"
  ''' <summary>
  ''' Only runs the base constructor, so the loaded layout depends entirely on the resource names
  ''' below.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

#End Region

#Region "Overrides"
  ''' <summary>
  ''' Holds the plain file name, and FullResourceName holds the same name with the namespace in
  ''' front. Keep the two in step if the .rpt is renamed.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "CrystalReportPMSPathologyReportWithTestNameAndResultOnly.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property

  ''' <summary>
  ''' Always True, and the empty setter means an assigned False never takes effect.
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
  ''' Must equal the embedded .rpt's manifest name, which is the AlnoLia namespace plus the file
  ''' name. This string, not this file's own name, decides which report loads.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      Return "AlnoLia.CrystalReportPMSPathologyReportWithTestNameAndResultOnly.rpt"
    End Get
    Set(ByVal value As String)
      ' do nothing
    End Set
  End Property
#End Region

#Region "Sections"

  ''' <summary>
  ''' Index 0 is the first section in the loaded definition. If the .rpt's sections are reordered,
  ''' these properties return other sections without any error, and an index past the end is out of
  ''' range.
  ''' </summary>
  <Browsable(False), _
   DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property
  ''' <summary>
  ''' ReportHeaderSection9 is at position 1. The suffix number does not match the index, just as for
  ''' the other accessors here.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
    Get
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
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property
  ''' <summary>
  ''' Section2 at index 8 follows the eight report-header accessors (0 to 7) and comes before the
  ''' page headers at 9 through 14.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(8)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
    Get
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
  ''' <summary>
  ''' The group headers start here at index 15 and run through GroupHeaderSection2 at 21.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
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
  ''' <summary>
  ''' GroupHeaderSection1 takes index 22, the slot that Section3 has in the CBC-with-image report,
  ''' so Section3 moves up to 23.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(22)
    End Get
  End Property
  ''' <summary>
  ''' Section3 at index 23 lies between the last group header (22) and the first detail section
  ''' (24).
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(23)
    End Get
  End Property
  ''' <summary>
  ''' DetailSection1 at index 24 and DetailSection2 at 25 are the only detail accessors. This is the
  ''' range that the CBC-with-image report does not have.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(24)
    End Get
  End Property
  ''' <summary>
  ''' Because this detail section sits at 25, every accessor from GroupFooterSection1 onward is
  ''' three positions higher than the same-named one in the CBC-with-image report. For example,
  ''' Section4 is 29 here and 26 there.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(25)
    End Get
  End Property
  ''' <summary>
  ''' GroupFooterSection1 is at index 26. The group footers run 26, 27, 28 and skip suffix 3, so
  ''' GroupFooterSection4 comes straight after GroupFooterSection2.
  ''' </summary>
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(26)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(27)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(28)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Section4 at index 29 comes before the eight report-footer accessors, which span indexes 30
      ' through 37.
      Return Me.ReportDefinition.Sections(29)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' ReportFooterSection6 is at index 30. The report-footer suffixes run 6, 7, 8, 9, 3, 4, 2, 5
      ' across indexes 30 to 37.
      Return Me.ReportDefinition.Sections(30)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(31)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(32)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection9() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(33)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(34)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(35)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(36)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(37)
    End Get
  End Property
  <Browsable(False), _
  DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' PageFooterSection3 at index 38 is the last one used, so the definition must hold at least
      ' 39 sections.
      Return Me.ReportDefinition.Sections(38)
    End Get
  End Property

#End Region

#Region "Properties"
  ''' <summary>
  ''' The parameter positions match the CBC-with-image report: AppointmentDate is 0, Pad is 1 and
  ''' UserName is 2 in DataDefinition.ParameterFields.
  ''' </summary>
  <Browsable(False), _
    DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_AppointmentDate() As IParameterField
    Get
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
      ' Index 2 is the highest parameter position read, so a definition with fewer than three
      ' parameter fields breaks this accessor.
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

#End Region


End Class
