''' <summary>
''' Binds an embedded .rpt file to a strongly typed ReportClass. ResourceName and FullResourceName
''' give the base class the name of the embedded report, and NewGenerator is fixed at True. Every
''' other property is a read-only shortcut by position into the loaded definition: 41 sections at
''' indices 0 to 40 and 3 parameter fields at indices 0 to 2. Each shortcut is only correct while
''' the .rpt keeps its sections and parameters in that order. The setters of the three overridden
''' properties ignore their value, so callers cannot change these settings.
''' </summary>
Public Class CrystalReportPMSPathologyReportBiochemistry4
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    ''' <summary>
    ''' The getter always returns the bare file name without a namespace, and assigning a value has
    ''' no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReportPMSPathologyReportBiochemistry4.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' This flag is pinned to True because the setter discards its input, so no caller can switch
    ''' it off.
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
    ''' The setter is a no-op like the one on ResourceName, so the two names can only drift apart if
    ''' someone edits these string literals.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            ' This is the namespace-qualified form of ResourceName, and the AlnoLia prefix must
            ' match the namespace the resource is embedded under. If the project's root namespace
            ' or the Namespace block changes, this string must change with it.
            Return "AlnoLia.CrystalReportPMSPathologyReportBiochemistry4.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' These two attributes, repeated on every property below, hide the property from the
    ''' designer's property grid and keep the designer from writing it into generated code. The
    ''' value is always read live from ReportDefinition.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Lookup is by position only, so if a section is added or moved ahead of this one in
            ' the .rpt, this property returns a different section.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The numbers in the names do not follow the positions. ReportHeaderSection9 comes
            ' right after ReportHeaderSection3, so always go by the index, not by the name order.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportHeaderSection10 follows 9, and names with a report header prefix run from
            ' index 0 to index 8.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This is the fourth section by position, even though its name ends in 11.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4 holds ReportHeaderSection12, the last section of the run numbered 10, 11,
            ' 12.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportHeaderSection2 sits after sections numbered 10 to 12. For example, to change
            ' the section named 2, use this property at index 5, not index 2.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportHeaderSection13 comes at index 6, after the section named 2.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportHeaderSection15() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 8 is the last section with a report header name. The next index, 9, is named
            ' only Section2, so its name does not say what kind of section it is.
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section2 lies between the last report header name (index 8) and the first page
            ' header name (index 10).
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Page header names fill indices 10 to 15 in the order 14, 13, 6, 3, 4, 7, so the
            ' lower numbers come later.
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' PageHeaderSection13 follows PageHeaderSection14 at the next index.
            Return Me.ReportDefinition.Sections(11)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' PageHeaderSection6 sits at index 12, the third of the page header names.
            Return Me.ReportDefinition.Sections(12)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' PageHeaderSection3 sits at index 13, after the section numbered 6.
            Return Me.ReportDefinition.Sections(13)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' PageHeaderSection4 sits at index 14.
            Return Me.ReportDefinition.Sections(14)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageHeaderSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 15 is the last page header name; group header names start at the next index.
            Return Me.ReportDefinition.Sections(15)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Group header names cover indices 16 to 23 in the order 5, 6, 12, 13, 14, 4, 2, 1,
            ' which again has nothing to do with their numbers.
            Return Me.ReportDefinition.Sections(16)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection6 directly follows 5 at index 17.
            Return Me.ReportDefinition.Sections(17)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection12() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection12 sits at index 18.
            Return Me.ReportDefinition.Sections(18)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection13() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection13 sits at index 19.
            Return Me.ReportDefinition.Sections(19)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection14 sits at index 20.
            Return Me.ReportDefinition.Sections(20)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection4 sits at index 21, after 14.
            Return Me.ReportDefinition.Sections(21)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection2 sits at index 22.
            Return Me.ReportDefinition.Sections(22)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupHeaderSection1 is the last group header name, at index 23, even though its
            ' number is the lowest.
            Return Me.ReportDefinition.Sections(23)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section3 at index 24 falls between the last group header name and the first detail
            ' name.
            Return Me.ReportDefinition.Sections(24)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Detail names take indices 25, 26 and 27 with the numbers 1, 2 and 4; no property is
            ' named DetailSection3.
            Return Me.ReportDefinition.Sections(25)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' DetailSection2 sits at index 26.
            Return Me.ReportDefinition.Sections(26)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property DetailSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' DetailSection4 is the third detail name by position, at index 27.
            Return Me.ReportDefinition.Sections(27)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Group footer names take indices 28 to 30 with the numbers 1, 2 and 4.
            Return Me.ReportDefinition.Sections(28)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupFooterSection2 sits at index 29.
            Return Me.ReportDefinition.Sections(29)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' GroupFooterSection4 sits at index 30.
            Return Me.ReportDefinition.Sections(30)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section4 at index 31 sits between the group footer names and the report footer
            ' names.
            Return Me.ReportDefinition.Sections(31)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Report footer names fill indices 32 to 39 in the order 6, 7, 8, 9, 3, 4, 2, 5.
            Return Me.ReportDefinition.Sections(32)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection7 sits at index 33.
            Return Me.ReportDefinition.Sections(33)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection8 sits at index 34.
            Return Me.ReportDefinition.Sections(34)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection9 sits at index 35.
            Return Me.ReportDefinition.Sections(35)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection3 sits at index 36.
            Return Me.ReportDefinition.Sections(36)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection4 sits at index 37.
            Return Me.ReportDefinition.Sections(37)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection2 sits at index 38.
            Return Me.ReportDefinition.Sections(38)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' ReportFooterSection5 sits at index 39.
            Return Me.ReportDefinition.Sections(39)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property PageFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 40 is the highest section index used here, so the .rpt must hold at least 41
            ' sections for every section property to resolve.
            Return Me.ReportDefinition.Sections(40)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_AppointmentDate() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameters are positional too: index 0 for AppointmentDate, 1 for Pad and 2 for
            ' UserName. A value set through the returned field applies to whatever parameter sits
            ' at that index in the .rpt, whatever its name.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_Pad() As CrystalDecisions.Shared.IParameterField
        Get
            ' Parameter_Pad sits at index 1, between AppointmentDate and UserName.
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(False)> _
    <Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 2 is the last parameter index used, so the report must define at least three
            ' parameter fields for these properties to resolve.
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property

End Class
