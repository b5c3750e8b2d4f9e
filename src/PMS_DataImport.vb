' Declares part of a Windows Forms data-import form, carrying the designer-generated attribute:
' one serial port per named device, a few controls, and fields for HL7 and ASTM control objects, a
' file receiver, a port array and a string array.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Threading
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_DataImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer pattern: holds the form's non-visual components so they can be disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this port's events, such as DataReceived.
    ''' </summary>
    Friend WithEvents SerialPortSTACompact As System.IO.Ports.SerialPort
    Friend WithEvents SerialPortAccess2 As System.IO.Ports.SerialPort
    Friend WithEvents CheckBoxImportImage As System.Windows.Forms.CheckBox
    Friend WithEvents SerialPortMYTHIC As System.IO.Ports.SerialPort
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxExcelDataRowNo As System.Windows.Forms.ComboBox
    Friend WithEvents SerialPortPremier As System.IO.Ports.SerialPort
    Friend WithEvents SerialPortVitek As System.IO.Ports.SerialPort
    Friend WithEvents SerialPortHelena As System.IO.Ports.SerialPort
    Friend WithEvents ButtonTrackTests As System.Windows.Forms.Button
    Friend WithEvents SerialPortLIAISONXL As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxDepartment As System.Windows.Forms.GroupBox
    Friend WithEvents Label54 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim gives private access, while the two ASTM fields below are Public and reachable from
    ''' other classes.
    ''' </summary>
    Dim HL7server As HL7Control
    Public ASTMServer As ASTMControl
    Public ASTMServer1 As ASTMControl1
    Dim PacsImageReceiver As FileReceiver
    Dim myPort As Array

    'Lis Testing
    'Elite
    'Cellensys

    Dim OBX() As String

End Class
