''' <summary>
''' Describes one Crystal Reports report whose layout comes from an embedded .rpt resource, and
''' exposes its sections and parameter fields as typed properties. ResourceName and FullResourceName
''' name the resource that the base ReportClass works from; their setters ignore assigned values, so
''' the names never change. Every section and parameter property reads the loaded definition by
''' position, not by name, so each index must match the order stored inside the .rpt. The four
''' Parameter_ properties give access to the DateFrom, DateTo, UserName and Company parameter
''' fields.
''' </summary>
Public Class CrystalReportPMSPatientReferredBy
  Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

  ''' <summary>
  ''' This is the short file name of the report layout; assignments are discarded, so the name
  ''' cannot be changed through this property.
  ''' </summary>
  Public Overrides Property ResourceName() As String
    Get
      Return "CrystalReportPMSPatientReferredBy.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' Reports True to the base ReportClass whatever is assigned.
  ''' </summary>
  Public Overrides Property NewGenerator() As Boolean
    Get
      Return true
    End Get
    Set(ByVal value As Boolean)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' This is the qualified resource name and must stay equal to the name under which the .rpt is
  ''' embedded in the assembly.
  ''' </summary>
  Public Overrides Property FullResourceName() As String
    Get
      Return "AlnoLia.CrystalReportPMSPatientReferredBy.rpt"
    End Get
    Set(ByVal value As String)
      ' Do nothing
    End Set
  End Property

  ''' <summary>
  ''' These attributes hide the property from the property grid and from designer serialization, so
  ''' the designer neither shows it nor writes code for it; the same pair of attributes is on every
  ''' section and parameter property below.
  ''' </summary>
  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' This is position 0 in the definition's section list; renaming the property does not change
      ' which section it returns.
      Return Me.ReportDefinition.Sections(0)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' This is index 1, although the name carries a 3: names do not follow position, so
      ' ReportHeaderSection3 comes before ReportHeaderSection2 here.
      Return Me.ReportDefinition.Sections(1)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' This is index 2, the section right after ReportHeaderSection3 in the layout's order.
      Return Me.ReportDefinition.Sections(2)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(3)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(4)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Group headers sit at indexes 5 and 6 and group footers at 8 to 10, with Section3 at 7
      ' between them; adding or removing a section in the .rpt shifts every later index, and these
      ' properties would then return different sections.
      Return Me.ReportDefinition.Sections(5)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(6)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(7)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' GroupFooterSection2 precedes GroupFooterSection4 and GroupFooterSection1, so the footer
      ' numbers do not give an ordering either.
      Return Me.ReportDefinition.Sections(8)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(9)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(10)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      ' Indexes 11 and 12 are the last two sections this class reads, so it expects the layout to
      ' hold at least 13 sections, at indexes 0 to 12.
      Return Me.ReportDefinition.Sections(11)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
    Get
      Return Me.ReportDefinition.Sections(12)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_DateFrom() As CrystalDecisions.Shared.IParameterField
    Get
      ' Parameter fields are also read by position: 0 is DateFrom, and the order here must match
      ' the parameter order stored in the .rpt.
      Return Me.DataDefinition.ParameterFields(0)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_DateTo() As CrystalDecisions.Shared.IParameterField
    Get
      ' This is index 1, directly after DateFrom in the parameter list.
      Return Me.DataDefinition.ParameterFields(1)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
    Get
      ' This is index 2 of the parameter list; reordering parameters in the layout would make this
      ' property return a different field.
      Return Me.DataDefinition.ParameterFields(2)
    End Get
  End Property

  <Global.System.ComponentModel.Browsable(False), Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
  Public ReadOnly Property Parameter_Company() As CrystalDecisions.Shared.IParameterField
    Get
      ' This is index 3, the last of the four parameter fields this class exposes.
      Return Me.DataDefinition.ParameterFields(3)
    End Get
  End Property

End Class
