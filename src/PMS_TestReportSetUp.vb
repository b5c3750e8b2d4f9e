' Declares the controls of a test report setup form and ties their creation and cleanup to the
' form's lifetime. The constructor builds the controls through InitializeComponent, and Dispose
' releases the components container before disposing the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class PMS_TestReportSetUp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CheckBoxShowEstimatedValue2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxDefaultReportFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCheckNormalValue As System.Windows.Forms.CheckBox
    Friend WithEvents Label31 As Label
    Friend WithEvents CheckBoxTestReportShowPublishedBySign As CheckBox
    Friend WithEvents CheckBoxTestReportShowPublishedBy As CheckBox
    Friend WithEvents CheckBoxTestReportShowGeneratedBySign As CheckBox
    Friend WithEvents CheckBoxTestReportShowGeneratedBy As CheckBox
    Friend WithEvents RichTextBoxDemographyPart As RichTextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBoxLabID As TextBox
    Friend WithEvents CheckBoxCompanyLogoAtRight As CheckBox
    Friend WithEvents CheckBoxLinkWithAnalyzer As CheckBox

    ''' <summary>
    ''' Starts at zero for each new form instance.
    ''' </summary>
    Dim Checker As Integer = 0

    ''' <summary>
    ''' Holds no ComboBox until one is assigned.
    ''' </summary>
    Dim cbo As ComboBox
    Dim col As Integer = 0

    ''' <summary>
    ''' The WithEvents controls are Nothing until InitializeComponent runs, so no code should use
    ''' them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Skipped when called from a finalizer (disposing False), where managed objects must
            ' not be touched, or when no components container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is still disposed if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
