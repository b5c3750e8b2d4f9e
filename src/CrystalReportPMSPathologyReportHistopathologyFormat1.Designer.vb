Option Strict On
Option Explicit On


Public Class CrystalReportPMSPathologyReportHistopathologyFormat1
	Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

	Public Sub New()
		MyBase.New
	End Sub

	Public Overrides Property ResourceName() As String
		Get
			Return "CrystalReportPMSPathologyReportHistopathologyFormat1.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property

	Public Overrides Property NewGenerator() As Boolean
		Get
			Return true
		End Get
		Set
			'Do nothing
		End Set
	End Property

	Public Overrides Property FullResourceName() As String
		Get
			Return "AlnoLia.CrystalReportPMSPathologyReportHistopathologyFormat1.rpt"
		End Get
		Set
			'Do nothing
		End Set
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(0)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection14() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(1)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(2)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(3)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(4)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(5)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(6)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(7)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection9() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(8)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection10() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(9)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageHeaderSection11() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(10)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(11)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(12)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property DetailSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(13)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(14)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection6() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(15)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection7() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(16)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection8() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(17)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(18)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ReportFooterSection5() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(19)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageFooterSection3() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(20)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property PageFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
		Get
			Return Me.ReportDefinition.Sections(21)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_AppointmentDate() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(0)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_Pad() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(1)
		End Get
	End Property

	<Global.System.ComponentModel.Browsable(false),  _
	Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property Parameter_UserName() As CrystalDecisions.Shared.IParameterField
		Get
			Return Me.DataDefinition.ParameterFields(2)
		End Get
	End Property
End Class
