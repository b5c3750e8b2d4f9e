' Declares the controls and the encoding state for a Windows Forms dialog that combines mail
' fields, a member grid with a check-box column, extra recipient numbers, and a serial port with a
' monitor text box, a timer and option check boxes. Fields marked WithEvents let handlers
' elsewhere in the partial class attach to these controls through Handles clauses.
Imports System.ComponentModel
Imports HL7EncoderDecoder.ISO
Imports AlnoLia.SMS.Encoder

Imports System.Text
Imports System.Threading
Imports System.IO.Ports
Imports System.Net.Sockets


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CommunicationSMSEmail
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboBoxMailFor As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAttachment As System.Windows.Forms.Button
    Friend WithEvents TextBoxMailSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMailAttachment As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMailForSelectionResult As System.Windows.Forms.ComboBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMoreNumbers As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid's first column is a check-box column; every other column declared here is a text
    ''' column holding a status, login, name, contact or address value for each row.
    ''' </summary>
    Friend WithEvents SelectMember As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents CommunicationStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LoginName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemberName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MobileNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressLine1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AddressLine2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents City As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Zipcode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Country As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaxNumber As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MemberImage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBoxCommunicationWith As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' This serial port belongs to one form instance and is separate from the Shared port field
    ''' below; because it is WithEvents, its events can be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents SerialPortSMS As System.IO.Ports.SerialPort
    Friend WithEvents TextBoxSMSMonitor As System.Windows.Forms.TextBox
    Friend WithEvents LabelProgress As System.Windows.Forms.Label
    Friend WithEvents LabelTotalMoreRecepient As System.Windows.Forms.Label
    Friend WithEvents TimerSMS As System.Windows.Forms.Timer
    Friend WithEvents CheckBoxAutoSMS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWriteLog As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStatusReport As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Typed as Object, so any member called through it is resolved only at run time.
    ''' </summary>
    Dim SMSObject As Object
    Dim DataCodingScheme As SMS.Encoder.SMS.ENUM_TP_DCS
    ''' <summary>
    ''' Enum fields start at the enum's zero value until code assigns them.
    ''' </summary>
    Dim ValidPeriod As SMS.Encoder.SMS.ENUM_TP_VPF
    ''' <summary>
    ''' Declared without a size, so the array is Nothing until it is assigned.
    ''' </summary>
    Dim PDUCodes() As String
    ''' <summary>
    ''' Shared, so every instance of the form sees this one reference; it is not WithEvents, so
    ''' Handles clauses cannot bind to its events.
    ''' </summary>
    Private Shared port As SerialPort
End Class
