' Declares the Patient window's controls as Friend WithEvents fields, plus a few private working
' fields: labels, text boxes, combo boxes, buttons, grid columns and a chart. Because the class is
' Partial, these declarations join every other Partial Class Patient declaration to form one Form
' type.
Imports System.Convert
Imports System.Object

Imports System.Runtime.InteropServices
Imports System.Data.Sql
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Patient
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a matching Handles clause receive this control's events.
    ''' Assigning a new control to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxPatientUnion As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientMother As System.Windows.Forms.TextBox
    Friend WithEvents TrackDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrackNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ButtonDiagnosticRegistration As System.Windows.Forms.Button
    Friend WithEvents ButtonIPDAdmissionBilling As System.Windows.Forms.Button
    Friend WithEvents ButtonOPDRegistration As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBirthCerticate As System.Windows.Forms.Button
    Friend WithEvents ComboBoxTestName As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ButtonShowChart As System.Windows.Forms.Button
    Friend WithEvents TextBoxPID As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' Chart comes from the System.Windows.Forms.DataVisualization library, so the project must
    ''' reference that assembly.
    ''' </summary>
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents ButtonResetAppsAccess As System.Windows.Forms.Button
    Friend WithEvents ButtonOutdoorTicket As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientPostOffice As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatientWardNo As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private, and the Integers start at 0.
    ''' </summary>
    Dim currrow As Integer
    ''' <summary>
    ''' bytImage stays Nothing until an array is assigned, so reading its Length before then would
    ''' throw.
    ''' </summary>
    Dim bytImage As Byte()
    Dim col As Integer
    Dim Checker As Integer


    ''' <summary>
    ''' localTextBox likewise starts as Nothing, and formShown starts as 0.
    ''' </summary>
    Private localTextBox As TextBox
    Private formShown As Integer
End Class
