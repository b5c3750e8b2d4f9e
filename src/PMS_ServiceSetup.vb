' Holds private form-level state that all parts of this partial Windows Forms class share:
' strings, integers, a ComboBox reference and a string array, all left at their default values
' until assigned.
Imports System.Windows.Forms.StatusBarPanel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Header
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports System.Runtime.Remoting.Metadata.W3cXsd2001
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PMS_ServiceSetup
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Dim SearchValue As String
    Dim Checker As Integer
    Dim cbo As ComboBox
    Dim col As Integer
    Dim AvaliableTestDays As String
    Dim TestRange As String
    ''' <summary>
    ''' Stays Nothing until some code assigns an array, so reading its Length or indexing it before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Dim DepartmentList As String()

End Class
