' Declares the designer-managed half of a Windows Forms form, holding its component container and
' the WithEvents control fields that handler code in the class can bind to.
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PMS_TestReportGenerate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stays Nothing until code assigns a container to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, Handles clauses attach to whatever control each field
    ''' currently holds, and they follow any reassignment.
    ''' </summary>
    Friend WithEvents ButtonFont As Button
    Friend WithEvents CheckBoxWBCProfileAutoCal As CheckBox
    Friend WithEvents CheckBoxReportPrint As CheckBox
    Friend WithEvents CheckBoxTestResultAutoFormat As CheckBox
    Friend WithEvents ComboBoxReportFormat As ComboBox
    Friend WithEvents CheckBoxChart As CheckBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TextBoxTestName As TextBox
    Friend WithEvents TextBoxTestCode As TextBox
    Friend WithEvents CheckBoxSpellCheck As CheckBox
    Friend WithEvents ButtonReport As Button
    Friend WithEvents ComboBoxReportByDoctor As ComboBox
    Friend WithEvents Label13 As Label

End Class
